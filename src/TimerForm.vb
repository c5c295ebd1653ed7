''' <summary>
''' Dialog for setting up a clock item: a prefix text plus a date and time laid out by the To1
''' format list and the To2–To10 checkboxes. Time_ZY turns those choices into a token string, and
''' Time_String expands each token against the current time. Timer_Pil1 draws the live result into a
''' 320×18 preview, while Timer_Pil and Timer_Long rebuild it from the saved DataRTF_Data record. OK
''' runs Time_Save before Timer_Pil, because Timer_Pil reads what Time_Save appended. Previews
''' refresh only while the shared Timer_Judge flag is True, and closing clears it.
''' </summary>
Public Class TimerForm
    ''' <summary>
    ''' Preview colour picked in TimeColor and read only by Timer_Pil1; the saved record keeps the
    ''' colour's index instead.
    ''' </summary>
    Dim Timer_color As System.Drawing.Color = Color.Yellow
    Dim Jiemu_zishu As Int16 = 0
    Private Sub Timetext1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timetext1.GotFocus
        ' Preview ticks stop while the prefix box has focus. Typing still refreshes the preview
        ' through TextChanged when Timer_Judge is True.
        Timer1.Enabled = False
    End Sub

    Private Sub Timetext1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timetext1.LostFocus
        ' Resumes the per-second preview refresh once the prefix box is left.
        Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Fills captions from the LanguageFile INI through GetINI and applies FontNew to every
    ''' localized control. The first five To1 entries are fixed samples whose order must match the
    ''' Case 0–4 branches of Time_ZY. The sixth entry is localized and maps to Case 5.
    ''' </summary>
    Public Function TimerForm_ini() As Int16
        GB1.Text = GetINI("MENU", "PREVIEW", "", LanguageFile)
        GB2.Text = GetINI("DtimerForm", "DLABEL0", "", LanguageFile)
        TILabel1.Text = GetINI("DtimerForm", "DLABEL1", "", LanguageFile)
        TILabel2.Text = GetINI("DtimerForm", "DLABEL2", "", LanguageFile)
        TILabel3.Text = GetINI("DtimerForm", "DLABEL3", "", LanguageFile)
        TimeColor.Items.Clear()
        TimeColor.Items.Add(GetINI("DtimerForm", "DLABEL3_1", "", LanguageFile))
        TimeColor.Items.Add(GetINI("DtimerForm", "DLABEL3_2", "", LanguageFile))
        TimeColor.Items.Add(GetINI("DtimerForm", "DLABEL3_3", "", LanguageFile))

        To1.Items.Clear()
        To1.Items.Add("2010-12-25 Sat 00:00")
        To1.Items.Add("Sat,Dec,25,2010 00:00")
        To1.Items.Add("Sat,12/25/2010 00:00")
        To1.Items.Add("Sat,25/12/2010 00:00")
        To1.Items.Add("2010/12/25,Sat,00:00")
        To1.Items.Add(GetINI("TimerForm", "TIRLABEL1", "", LanguageFile))
        TILabel4.Text = GetINI("DtimerForm", "DLABEL11", "", LanguageFile)
        To2.Text = GetINI("TimerForm", "TIRLABEL2", "", LanguageFile)
        To3.Text = GetINI("TimerForm", "TIRLABEL3", "", LanguageFile)
        To4.Text = GetINI("TimerForm", "TIRLABEL4", "", LanguageFile)
        To5.Text = GetINI("TimerForm", "TIRLABEL5", "", LanguageFile)
        To6.Text = GetINI("TimerForm", "TIRLABEL6", "", LanguageFile)
        To7.Text = GetINI("TimerForm", "TIRLABEL7", "", LanguageFile)
        To9.Text = GetINI("TimerForm", "TIRLABEL8", "", LanguageFile)
        To10.Text = GetINI("TimerForm", "TIRLABEL9", "", LanguageFile)


        GB1.Font = FontNew
        GB2.Font = FontNew
        TILabel1.Font = FontNew
        TILabel2.Font = FontNew
        TILabel3.Font = FontNew

        TimeColor.Font = FontNew
        To1.Font = FontNew
        TILabel4.Font = FontNew
        To2.Font = FontNew
        To3.Font = FontNew
        To4.Font = FontNew
        To5.Font = FontNew
        To6.Font = FontNew
        To7.Font = FontNew
        To9.Font = FontNew
        To10.Font = FontNew



        ' Button captions are chosen by whether the language file path contains "Espanol", not
        ' read from the INI.
        If InStr(LanguageFile, "Espanol") <> 0 Then
            Button5.Text = "Okay"
            Button6.Text = "Cancelar"
        Else
            Button5.Text = "Ok"
            Button6.Text = "Cancel"
        End If
    End Function
    Private Sub TimerForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Maps the item to the range 1..10. For example, LED_No 3 on LED_Page 2 gives 23 Mod 10 =
        ' 3, and LED_No 10 on page 0 gives 0, which is turned into 10.
        Dim i As Int16
        i = (LED_No + (LED_Page * 10)) Mod 10
        If i = 0 Then i = 10
        MainForm.Enabled = True
        Cler_bave(i)
        ' Clearing Timer_Judge stops the change handlers from redrawing the preview after the form
        ' has gone.
        Timer_Judge = False
        Timer1.Enabled = False
        ZKBut.Visible = False
        MainForm.PictureBox1.Focus()
    End Sub

    Private Sub TimerForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TimerForm_ini()

        ' Centres the dialog horizontally over MainForm and places it 60 pixels below MainForm's
        ' top edge.
        Me.Left = MainForm.Left + (MainForm.Width - Me.Width) / 2

        Me.Top = MainForm.Top + 60

        ' The preview box matches the 320×18 bitmaps that Timer_Pil1 returns, centred in GB1 with
        ' a 2-pixel downward nudge.
        PictureBox1.Width = 320
        PictureBox1.Height = 18
        PictureBox1.Top = (GB1.Height - PictureBox1.Height) / 2 + 2
        PictureBox1.Left = (GB1.Width - PictureBox1.Width) / 2
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim ID As Int16
        Dim ziti_height As Int32
        ' OK handler. Rebuilds the record header, saves the settings, then draws the stored clock
        ' for the item.
        ID = LED_No
        If DataRTF_Data <> "" Then
            ' Keeps characters 2–9 of the existing record, drops everything after them (including
            ' earlier clock settings), and forces the first character to "5". For example,
            ' "312345678…" becomes "512345678".
            DataRTF_Data = Mid(DataRTF_Data, 2, 8)
            DataRTF_Data = "5" & DataRTF_Data
            ' This reads the "5" that was just prefixed, so ziti_height is 0 only in the Else
            ' branch. True_Win therefore runs only for a record that started empty.
            ziti_height = Val(Mid(DataRTF_Data, 1, 1))
        Else
            DataRTF_Data = "500020301"
            ziti_height = 0
        End If
        If (ziti_height = 0) Then True_Win(ID, 0, 0, 2, 3, 0, 1)
        MainForm.TR_Picture(ID, "Time")
        ' Must come before Pic_ID, since Timer_Pil reads the colour and tokens from the
        ' DataRTF_Data that Time_Save has just extended.
        Time_Save(LED_No)
        Pic_ID(ID, Timer_Pil)
        MainForm.TA_Picture(ID, "1Acton")
        ZKBut.Visible = False
        False_ATDW(LED_No, False, "")
        Close()
    End Sub
    ''' <summary>
    ''' Appends fixed-position fields after the 9-character header. Position 10 holds the To1 index,
    ''' 11–16 hold the To2–To7 flags, 17–18 hold the To9/To10 flags, 19–20 hold STTime, and 21 holds
    ''' the colour index. Timer_Pil reads the colour from that position 21. The record ends with the
    ''' RTF prefix and the token string, each wrapped in its own marker pair.
    ''' </summary>
    Private Sub Time_Save(ByVal ID As Int16)
        Dim Timer_data As String
        Timer_data = ""
        Timer_data = Timer_data & To1.SelectedIndex
        If To2.Checked = True Then
            Timer_data = Timer_data & "1"
        Else
            Timer_data = Timer_data & "0"
        End If
        If To3.Checked = True Then
            Timer_data = Timer_data & "1"
        Else
            Timer_data = Timer_data & "0"
        End If
        If To4.Checked = True Then
            Timer_data = Timer_data & "1"
        Else
            Timer_data = Timer_data & "0"
        End If
        If To5.Checked = True Then
            Timer_data = Timer_data & "1"
        Else
            Timer_data = Timer_data & "0"
        End If
        If To6.Checked = True Then
            Timer_data = Timer_data & "1"
        Else
            Timer_data = Timer_data & "0"
        End If
        If To7.Checked = True Then
            Timer_data = Timer_data & "1"
        Else
            Timer_data = Timer_data & "0"
        End If
        ' The seconds flag is written only when the time is shown; otherwise both time flags are
        ' stored as "00".
        If To9.Checked = True Then
            Timer_data = Timer_data & "1"
            If To10.Checked = True Then
                Timer_data = Timer_data & "1"
            Else
                Timer_data = Timer_data & "0"
            End If
        Else
            Timer_data = Timer_data & "00"
        End If
        ' Pads STTime to two characters when its numeric value is below 10. For example, "5" is
        ' stored as "05".
        If Val(STTime.Text) < 10 Then
            Timer_data = Timer_data & "0" & STTime.Text
        Else
            Timer_data = Timer_data & STTime.Text
        End If
        Timer_data = Timer_data & TimeColor.SelectedIndex
        ' Mono writes a \par after the last line and reads it back as one more line; it is dropped.
        Timer_data = Timer_data & "[TX00]" + Replace(Timetext1.Rtf, "\par" & vbLf & "}", "}") + "[TX00]"
        ' The tokens are stored so that saved records can be redrawn later without the form's
        ' controls.
        Timer_data = Timer_data & "[TXTGS]" & Time_ZY() & "[TXTGS]"
        DataRTF_Data = DataRTF_Data + Timer_data
        Data_RTF_Save(ID)
    End Sub
    ''' <summary>
    ''' CInt of a checked Boolean is -1 in VB. With To4 checked, the result is "y" for a four-digit
    ''' year, or "Y" for a two-digit year when To2 is also checked. With To4 unchecked, the result
    ''' is empty.
    ''' </summary>
    Function Year_String() As String
        Dim i As Int32
        Year_String = ""
        i = CInt(To4.Checked)
        If i = -1 Then
            i = CInt(To2.Checked)
            If i = 0 Then
                Year_String = "y"
            Else
                Year_String = "Y"
            End If
        End If
    End Function
    ''' <summary>
    ''' Returns "D" for a two-digit day when To6 is checked, otherwise an empty string.
    ''' </summary>
    Function Date_String() As String
        Dim i As Int32
        Date_String = ""
        i = CInt(To6.Checked)
        If i = -1 Then
            Date_String = "D"
        End If
    End Function
    ''' <summary>
    ''' Builds the format as tokens. Single letters are date or time fields, and "J" plus one digit
    ''' is a separator or label that Time_String expands. For example, Case 0 with year, month, day
    ''' and weekday gives "yJ5MJ5DJ9w", which renders like "2010-12-25 Sat".
    ''' </summary>
    Function Time_ZY() As String
        Dim xy As String = ""
        Dim xz As String = ""

        ' Each Case follows the field order of the matching sample in To1, using "-", "/", "," or
        ' a space as Time_String maps J5, J6, J7 and J9.
        Select Case To1.SelectedIndex
            Case 0
                xz = xz & Year_String()
                If To5.Checked = True Then
                    If xz <> "" Then xz = xz & "J5"
                    xz = xz + "M"
                End If
                If xz <> "" Then xz = xz & "J5"
                xz = xz & Date_String()
                If To7.Checked = True Then
                    If xz <> "" Then xz = xz & "J9"
                    xz = xz & "w"
                End If
            Case 1
                If To7.Checked = True Then
                    xz = xz & "w"
                End If
                If To5.Checked = True Then
                    If xz <> "" Then xz = xz & "J7"
                    xz = xz + "m"
                End If
                If xz <> "" Then xz = xz & "J7"
                xz = xz & Date_String()
                If xz <> "" Then xz = xz & "J7"
                xz = xz & Year_String()
            Case 2
                If To7.Checked = True Then
                    xz = xz & "w"
                End If
                If To5.Checked = True Then
                    If xz <> "" Then xz = xz & "J7"
                    xz = xz + "M"
                End If
                If xz <> "" Then xz = xz & "J6"
                xz = xz & Date_String()
                If xz <> "" Then xz = xz & "J6"
                xz = xz & Year_String()
            Case 3
                If To7.Checked = True Then
                    xz = xz & "w"
                End If
                If xz <> "" Then xz = xz & "J7"
                xz = xz & Date_String()
                If To5.Checked = True Then
                    If xz <> "" Then xz = xz & "J6"
                    xz = xz + "M"
                End If
                If xz <> "" Then xz = xz & "J6"
                xz = xz & Year_String()
            ' Year/month/day with "/" separators, followed by the weekday.
            Case 4

                xz = xz & Year_String()
                If To5.Checked = True Then
                    If xz <> "" Then xz = xz & "J6"
                    xz = xz + "M"
                End If
                If xz <> "" Then xz = xz & "J6"
                xz = xz & Date_String()
                If xz <> "" Then xz = xz & "J7"
                If To7.Checked = True Then
                    xz = xz & "w"
                End If
            ' Year, month and day are each followed by their own label (J1, J2, J3). The weekday
            ' is written as the J4 label plus "W", which gives the single-character weekday from
            ' Week_En.
            Case 5
                If To4.Checked = True Then
                    If To2.Checked <> True Then
                        xz = xz & "y"
                    Else
                        xz = xz & "Y"
                    End If
                    xz = xz & "J1"
                End If
                If To5.Checked = True Then
                    xz = xz & "MJ2"
                End If
                If To6.Checked = True Then
                    xz = xz & "DJ3"
                End If
                If To7.Checked = True Then
                    If xz <> "" Then xz = xz & "J9"
                    xz = xz & "J4W"
                End If


        End Select

        ' To9 adds the time. To3 selects the 24-hour "H" or the 12-hour "h", and To10 adds
        ' seconds. For example, "HJ8FJ8S" renders like "15:07:42".
        If To9.Checked = True Then
            If xz <> "" Then xz = xz & "J9"

            If To3.Checked = True Then
                If To10.Checked = True Then
                    xz = xz & "HJ8FJ8S"
                Else
                    xz = xz & "HJ8F"
                End If
            Else
                If To10.Checked = True Then

                    xz = xz & "hJ8FJ8S"
                Else

                    xz = xz & "hJ8F"
                End If


            End If
        End If
        ' When nothing at all is selected, falls back to the full time with seconds. Ticking To9
        ' and To10 here raises their CheckedChanged handlers, which redraw the preview when
        ' Timer_Judge is True.
        If xz = "" Then
            To9.Checked = True
            To10.Checked = True

            If To3.Checked = True Then
                xz = xz & "HJ8FJ8S"
            Else
                xz = xz & "hJ8FJ8S"
            End If
        End If

        Time_ZY = xz
    End Function
    ''' <summary>
    ''' Closing triggers TimerForm_FormClosed, which re-enables MainForm and clears Timer_Judge.
    ''' Unlike OK, nothing is saved.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim i As Int16
        i = (LED_No + (LED_Page * 10)) Mod 10
        If i = 0 Then i = 10
        Timer1.Enabled = False
        ZKBut.Visible = False
        Close()
    End Sub
    Private Sub Label12_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TILabel1.DoubleClick
        ' Double-clicking TILabel1 reveals ZKBut. OK, Cancel and closing the form hide it again.
        ZKBut.Visible = True
    End Sub


    Private Sub To9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles To9.CheckedChanged
        ' The seconds option can only be changed while the time itself is shown.
        ' To2_CheckedChanged also handles To9 and refreshes the preview.
        If To9.Checked = True Then
            To10.Enabled = True
        Else
            To10.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Left-pads to two characters. "7" becomes "07", "42" stays as it is, and an empty string
    ''' becomes "0".
    ''' </summary>
    Public Function TMS_To_2(ByVal str As String) As String
        TMS_To_2 = "0"
        If str.Length < 2 Then
            TMS_To_2 = TMS_To_2 + str
        Else
            TMS_To_2 = str
        End If
    End Function
    ''' <summary>
    ''' Maps one token to text for the moment of the call; unknown tokens give an empty string.
    ''' </summary>
    Public Function Time_String(ByVal str As String) As String
        Time_String = ""
        Select Case str
            Case "Y"
                ' For a four-digit year, the last two digits are taken. For example, 2025 gives
                ' "25".
                Time_String = Mid(CStr(Year(Now)), Len(Year(Now)) - 1, 2)
            Case "y"
                Time_String = CStr(Year(Now))
            Case "M"
                If Month(Now) < 10 Then
                    Time_String = "0" & CStr(Month(Now))
                Else
                    Time_String = CStr(Month(Now))
                End If
            Case "m"
                ' Only the English abbreviation is requested here, because the second argument is
                ' 0.
                Time_String = Data_En((Month(Now)), 0)
            Case "D"
                If DateAndTime.Day(Now) < 10 Then
                    Time_String = "0" & CStr(DateAndTime.Day(Now))
                Else
                    Time_String = CStr(DateAndTime.Day(Now))
                End If
            Case "W"
                Time_String = Week_En(Weekday(Now, 1), 1)
            Case "w"
                Time_String = Week_En(Weekday(Now, 1), 0)
            Case "H"
                If Hour(Now) < 10 Then
                    Time_String = "0" & CStr(Hour(Now))
                Else
                    Time_String = CStr(Hour(Now))
                End If
            Case "h"
                ' Twelve-hour value without AM/PM. For example, 15:00 gives "03", and both noon
                ' and midnight give "00".
                If Hour(Now) Mod 12 < 10 Then
                    Time_String = "0" & CStr(Hour(Now) Mod 12)
                Else
                    Time_String = CStr(Hour(Now) Mod 12)
                End If
            Case "F"
                Time_String = TMS_To_2(CStr(Minute(Now)))
            Case "S"
                Time_String = TMS_To_2(CStr(Second(Now)))
            Case "J1"
                Time_String = "年"
            Case "J2"
                Time_String = "月"
            Case "J3"
                Time_String = "日"
            Case "J4"
                Time_String = "星期"
            Case "J5"
                Time_String = "-"
            Case "J6"
                Time_String = "/"
            Case "J7"
                Time_String = ","
            Case "J8"
                Time_String = ":"
            Case "J9"
                Time_String = " "
        End Select
    End Function

    ''' <summary>
    ''' Renders the stored clock for the current record, not the controls. The prefix comes from the
    ''' [TX00] RTF, converted to plain text through MainForm.Timer_text, and the tokens are expanded
    ''' from [TXTGS].
    ''' </summary>
    Function Timer_Pil() As Bitmap
        Dim pilt As New Bitmap(320, 18)
        Dim MyPicture As Graphics = Graphics.FromImage(pilt)
        Dim bcolor As Int32
        Dim Myfont As Font
        Dim MyBrush As Brush
        Dim drawLocation As PointF
        Dim xz, xy, xx As String
        MainForm.Timer_text.Rtf = Data_RTF_Find(DataRTF_Data, "[TX00]")
        xy = MainForm.Timer_text.Text
        xz = ""

        Dim gs As String = Data_RTF_Find(DataRTF_Data, "[TXTGS]")
        ' A "J" consumes the next character as well; assigning the loop variable skips it. For
        ' example, "HJ8F" is read as "H", "J8", "F".
        For y As Int32 = 1 To gs.Length
            xx = Mid(gs, y, 1)
            If xx = "J" Then
                y = y + 1
                xx = xx & Mid(gs, y, 1)
            End If
            xz = xz & Time_String(xx)
        Next
        ' The colour index sits at position 21 of the record, as laid out by Time_Save. Any value
        ' other than 0, 1 or 2 leaves the default yellow.
        bcolor = Val(Mid(DataRTF_Data, 21, 1))
        Myfont = New Font("Arial", 12)
        MyBrush = Brushes.Yellow
        If bcolor = 0 Then
            MyBrush = Brushes.Yellow
        End If
        If bcolor = 1 Then
            MyBrush = Brushes.Red
        End If
        If bcolor = 2 Then
            MyBrush = Brushes.Lime
        End If
        xy = xy & xz
        drawLocation = New PointF(0.0F, 0.0F)
        MyPicture.DrawString(xy, Myfont, MyBrush, drawLocation)
        MyPicture.Dispose()
        Myfont.Dispose()
        Timer_Pil = pilt
    End Function
    ''' <summary>
    ''' ID is a Weekday result with Sunday as 1, so ID-1 runs from 0 (Sunday) to 6. An ly of 0 gives
    ''' the English abbreviation; any other value gives the Chinese day character used after 星期.
    ''' </summary>
    Function Week_En(ByVal ID As Int16, ByVal ly As Int32) As String
        Week_En = ""
        Select Case ID - 1
            Case 0
                If ly = 0 Then
                    Week_En = "Sun"
                Else
                    Week_En = "天"
                End If
            Case 1
                If ly = 0 Then
                    Week_En = "Mon"
                Else
                    Week_En = "一"
                End If
            Case 2
                If ly = 0 Then
                    Week_En = "Tues"
                Else
                    Week_En = "二"
                End If
            Case 3
                If ly = 0 Then
                    Week_En = "Wed"
                Else
                    Week_En = "三"
                End If
            Case 4
                If ly = 0 Then
                    Week_En = "Thur"
                Else
                    Week_En = "四"
                End If
            Case 5
                If ly = 0 Then
                    Week_En = "Fri"
                Else
                    Week_En = "五"
                End If
            Case 6
                If ly = 0 Then
                    Week_En = "Sat"
                Else
                    Week_En = "六"
                End If
        End Select
    End Function
    ''' <summary>
    ''' Month 1–12 maps to cases 0–11. An ly of 0 gives the English abbreviation used by the "m"
    ''' token.
    ''' </summary>
    Function Data_En(ByVal ID As Int16, ByVal ly As Int32) As String
        Data_En = ""
        Select Case ID - 1
            Case 0
                If ly = 0 Then
                    Data_En = "Jan"
                Else
                    Data_En = "一"
                End If
            Case 1
                If ly = 0 Then
                    Data_En = "Feb"
                Else
                    Data_En = "一"
                End If
            Case 2
                If ly = 0 Then
                    Data_En = "Mar"
                Else
                    Data_En = "二"
                End If
            Case 3
                If ly = 0 Then
                    Data_En = "Apr"
                Else
                    Data_En = "三"
                End If
            Case 4
                If ly = 0 Then
                    Data_En = "May"
                Else
                    Data_En = "四"
                End If
            Case 5
                If ly = 0 Then
                    Data_En = "Jun"
                Else
                    Data_En = "五"
                End If
            Case 6
                If ly = 0 Then
                    Data_En = "Jul"
                Else
                    Data_En = "六"
                End If
            Case 7
                If ly = 0 Then
                    Data_En = "Aug"
                Else
                    Data_En = "天"
                End If
            Case 8
                If ly = 0 Then
                    Data_En = "Sept"
                Else
                    Data_En = "一"
                End If
            Case 9
                If ly = 0 Then
                    Data_En = "Oct"
                Else
                    Data_En = "二"
                End If
            Case 10
                If ly = 0 Then
                    Data_En = "Nov"
                Else
                    Data_En = "三"
                End If
            Case 11
                If ly = 0 Then
                    Data_En = "Dec"
                Else
                    Data_En = "四"
                End If
        End Select
    End Function
    ''' <summary>
    ''' Live preview built from the controls, combining Timetext1's plain text with the output of
    ''' Time_ZY and drawn in Timer_color. It is called from every option handler and from Timer1.
    ''' </summary>
    Function Timer_Pil1() As Bitmap
        Dim pilt As New Bitmap(320, 18)
        Dim MyPicture As Graphics = Graphics.FromImage(pilt)
        Dim Myfont As Font
        Dim MyBrush As Brush
        Dim drawLocation As PointF
        Dim xz, xy, xx As String
        Dim i As Int32

        xz = ""
        i = To1.SelectedIndex

        xy = Timetext1.Text
        Dim gs As String = Time_ZY()
        For y As Int32 = 1 To gs.Length
            xx = Mid(gs, y, 1)
            If xx = "J" Then
                y = y + 1
                xx = xx & Mid(gs, y, 1)
            End If
            xz = xz & Time_String(xx)
        Next
        Myfont = New Font("Arial", 12)
        MyBrush = Brushes.Yellow
        If Timer_color = Color.Yellow Then
            MyBrush = Brushes.Yellow
        End If
        If Timer_color = Color.Red Then
            MyBrush = Brushes.Red
        End If
        If Timer_color = Color.Lime Then
            MyBrush = Brushes.Lime
        End If

        xy = xy & xz
        drawLocation = New PointF(0.0F, 0.0F)
        MyPicture.DrawString(xy, Myfont, MyBrush, drawLocation)
        MyPicture.Dispose()
        Myfont.Dispose()
        ' STTime is disabled when Text_Qu of the full preview string exceeds LED_X, and enabled
        ' otherwise.
        If Text_Qu(xy) > LED_X Then
            STTime.Enabled = False
        Else
            STTime.Enabled = True
        End If
        Timer_Pil1 = pilt
    End Function
    ''' <summary>
    ''' A single handler serves the time checkboxes and the prefix text. It redraws the preview only
    ''' while Timer_Judge is True.
    ''' </summary>
    Private Sub To2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles To2.CheckedChanged, To4.CheckedChanged, To7.CheckedChanged, To10.CheckedChanged, To9.CheckedChanged, To6.CheckedChanged, To5.CheckedChanged, To3.CheckedChanged, Timetext1.TextChanged
        If Timer_Judge = True Then
            Preview_Set(PictureBox1, Timer_Pil1())
        End If
    End Sub

    Private Sub To1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles To1.SelectedIndexChanged, TimeColor.SelectedIndexChanged
        Dim ID As String
        ID = CType(sender, ComboBox).Name
        ' This handler serves both combo boxes, so the sender's name decides whether the colour
        ' index is updated. Index 0, 1 and 2 give yellow, red and lime.
        If ID = TimeColor.Name Then
            Select Case TimeColor.SelectedIndex
                Case 0
                    Timer_color = Color.Yellow
                Case 1
                    Timer_color = Color.Red
                Case 2
                    Timer_color = Color.Lime
            End Select
        End If
        If Timer_Judge = True Then
            Preview_Set(PictureBox1, Timer_Pil1())
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The preview is redrawn on each tick only when seconds are shown.
        If To10.Checked = True Then
            Preview_Set(PictureBox1, Timer_Pil1())
        End If
    End Sub
    ''' <summary>
    ''' Measures the stored clock for an LED number without changing the current record.
    ''' DataRTF_Data is saved, replaced by Data_RTF_Load and restored at the end. Outside LED_Type
    ''' "F", the number is folded to 1..10 (for example, 20 becomes 10).
    ''' </summary>
    Function Timer_Long(ByVal LED_No As Int16) As Int16
        Dim data_xx As String
        Dim xz, xy, xx As String

        data_xx = DataRTF_Data
        If LED_Type <> "F" Then
            LED_No = LED_No Mod 10
            If LED_No = 0 Then LED_No = 10
        End If
        Data_RTF_Load(LED_No)
        Timer_Long = 1

        ' This RTF assignment and plain-text read leave MainForm.Timer_text holding the loaded
        ' prefix, even though xy is overwritten afterwards.
        MainForm.Timer_text.Rtf = Data_RTF_Find(DataRTF_Data, "[TX00]")
        xy = MainForm.Timer_text.Text
        xz = ""

        Dim gs As String = Data_RTF_Find(DataRTF_Data, "[TXTGS]")
        For y As Int32 = 1 To gs.Length
            xx = Mid(gs, y, 1)
            If xx = "J" Then
                y = y + 1
                xx = xx & Mid(gs, y, 1)
            End If
            xz = xz & Time_String(xx)
        Next
        ' Only the expanded date and time are measured; the prefix text read above is replaced.
        xy = xz
        Timer_Long = Text_Qu(xy)
        DataRTF_Data = data_xx
    End Function
End Class
