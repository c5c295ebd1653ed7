''' <summary>
''' Sets up a timer item for an LED program in one dialog, offering two modes: a count-up or
''' countdown worked out from date pickers, or a fixed countdown built from eight digit combo boxes.
''' While the dialog is open, Timer1 redraws a preview bitmap from the live controls through
''' DTimer_Pil1 or DTimer_Pil1DS. Confirming rewrites the global DataRTF_Data, keeping its
''' 9-character header, and DTime_Save then appends fixed-position digit fields plus the label RTF
''' wrapped in [DT00] markers. DTimer_Pil, DTimer_Pil_DS and DTimer_long later read those same
''' positions back, so the save layout and the readers must change together. Day_1 and Day9 carry
''' values between the render and save steps.
''' </summary>
Public Class DtimerForm
    ''' <summary>
    ''' Raw second count from the most recent render, kept before any overflow masking; the style 3
    ''' hour, minute and second parts always use it, even when the day part was replaced by the X
    ''' mask.
    ''' </summary>
    Private Day_1 As Integer
    ''' <summary>
    ''' Overflow flag: DTimer_Pil1 sets it to 1 when the count passed the day limit for the chosen
    ''' digit count, DTime_Save writes it at position 42, and DTimer_Pil reads it back as DayP.
    ''' </summary>
    Private Day9 As Integer = 0


    ''' <summary>
    ''' Fills captions and list items from the language INI file through GetINI and applies the
    ''' shared FontNew; it runs from Load before any default selection is made.
    ''' </summary>
    Function DtimerForm_ini() As Short

        GB1.Text = GetINI("MENU", "PREVIEW", "", LanguageFile)
        GB2.Text = GetINI("DtimerForm", "DLABEL7", "", LanguageFile)
        DLabel1.Text = GetINI("DtimerForm", "DLABEL1", "", LanguageFile)
        DLabel2.Text = GetINI("DtimerForm", "DLABEL2", "", LanguageFile)
        DLabel3.Text = GetINI("DtimerForm", "DLABEL3", "", LanguageFile)
        ' Colour list order matters: index 0, 1 and 2 map to yellow, red and lime in every
        ' renderer.
        DTimeColor.Items.Clear()
        DTimeColor.Items.Add(GetINI("DtimerForm", "DLABEL3_1", "", LanguageFile))
        DTimeColor.Items.Add(GetINI("DtimerForm", "DLABEL3_2", "", LanguageFile))
        DTimeColor.Items.Add(GetINI("DtimerForm", "DLABEL3_3", "", LanguageFile))
        DLabel4.Text = GetINI("DtimerForm", "DLABEL4", "", LanguageFile)
        DLabel5.Text = GetINI("DtimerForm", "DLABEL5", "", LanguageFile)
        D03.Text = GetINI("DtimerForm", "DLABEL6", "", LanguageFile)
        Do3.Text = GetINI("DtimerForm", "DLABEL10", "", LanguageFile)
        DLabel6.Text = GetINI("DtimerForm", "DLABEL8", "", LanguageFile)
        DLabel7.Text = GetINI("DtimerForm", "DLABEL9", "", LanguageFile)
        DLabel8.Text = GetINI("DtimerForm", "DLABEL11", "", LanguageFile)
        ' Do4 index is the display style: 0 days only, 1 total hours, 2 total seconds, 3 days plus
        ' hours, minutes and seconds; the unit keys match the suffixes the renderers append.
        Do4.Items.Clear()
        Do4.Items.Add("X" & GetINI("DtimerForm", "DLABEL11_1", "", LanguageFile))
        Do4.Items.Add("X" & GetINI("DtimerForm", "DLABEL11_2", "", LanguageFile))
        Do4.Items.Add("X" & GetINI("DtimerForm", "DLABEL11_5", "", LanguageFile))
        Do4.Items.Add("X" & GetINI("DtimerForm", "DLABEL11_6", "", LanguageFile))
        Dg1.Text = GetINI("DtimerForm", "DLABEL12", "", LanguageFile)
        Dg2.Text = GetINI("DtimerForm", "DLABEL13", "", LanguageFile)
        Dg3.Text = GetINI("DtimerForm", "DLABEL14", "", LanguageFile)
        Dg4.Text = GetINI("DtimerForm", "DLABEL15", "", LanguageFile)
        ' The OK/Cancel wording is chosen by looking for "Espanol" in the language file path
        ' rather than read from the INI file.
        If InStr(LanguageFile, "Espanol") Then
            Button5.Text = "Okay"
            Button6.Text = "Cancelar"
        Else
            Button5.Text = "Ok"
            Button6.Text = "Cancel"
        End If
        ' These two mode captions are hard-coded Chinese strings, not language-file lookups.
        JS1.Text = "计时"
        JS2.Text = "按键控制的计时(需要外部接按键控制)"
        GB1.Font = FontNew
        GB2.Font = FontNew
        DLabel1.Font = FontNew
        DLabel2.Font = FontNew
        DLabel3.Font = FontNew
        DTimeColor.Font = FontNew
        DLabel4.Font = FontNew
        DLabel5.Font = FontNew
        D03.Font = FontNew
        Do3.Font = FontNew
        DLabel6.Font = FontNew
        DLabel7.Font = FontNew
        DLabel8.Font = FontNew
        Do4.Font = FontNew
        Dg1.Font = FontNew
        Dg2.Font = FontNew
        Dg3.Font = FontNew
        Dg4.Font = FontNew
        JS1.Font = FontNew
        JS2.Font = FontNew
    End Function



    Private Sub DtimerForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' LED_Page * 10 Mod 10 is always 0, so this is LED_No Mod 10 mapped into 1..10; LED_No 13
        ' gives 3 and LED_No 20 gives 10.
        Dim gh As Short = (LED_No + LED_Page * 10) Mod 10
        If gh = 0 Then gh = 10
        ' Closing hands control back: MainForm is re-enabled, the slot is cleared with Cler_bave,
        ' and the preview timer is stopped.
        MainForm.Enabled = True
        Call Cler_bave(gh)
        Timer_Judge = False
        Timer1.Enabled = False
        MainForm.PictureBox1.Focus()

    End Sub

    Private Sub DtimerForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DtimerForm_ini()
        ' Centres the dialog horizontally over MainForm and places it 60 pixels below its top
        ' edge.
        Me.Left = MainForm.Left + (MainForm.Width - Me.Width) / 2
        Me.Top = MainForm.Top + 60
        PictureBox1.Width = 322
        PictureBox1.Height = 18
        ' The preview box is 322x18, just larger than the 320x18 bitmaps the renderers return, and
        ' is centred inside GB1.
        PictureBox1.Top = (GB1.Height - PictureBox1.Height) / 2 + 2
        PictureBox1.Left = (GB1.Width - PictureBox1.Width) / 2
        ' The defaults make the manual countdown preview read 99天23时59分59秒, because each combo's
        ' index is written as its digit.
        CM1.SelectedIndex = 9
        CM2.SelectedIndex = 9
        CM3.SelectedIndex = 2
        CM4.SelectedIndex = 3
        CM5.SelectedIndex = 5
        CM6.SelectedIndex = 9
        CM7.SelectedIndex = 5
        CM8.SelectedIndex = 9
    End Sub



    ''' <summary>
    ''' OK handler. It rebuilds DataRTF_Data, saves it, then renders the stored item into the slot
    ''' through DTimer_Pil.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim LED_No1 As Short = LED_No
        Dim temp As Integer
        ' Characters 2 to 9 of the old header are kept and the first character is forced to "6",
        ' so everything after position 9 is thrown away before DTime_Save appends the new fields.
        If DataRTF_Data <> "" Then
            DataRTF_Data = Mid(DataRTF_Data, 2, 8)
            DataRTF_Data = "6" & DataRTF_Data
            temp = Val(Mid(DataRTF_Data, 1, 1))
        Else
            ' With no existing data, the default 9-character header is used.
            DataRTF_Data = "600020301"
            temp = 0
        End If

        ' temp is 6 whenever data existed, so True_Win creates a window only when DataRTF_Data
        ' started out empty.
        If temp = 0 Then True_Win(LED_No1, 0, 0, 2, 3, 0, 1)   '设置新窗口
        MainForm.TR_Picture(LED_No1, "DTime")
        ' DTime_Save must run before DTimer_Pil because DTimer_Pil parses the fields that
        ' DTime_Save has just appended.
        DTime_Save(LED_No)
        Pic_ID(LED_No1, DTimer_Pil)
        MainForm.TA_Picture(LED_No1, "1Acton")
        False_ATDW(LED_No, False, "")
        MainForm.Gif_Boolean(LED_No, False)
        ' Close raises FormClosed, which does the shared cleanup.
        Me.Close()

    End Sub
    ''' <summary>
    ''' Appends the settings as fixed-width text after the 9-character header. Start year occupies
    ''' positions 10-13 and month, day, hour, minute and second take two characters each at 14-23.
    ''' The end date fills 24-37. Then come single-digit flags at 38-42, two characters of STtime at
    ''' 43-44, colour at 45, mode at 46-47, CheckBox1 at 48 and the eight countdown digits at 49-56,
    ''' followed by the [DT00] RTF block. The readers depend on every field having exactly this
    ''' width.
    ''' </summary>
    Private Sub DTime_Save(ByVal ID As Short)
        Dim DataTe As String = ""
        ' Year is appended with no padding, so this layout assumes a four-digit year.
        DataTe &= D01.Value.Year
        If D01.Value.Month < 10 Then
            DataTe += "0" & D01.Value.Month
        Else
            DataTe &= D01.Value.Month
        End If
        If D01.Value.Day < 10 Then
            DataTe += "0" & D01.Value.Day
        Else
            DataTe &= D01.Value.Day
        End If
        ' Each part below 10 gets a leading zero, so 7 o'clock is written as "07" and the field
        ' stays two characters wide.
        If D02.Value.Hour < 10 Then
            DataTe += "0" & D02.Value.Hour
        Else
            DataTe &= D02.Value.Hour
        End If
        If D02.Value.Minute < 10 Then
            DataTe += "0" & D02.Value.Minute
        Else
            DataTe &= D02.Value.Minute
        End If
        If D02.Value.Second < 10 Then
            DataTe += "0" & D02.Value.Second
        Else
            DataTe &= D02.Value.Second
        End If
        '
        DataTe &= Do1.Value.Year
        ' End date and time (Do1/Do2) follow at the same widths and occupy positions 24-37.
        If Do1.Value.Month < 10 Then
            DataTe += "0" & Do1.Value.Month
        Else
            DataTe &= Do1.Value.Month
        End If
        If Do1.Value.Day < 10 Then
            DataTe += "0" & Do1.Value.Day
        Else
            DataTe &= Do1.Value.Day
        End If
        If Do2.Value.Hour < 10 Then
            DataTe += "0" & Do2.Value.Hour
        Else
            DataTe &= Do2.Value.Hour
        End If
        If Do2.Value.Minute < 10 Then
            DataTe += "0" & Do2.Value.Minute
        Else
            DataTe &= Do2.Value.Minute
        End If
        If Do2.Value.Second < 10 Then
            DataTe += "0" & Do2.Value.Second
        Else
            DataTe &= Do2.Value.Second
        End If

        ' Position 38 is 1 for countdown mode; position 39 is 1 when leading zeros are dropped
        ' from the day number.
        If D03.Checked = True Then DataTe += "1" Else DataTe += "0"
        If Do3.Checked = True Then DataTe += "1" Else DataTe += "0"
        ' Position 40 holds the display style index; it is one character only while the index is
        ' 0-3.
        DataTe &= Do4.SelectedIndex
        ' Position 41 holds the digit-count choice 0-3. If none of Dg1-Dg4 is checked, nothing is
        ' written here and every later field moves one place.
        If Dg1.Checked Then DataTe += "0" Else If Dg2.Checked = True Then DataTe += "1" Else If Dg3.Checked = True Then DataTe += "2" Else If Dg4.Checked = True Then DataTe += "3"
        ' Position 42 holds the overflow flag from the last DTimer_Pil1 preview.
        DataTe &= Day9
        ' STtime is padded to two characters, so "5" becomes "05".
        If Val(STtime.Text) < 10 Then
            DataTe += "0" & STtime.Text
        Else
            DataTe += STtime.Text
        End If
        ' Position 45 takes the colour index from the list that belongs to the active mode, and
        ' position 46 records which mode is active (1 for key-controlled).
        If JS2.Checked Then
            DataTe &= DTimeColor1.SelectedIndex
            DataTe += "1"
        Else
            DataTe &= DTimeColor.SelectedIndex
            DataTe += "0"
        End If
        ' Position 47 is the manual layout: 0 days-hours-minutes-seconds, 1 hh:mm:ss, 2 minutes
        ' and seconds, 3 seconds only.
        If RM1.Checked Then DataTe += "0" Else If RM2.Checked = True Then DataTe += "1" Else If RM3.Checked = True Then DataTe += "2" Else DataTe += "3"
        If CheckBox1.Checked Then DataTe += "1" Else DataTe += "0"
        ' Positions 49-56 hold the selected index of each digit combo, so the defaults write
        ' "99235959".
        DataTe += CM1.SelectedIndex & CM2.SelectedIndex & CM3.SelectedIndex & CM4.SelectedIndex & CM5.SelectedIndex & CM6.SelectedIndex & CM7.SelectedIndex & CM8.SelectedIndex
        If JS2.Checked Then
            DataTe += "[DT00]" & DTimetext2.Rtf & "[DT00]"
        Else
            ' Mono writes a \par after the last line and reads it back as one more line; it is dropped.
            DataTe += "[DT00]" & Replace(DTimetext1.Rtf, "\par" & vbLf & "}", "}") & "[DT00]"
        End If
        ' The new fields follow the rebuilt header, and Data_RTF_Save persists the whole string
        ' for the slot.
        DataRTF_Data += DataTe
        Call Data_RTF_Save(ID)
    End Sub
    ''' <summary>
    ''' Renders the saved item from DataRTF_Data and not from the controls, so the same stored
    ''' string always draws the same way.
    ''' </summary>
    Function DTimer_Pil() As Bitmap        '倒计时
        ' Text is drawn at the top-left of a 320x18 bitmap; anything wider than the bitmap is cut
        ' off.
        Dim PicBmp As New Bitmap(320, 18)  '定义位图对像，一个文字方框为16*16,显示10个
        Dim grap As Graphics = Graphics.FromImage(PicBmp)
        ' The label RTF between the [DT00] markers is loaded into MainForm.Timer_text, and its
        ' plain text becomes the prefix of the output.
        MainForm.Timer_text.Rtf = Data_RTF_Find(DataRTF_Data, "[DT00]")
        Dim Picstr As String = MainForm.Timer_text.Text
        Dim DayStr As String = ""
        Dim TimeStr As String = ""
        Dim S02 As String = ""

        Dim Ds01 As Short
        Dim Ds02 As Short
        Dim Ds03 As Short

        Dim Do01 As Short
        Dim Do02 As Short
        Dim Do03 As Short

        Dim Do_01 As Short
        Dim Do_02 As Short
        Dim Do_03 As Short
        Dim Ds_01 As Short
        Dim Ds_02 As Short
        Dim Ds_03 As Short

        Dim ityp As Integer
        Dim itm As Integer
        Dim itm1 As Integer
        Dim iC As Integer
        Dim Do_Date, Ds_Date As Date

        ' Start date and time come from positions 10-23 and end date and time from 24-37, matching
        ' DTime_Save.
        Ds_01 = Val(Mid(DataRTF_Data, 10, 4))
        Ds_02 = Val(Mid(DataRTF_Data, 14, 2))
        Ds_03 = Val(Mid(DataRTF_Data, 16, 2))

        Ds01 = Val(Mid(DataRTF_Data, 18, 2))
        Ds02 = Val(Mid(DataRTF_Data, 20, 2))
        Ds03 = Val(Mid(DataRTF_Data, 22, 2))

        Do_01 = Val(Mid(DataRTF_Data, 24, 4))
        Do_02 = Val(Mid(DataRTF_Data, 28, 2))
        Do_03 = Val(Mid(DataRTF_Data, 30, 2))

        Do01 = Val(Mid(DataRTF_Data, 32, 2))
        Do02 = Val(Mid(DataRTF_Data, 34, 2))
        Do03 = Val(Mid(DataRTF_Data, 36, 2))

        ' The parts are joined as "year-month-day hour:minute:second" text and converted with
        ' CDate.
        Ds_Date = CDate(Ds_01 & "-" & Ds_02 & "-" & Ds_03 & " " & Ds01 & ":" & Ds02 & ":" & Ds03)
        Do_Date = CDate(Do_01 & "-" & Do_02 & "-" & Do_03 & " " & Do01 & ":" & Do02 & ":" & Do03)
        ityp = Val(Mid(DataRTF_Data, 38, 1))         ' 0 计时   1 倒计时

        If ityp = 1 Then
            ' Countdown: seconds left until the end time, held at 0 once the end has passed.
            DayStr = DateDiff(DateInterval.Second, Now(), Do_Date)    '倒计时
            If DayStr < 0 Then
                DayStr = 0
            End If
        Else
            ' Count-up runs only between the start and end times. With a start of 10:00:00 and a
            ' current time of 10:01:30, it gives 90; before the start or after the end it gives 0.
            If Now() < Do_Date And Ds_Date <= Now() Then
                DayStr = DateDiff(DateInterval.Second, Ds_Date, Now())    '计时
            Else
                DayStr = 0
            End If
        End If
        ' The raw seconds are kept before DayStr can be replaced by the mask.
        Day_1 = Val(DayStr)
        ' Digit count at position 41 selects the mask (X to XXXX) and the day limit (9 to 9999).
        itm = Val(Mid(DataRTF_Data, 41, 1))      '4   可显示位数
        Select Case itm
            Case 0
                itm1 = 9
                S02 = "X"
            Case 1
                itm1 = 99
                S02 = "XX"
            Case 2
                itm1 = 999
                S02 = "XXX"
            Case 3
                itm1 = 9999
                S02 = "XXXX"
        End Select
        ' Styles 1 and 2 show totals and are never masked.
        itm = Val(Mid(DataRTF_Data, 40, 1))
        If itm = 1 Or itm = 2 Then                  ' 手动
            DayStr = DayStr
        Else
            ' For the other styles, the overflow flag stored at save time decides masking; it is
            ' not recomputed here.
            DayP = Val(Mid(DataRTF_Data, 42, 1))
            If DayP = 1 Then
                DayStr = S02
            Else
                DayStr = DayStr
            End If
        End If
        ' With position 39 set, the day number is printed without leading zeros.
        iC = Val(Mid(DataRTF_Data, 39, 1))
        Select Case itm
            Case 0
                If iC = 1 Then
                    ' A mask string has Val 0, so it passes through as text; a count of 0 prints
                    ' "0".
                    If Val(DayStr) = 0 Then Picstr &= DayStr Else Picstr &= Val(DayStr) \ (3600 * 24)   '天数 显示
                Else
                    itm = Val(Mid(DataRTF_Data, 41, 1))
                    ' Pads the day count to the saved digit width; 5 days with the three-digit
                    ' choice gives "005", and a count already that wide is printed as it is.
                    If Val(DayStr) = 0 Then Picstr &= DayStr Else If itm = 0 Then Picstr &= Val(DayStr) \ (3600 * 24) Else If itm = 1 Then If Val(DayStr) \ (3600 * 24) < 10 Then Picstr &= "0" & Val(DayStr) \ (3600 * 24) Else Picstr &= Val(DayStr) \ (3600 * 24) Else If itm = 2 Then If Val(DayStr) \ (3600 * 24) < 10 Then Picstr &= "00" & Val(DayStr) \ (3600 * 24) Else If Val(DayStr) \ (3600 * 24) < 100 Then Picstr &= "0" & Val(DayStr) \ (3600 * 24) Else Picstr &= Val(DayStr) \ (3600 * 24) Else If itm = 3 Then If Val(DayStr) \ (3600 * 24) < 10 Then Picstr &= "000" & Val(DayStr) \ (3600 * 24) Else If Val(DayStr) \ (3600 * 24) < 100 Then Picstr &= "00" & Val(DayStr) \ (3600 * 24) Else If Val(DayStr) \ (3600 * 24) < 1000 Then Picstr &= "0" & Val(DayStr) \ (3600 * 24) Else Picstr &= Val(DayStr) \ (3600 * 24)
                End If
                Picstr &= GetINI("DtimerForm", "DLABEL11_1", "", LanguageFile)    '显示风格
            Case 1
                ' Style 1 prints whole hours: 93784 seconds \ 3600 gives 26.
                Picstr &= Val(DayStr) \ (3600) & GetINI("DtimerForm", "DLABEL11_2", "", LanguageFile)    '显示风格
            Case 2
                ' Style 2 prints the total seconds unchanged.
                Picstr &= Val(DayStr) & GetINI("DtimerForm", "DLABEL11_5", "", LanguageFile)    '显示风格
            Case 3
                If iC = 1 Then
                    If Val(DayStr) = 0 Then Picstr &= DayStr Else Picstr &= Val(DayStr) \ (3600 * 24)
                Else
                    itm = Val(Mid(DataRTF_Data, 41, 1))
                    If Val(DayStr) = 0 Then Picstr &= DayStr Else If itm = 0 Then Picstr &= Val(DayStr) \ (3600 * 24) Else If itm = 1 Then If Val(DayStr) \ (3600 * 24) < 10 Then Picstr &= "0" & Val(DayStr) \ (3600 * 24) Else Picstr &= Val(DayStr) \ (3600 * 24) Else If itm = 2 Then If Val(DayStr) \ (3600 * 24) < 10 Then Picstr &= "00" & Val(DayStr) \ (3600 * 24) Else If Val(DayStr) \ (3600 * 24) < 100 Then Picstr &= "0" & Val(DayStr) \ (3600 * 24) Else Picstr &= Val(DayStr) \ (3600 * 24) Else If itm = 3 Then If Val(DayStr) \ (3600 * 24) < 10 Then Picstr &= "000" & Val(DayStr) \ (3600 * 24) Else If Val(DayStr) \ (3600 * 24) < 100 Then Picstr &= "00" & Val(DayStr) \ (3600 * 24) Else If Val(DayStr) \ (3600 * 24) < 1000 Then Picstr &= "0" & Val(DayStr) \ (3600 * 24) Else Picstr &= Val(DayStr) \ (3600 * 24)
                End If
                Picstr &= GetINI("DtimerForm", "DLABEL11_1", "", LanguageFile)      '显示风格
                ' Hours, minutes and seconds use the unmasked count, so they still show after the
                ' days turn into X. For 93784 seconds, the parts after the day are 02, 03 and 04.
                DayStr = Day_1
                ' \ binds tighter than Mod, so this is (seconds \ 3600) Mod 24, the hour within
                ' the day, padded to two digits.
                If Val(DayStr) \ (3600) Mod 24 < 10 Then Picstr &= "0" & Val(DayStr) \ (3600) Mod 24 & GetINI("DtimerForm", "DLABEL11_3", "", LanguageFile) Else Picstr &= Val(DayStr) \ (3600) Mod 24 & GetINI("DtimerForm", "DLABEL11_3", "", LanguageFile)
                If Val(DayStr) \ (60) Mod 60 < 10 Then Picstr &= "0" & Val(DayStr) \ (60) Mod 60 & GetINI("DtimerForm", "DLABEL11_4", "", LanguageFile) Else Picstr &= Val(DayStr) \ 60 Mod 60 & GetINI("DtimerForm", "DLABEL11_4", "", LanguageFile)   '分钟数 显示
                If (Val(DayStr) Mod 60) < 10 Then Picstr &= "0" & Val(DayStr) Mod 60 & GetINI("DtimerForm", "DLABEL11_5", "", LanguageFile) Else Picstr &= Val(DayStr) Mod 60 & GetINI("DtimerForm", "DLABEL11_5", "", LanguageFile)  '秒数  显示
        End Select

        ' Colour from position 45: 0 yellow, 1 red, 2 lime, and any other value keeps yellow.
        itm = Val(Mid(DataRTF_Data, 45, 1))
        Dim DTFont As New Font("Arial", 12)         '定义文字字体和大小
        Dim DTBrush = Brushes.Yellow
        If itm = 0 Then DTBrush = Brushes.Yellow
        If itm = 1 Then DTBrush = Brushes.Red
        If itm = 2 Then DTBrush = Brushes.Lime
        Dim PointTimer As New PointF(0, 0)     '定义写入文字坐标参数
        grap.DrawString(Picstr, DTFont, DTBrush, PointTimer) '写入文字
        grap.Dispose()
        DTFont.Dispose()
        Return PicBmp

    End Function
    ''' <summary>
    ''' Renders the saved manual countdown from the digit fields at positions 49-56, laid out by the
    ''' mode character at position 47.
    ''' </summary>
    Public Function DTimer_Pil_DS() As System.Drawing.Bitmap      '倒数
        Dim PicBmp As New Bitmap(320, 18)  '定义位图对像，一个文字方框为16*16,显示10个
        Dim grap As Graphics = Graphics.FromImage(PicBmp)
        Dim DTBrush As Brush
        MainForm.Timer_text.Rtf = Data_RTF_Find(DataRTF_Data, "[DT00]")
        Dim Picstr As String = MainForm.Timer_text.Text
        Dim iC As Integer
        ' Mode 0 prints all four pairs with the Chinese day, hour, minute and second units;
        ' defaults give 99天23时59分59秒.
        If Val(Mid(DataRTF_Data, 47, 1)) = 0 Then
            Picstr += Val(Mid(DataRTF_Data, 49, 1)) & Val(Mid(DataRTF_Data, 50, 1)) & "天" & Val(Mid(DataRTF_Data, 51, 1)) & Val(Mid(DataRTF_Data, 52, 1)) & "时" & Val(Mid(DataRTF_Data, 53, 1)) & Val(Mid(DataRTF_Data, 54, 1)) & "分" & Val(Mid(DataRTF_Data, 55, 1)) & Val(Mid(DataRTF_Data, 56, 1)) & "秒"
        Else
            ' Mode 1 drops the day pair and prints hh:mm:ss, for example 23:59:59.
            If Val(Mid(DataRTF_Data, 47, 1)) = 1 Then
                Picstr += Val(Mid(DataRTF_Data, 51, 1)) & Val(Mid(DataRTF_Data, 52, 1)) & ":" & Val(Mid(DataRTF_Data, 53, 1)) & Val(Mid(DataRTF_Data, 54, 1)) & ":" & Val(Mid(DataRTF_Data, 55, 1)) & Val(Mid(DataRTF_Data, 56, 1))
            Else
                If Val(Mid(DataRTF_Data, 47, 1)) = 2 Then
                    Picstr += Val(Mid(DataRTF_Data, 53, 1)) & Val(Mid(DataRTF_Data, 54, 1)) & "分" & Val(Mid(DataRTF_Data, 55, 1)) & Val(Mid(DataRTF_Data, 56, 1)) & "秒"
                Else
                    ' Any mode other than 0-2 prints only the seconds pair.
                    Picstr += Val(Mid(DataRTF_Data, 55, 1)) & Val(Mid(DataRTF_Data, 56, 1)) & "秒"
                End If
            End If

        End If
        ' Colour comes from position 45, the same field DTime_Save fills from DTimeColor1 in this
        ' mode.
        iC = Val(Mid(DataRTF_Data, 45, 1))
        Dim DTFont As New Font("Arial", 12)         '定义文字字体和大小
        DTBrush = Brushes.Yellow
        If iC = 0 Then DTBrush = Brushes.Yellow
        If iC = 1 Then DTBrush = Brushes.Red
        If iC = 2 Then DTBrush = Brushes.Lime
        Dim PointTimer As New PointF(0, 0)     '定义写入文字坐标参数
        grap.DrawString(Picstr, DTFont, DTBrush, PointTimer) '写入文字
        Return PicBmp
    End Function

    ''' <summary>
    ''' Preview version of DTimer_Pil that reads the live pickers and options instead of the saved
    ''' string; until LED_ini_Ture is set it returns a blank bitmap.
    ''' </summary>
    Public Function DTimer_Pil1() As Bitmap        '倒计时

        Dim PicBmp As New Bitmap(320, 18)          '定义位图对像，一个文字方框为16*16,显示10个
        Dim DTBrush As Brush
        If LED_ini_Ture Then
            Dim DTFont As Font
            Dim grap As Graphics = Graphics.FromImage(PicBmp)
            ' The prefix comes from the plain text of the count-up label box.
            Dim Picstr As String = DTimetext1.Text
            Dim DayStr As String = ""
            Dim TimeStr As String = ""
            Dim S02 As String = ""

            Dim Ds01 As Short
            Dim Ds02 As Short
            Dim Ds03 As Short
            Dim Do01 As Short
            Dim Do02 As Short
            Dim Do03 As Short

            Dim Do_01 As Short
            Dim Do_02 As Short
            Dim Do_03 As Short
            Dim Ds_01 As Short
            Dim Ds_02 As Short
            Dim Ds_03 As Short

            Dim ityp As Integer
            Dim itm As Integer
            Dim itm1 As Integer
            Dim iC As Integer
            Ds_01 = D01.Value.Year
            Ds_02 = D01.Value.Month
            Ds_03 = D01.Value.Day

            Ds01 = D02.Value.Hour
            Ds02 = D02.Value.Minute
            Ds03 = D02.Value.Second

            Do_01 = Do1.Value.Year
            Do_02 = Do1.Value.Month
            Do_03 = Do1.Value.Day

            Do01 = Do2.Value.Hour
            Do02 = Do2.Value.Minute
            Do03 = Do2.Value.Second

            Dim Do_Date, Ds_Date As Date

            Ds_Date = CDate(Ds_01 & "-" & Ds_02 & "-" & Ds_03 & " " & Ds01 & ":" & Ds02 & ":" & Ds03)
            Do_Date = CDate(Do_01 & "-" & Do_02 & "-" & Do_03 & " " & Do01 & ":" & Do02 & ":" & Do03)
            ' D03 checked means countdown, which uses only the end time, so D03_CheckedChanged
            ' disables the start pickers.
            If D03.Checked = True Then    '倒计时

                DayStr = DateDiff(DateInterval.Second, Now(), Do_Date)
                If DayStr < 0 Then
                    DayStr = 0
                End If
            Else
                If Now() < Do_Date And Ds_Date <= Now() Then
                    DayStr = DateDiff(DateInterval.Second, Ds_Date, Now())    '计时
                Else
                    DayStr = 0
                End If
            End If
            Day_1 = Val(DayStr)
            ' Dg1-Dg4 choose the mask and day limit; if none is checked, itm1 stays 0.
            If Dg1.Checked = True Then
                itm1 = 9
                S02 = "X"
            Else
                If Dg2.Checked = True Then
                    itm1 = 99
                    S02 = "XX"
                Else
                    If Dg3.Checked = True Then
                        itm1 = 999
                        S02 = "XXX"
                    Else
                        If Dg4.Checked = True Then
                            itm1 = 9999
                            S02 = "XXXX"
                        End If
                    End If
                End If
            End If
            itm = Do4.SelectedIndex
            If itm = 1 Or itm = 2 Then       ' 手动 1
                DayStr = DayStr
            Else
                ' Unlike DTimer_Pil, overflow is computed here: with the two-digit choice, the
                ' limit is 99*24*3600 = 8553600 seconds, and a larger count becomes "XX" and sets
                ' Day9 to 1.
                If DayStr > (itm1 * 24 * 3600) Then    ' 自动 0
                    DayStr = S02
                    Day9 = 1
                Else
                    DayStr = DayStr
                    Day9 = 0
                End If
            End If
            ' Do3 checked drops leading zeros from the day number.
            If Do3.Checked = True Then iC = 1 Else iC = 0  '去0
            Select Case itm
                Case 0
                    If iC = 1 Then
                        If Val(DayStr) = 0 Then Picstr &= DayStr Else Picstr &= Val(DayStr) \ (3600 * 24)   '天数 显示
                    Else
                        ' Pads using the limit value instead of the saved digit index: itm1 99
                        ' pads to two digits, 999 to three and 9999 to four.
                        If Val(DayStr) = 0 Then Picstr &= DayStr Else If itm1 = 9 Then Picstr &= Val(DayStr) \ (3600 * 24) Else If itm1 = 99 Then If Val(DayStr) \ (3600 * 24) < 10 Then Picstr &= "0" & Val(DayStr) \ (3600 * 24) Else Picstr &= Val(DayStr) \ (3600 * 24) Else If itm1 = 999 Then If Val(DayStr) \ (3600 * 24) < 10 Then Picstr &= "00" & Val(DayStr) \ (3600 * 24) Else If Val(DayStr) \ (3600 * 24) < 100 Then Picstr &= "0" & Val(DayStr) \ (3600 * 24) Else Picstr &= Val(DayStr) \ (3600 * 24) Else If itm1 = 9999 Then If Val(DayStr) \ (3600 * 24) < 10 Then Picstr &= "000" & Val(DayStr) \ (3600 * 24) Else If Val(DayStr) \ (3600 * 24) < 100 Then Picstr &= "00" & Val(DayStr) \ (3600 * 24) Else If Val(DayStr) \ (3600 * 24) < 1000 Then Picstr &= "0" & Val(DayStr) \ (3600 * 24) Else Picstr &= Val(DayStr) \ (3600 * 24)
                    End If
                    Picstr &= GetINI("DtimerForm", "DLABEL11_1", "", LanguageFile)    '显示风格
                Case 1
                    Picstr &= Val(DayStr) \ (3600) & GetINI("DtimerForm", "DLABEL11_2", "", LanguageFile)    '显示风格
                Case 2
                    Picstr &= Val(DayStr) & GetINI("DtimerForm", "DLABEL11_5", "", LanguageFile)    '显示风格
                Case 3
                    If iC = 1 Then
                        If Val(DayStr) = 0 Then Picstr &= DayStr Else Picstr &= Val(DayStr) \ (3600 * 24)
                    Else
                        If Val(DayStr) = 0 Then Picstr &= DayStr Else If itm1 = 9 Then Picstr &= Val(DayStr) \ (3600 * 24) Else If itm1 = 99 Then If Val(DayStr) \ (3600 * 24) < 10 Then Picstr &= "0" & Val(DayStr) \ (3600 * 24) Else Picstr &= Val(DayStr) \ (3600 * 24) Else If itm1 = 999 Then If Val(DayStr) \ (3600 * 24) < 10 Then Picstr &= "00" & Val(DayStr) \ (3600 * 24) Else If Val(DayStr) \ (3600 * 24) < 100 Then Picstr &= "0" & Val(DayStr) \ (3600 * 24) Else Picstr &= Val(DayStr) \ (3600 * 24) Else If itm1 = 9999 Then If Val(DayStr) \ (3600 * 24) < 10 Then Picstr &= "000" & Val(DayStr) \ (3600 * 24) Else If Val(DayStr) \ (3600 * 24) < 100 Then Picstr &= "00" & Val(DayStr) \ (3600 * 24) Else If Val(DayStr) \ (3600 * 24) < 1000 Then Picstr &= "0" & Val(DayStr) \ (3600 * 24) Else Picstr &= Val(DayStr) \ (3600 * 24)
                    End If
                    Picstr &= GetINI("DtimerForm", "DLABEL11_1", "", LanguageFile)      '显示风格
                    ' The time parts use the unmasked count, the same way as the saved renderer.
                    DayStr = Day_1
                    If Val(DayStr) \ (3600) Mod 24 < 10 Then Picstr &= "0" & Val(DayStr) \ (3600) Mod 24 & GetINI("DtimerForm", "DLABEL11_3", "", LanguageFile) Else Picstr &= Val(DayStr) \ (3600) Mod 24 & GetINI("DtimerForm", "DLABEL11_3", "", LanguageFile) '小时
                    If Val(DayStr) \ (60) Mod 60 < 10 Then Picstr &= "0" & Val(DayStr) \ (60) Mod 60 & GetINI("DtimerForm", "DLABEL11_4", "", LanguageFile) Else Picstr &= Val(DayStr) \ 60 Mod 60 & GetINI("DtimerForm", "DLABEL11_4", "", LanguageFile)   '分钟数
                    If (Val(DayStr) Mod 60) < 10 Then Picstr &= "0" & Val(DayStr) Mod 60 & GetINI("DtimerForm", "DLABEL11_5", "", LanguageFile) Else Picstr &= Val(DayStr) Mod 60 & GetINI("DtimerForm", "DLABEL11_5", "", LanguageFile)  '秒数
            End Select
            ' Colour comes from the count-up colour list; an index outside 0-2 stays yellow.
            itm = DTimeColor.SelectedIndex
            DTFont = New Font("Arial", 12)         '定义文字字体和大小
            DTBrush = Brushes.Yellow
            If itm = 0 Then DTBrush = Brushes.Yellow
            If itm = 1 Then DTBrush = Brushes.Red
            If itm = 2 Then DTBrush = Brushes.Lime
            Dim PointTimer As New PointF(0, 0)     '定义写入文字坐标参数
            grap.DrawString(Picstr, DTFont, DTBrush, PointTimer) '写入文字
            ' STtime is enabled only while Text_Qu of the composed text does not exceed LED_X.
            If Text_Qu(Picstr) > LED_X Then STtime.Enabled = False Else STtime.Enabled = True
            grap.Dispose()
            DTFont.Dispose()
        End If
        Return PicBmp

    End Function
    ''' <summary>
    ''' Preview of the manual countdown built directly from the digit combos and RM options;
    ''' DTimer_Pil_DS reproduces the same text from the saved fields.
    ''' </summary>
    Public Function DTimer_Pil1DS() As Bitmap      ' 自己设定时间倒数

        Dim PicBmp As New Bitmap(320, 18)          '定义位图对像，一个文字方框为16*16,显示10个
        Dim DTBrush As Brush
        If LED_ini_Ture Then
            Dim DTFont As Font
            Dim grap As Graphics = Graphics.FromImage(PicBmp)
            Dim Picstr As String = DTimetext2.Text
            Dim DayStr As String = ""
            Dim TimeStr As String = ""
            Dim S02 As String = ""
            ' Each combo's SelectedIndex is written as the digit, so CM1 and CM2 at 9 and 9
            ' produce "99".
            If RM1.Checked Then
                Picstr += CM1.SelectedIndex & CM2.SelectedIndex & "天" & CM3.SelectedIndex & CM4.SelectedIndex & "时" & CM5.SelectedIndex & CM6.SelectedIndex & "分" & CM7.SelectedIndex & CM8.SelectedIndex & "秒"
            Else
                If RM2.Checked Then
                    Picstr += CM3.SelectedIndex & CM4.SelectedIndex & ":" & CM5.SelectedIndex & CM6.SelectedIndex & ":" & CM7.SelectedIndex & CM8.SelectedIndex
                Else
                    If RM3.Checked Then
                        Picstr += CM5.SelectedIndex & CM6.SelectedIndex & "分" & CM7.SelectedIndex & CM8.SelectedIndex & "秒"
                    Else
                        Picstr += CM7.SelectedIndex & CM8.SelectedIndex & "秒"
                    End If
                End If

            End If
            Dim iC As Integer
            ' The key-controlled mode has its own colour list, DTimeColor1.
            iC = DTimeColor1.SelectedIndex
            DTFont = New Font("Arial", 12)         '定义文字字体和大小
            DTBrush = Brushes.Yellow
            If iC = 0 Then DTBrush = Brushes.Yellow
            If iC = 1 Then DTBrush = Brushes.Red
            If iC = 2 Then DTBrush = Brushes.Lime
            Dim PointTimer As New PointF(0, 0)     '定义写入文字坐标参数
            grap.DrawString(Picstr, DTFont, DTBrush, PointTimer) '写入文字
            ' The same STtime rule applies here as in the count-up preview.
            If Text_Qu(Picstr) > LED_X Then STtime.Enabled = False Else STtime.Enabled = True
            grap.Dispose()
            DTFont.Dispose()
        End If
        Return PicBmp

    End Function
    ''' <summary>
    ''' Both Cancel buttons only close the dialog; FormClosed does the cleanup.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click, Button1.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' The preview timer is paused while either label box has focus, so the preview is not redrawn
    ''' during editing.
    ''' </summary>
    Private Sub DTimetext1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTimetext1.GotFocus, DTimetext2.GotFocus
        Timer1.Enabled = False
    End Sub

    ''' <summary>
    ''' The timer restarts when the label box loses focus.
    ''' </summary>
    Private Sub DTimetext1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTimetext1.LostFocus, DTimetext2.LostFocus
        Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Styles that show a day number (0 and 3) enable Gr3 and the drop-leading-zero option; the
    ''' total-hours and total-seconds styles disable them.
    ''' </summary>
    Private Sub Do4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Do4.SelectedIndexChanged
        Select Case Do4.SelectedIndex '显示风格
            Case 0
                Gr3.Enabled = True  '根据所选择的风格设定字体可调
                Do3.Enabled = True
            Case 1
                Gr3.Enabled = False
                Do3.Enabled = False
            Case 2
                Gr3.Enabled = False
                Do3.Enabled = False
            Case 3
                Gr3.Enabled = True  '根据所选择的风格设定字体可调
                Do3.Enabled = True
        End Select

    End Sub
    ''' <summary>
    ''' On each tick the preview is redrawn from the mode that JS1 selects.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If JS1.Checked = True Then
            Preview_Set(PictureBox1, DTimer_Pil1())
        Else
            Preview_Set(PictureBox1, DTimer_Pil1DS())
        End If


    End Sub
    ''' <summary>
    ''' Recomputes the number text from the saved string and returns Text_Qu of it. The text has no
    ''' label prefix, and overflow is checked against the day limit instead of the stored flag.
    ''' </summary>
    Public Function DTimer_long(ByVal LED_No As Short) As Short


        Dim S001 As Short
        DTimer_long = 0
        ' Loads the label RTF into Timer_text like the renderers do, though Picstr starts empty
        ' here.
        MainForm.Timer_text.Rtf = Data_RTF_Find(DataRTF_Data, "[DT00]")
        Dim Ds01 As Short
        Dim Ds02 As Short
        Dim Ds03 As Short
        Dim Do01 As Short
        Dim Do02 As Short
        Dim Do03 As Short
        Dim Picstr As String = ""
        Dim DayStr As String = ""
        Dim TimeStr As String = ""
        Dim s02 As String = ""
        Dim Do_01 As Short
        Dim Do_02 As Short
        Dim Do_03 As Short
        Dim Ds_01 As Short
        Dim Ds_02 As Short
        Dim Ds_03 As Short

        Dim ityp As Integer
        Dim itm As Integer
        Dim itm1 As Integer
        Dim iC As Integer
        Ds_01 = Val(Mid(DataRTF_Data, 10, 4))
        Ds_02 = Val(Mid(DataRTF_Data, 14, 2))
        Ds_03 = Val(Mid(DataRTF_Data, 16, 2))
        Ds01 = Val(Mid(DataRTF_Data, 18, 2))
        Ds02 = Val(Mid(DataRTF_Data, 20, 2))
        Ds03 = Val(Mid(DataRTF_Data, 22, 2))
        Do_01 = Val(Mid(DataRTF_Data, 24, 4))
        Do_02 = Val(Mid(DataRTF_Data, 28, 2))
        Do_03 = Val(Mid(DataRTF_Data, 30, 2))

        Do01 = Val(Mid(DataRTF_Data, 32, 2))
        Do02 = Val(Mid(DataRTF_Data, 34, 2))
        Do03 = Val(Mid(DataRTF_Data, 36, 2))
        Dim Do_Date, Ds_Date As Date

        Ds_Date = CDate(Ds_01 & "-" & Ds_02 & "-" & Ds_03 & " " & Ds01 & ":" & Ds02 & ":" & Ds03)
        Do_Date = CDate(Do_01 & "-" & Do_02 & "-" & Do_03 & " " & Do01 & ":" & Do02 & ":" & Do03)
        ityp = Val(Mid(DataRTF_Data, 38, 1))
        If ityp = 1 Then                     ' 倒计时
            DayStr = DateDiff(DateInterval.Second, Now(), Do_Date)
            If DayStr < 0 Then
                DayStr = 0
            End If
        Else
            If Now() < Do_Date And Ds_Date <= Now() Then
                DayStr = DateDiff(DateInterval.Second, Ds_Date, Now())    '计时
            Else
                DayStr = 0
            End If
        End If
        Day_1 = Val(DayStr)


        itm = Val(Mid(DataRTF_Data, 41, 1))
        Select Case itm
            Case 0
                itm1 = 9
                s02 = "X"
            Case 1
                itm1 = 99
                s02 = "XX"
            Case 2
                itm1 = 999
                s02 = "XXX"
            Case 3
                itm1 = 9999
                s02 = "XXXX"
        End Select
        ' Style at position 40 controls both masking and the output format.
        itm = Val(Mid(DataRTF_Data, 40, 1))
        If itm = 1 Or itm = 2 Then
            DayStr = DayStr
        Else
            ' Example: with the single-digit choice, the limit is 9*86400 = 777600 seconds; a
            ' larger count becomes "X".
            If DayStr > (itm1 * 24 * 3600) Then
                DayStr = s02
            Else
                DayStr = DayStr
            End If
        End If
        iC = Val(Mid(DataRTF_Data, 39, 1))
        Select Case itm
            Case 0
                If iC = 1 Then
                    If Val(DayStr) = 0 Then Picstr &= DayStr Else Picstr &= Val(DayStr) \ (3600 * 24)   '天数 显示
                Else
                    itm = Val(Mid(DataRTF_Data, 41, 1))
                    If Val(DayStr) = 0 Then Picstr &= DayStr Else If itm = 0 Then Picstr &= Val(DayStr) \ (3600 * 24) Else If itm = 1 Then If Val(DayStr) \ (3600 * 24) < 10 Then Picstr &= "0" & Val(DayStr) \ (3600 * 24) Else Picstr &= Val(DayStr) \ (3600 * 24) Else If itm = 2 Then If Val(DayStr) \ (3600 * 24) < 10 Then Picstr &= "00" & Val(DayStr) \ (3600 * 24) Else If Val(DayStr) \ (3600 * 24) < 100 Then Picstr &= "0" & Val(DayStr) \ (3600 * 24) Else Picstr &= Val(DayStr) \ (3600 * 24) Else If itm = 3 Then If Val(DayStr) \ (3600 * 24) < 10 Then Picstr &= "000" & Val(DayStr) \ (3600 * 24) Else If Val(DayStr) \ (3600 * 24) < 100 Then Picstr &= "00" & Val(DayStr) \ (3600 * 24) Else If Val(DayStr) \ (3600 * 24) < 1000 Then Picstr &= "0" & Val(DayStr) \ (3600 * 24) Else Picstr &= Val(DayStr) \ (3600 * 24)
                End If
                Picstr &= GetINI("DtimerForm", "DLABEL11_1", "", LanguageFile)    '显示风格
            Case 1
                Picstr &= Val(DayStr) \ (3600) & GetINI("DtimerForm", "DLABEL11_2", "", LanguageFile)    '显示风格
            Case 2
                Picstr &= Val(DayStr) & GetINI("DtimerForm", "DLABEL11_5", "", LanguageFile)    '显示风格
            Case 3
                If iC = 1 Then
                    If Val(DayStr) = 0 Then Picstr &= DayStr Else Picstr &= Val(DayStr) \ (3600 * 24)
                Else
                    itm = Val(Mid(DataRTF_Data, 41, 1))
                    If Val(DayStr) = 0 Then Picstr &= DayStr Else If itm = 0 Then Picstr &= Val(DayStr) \ (3600 * 24) Else If itm = 1 Then If Val(DayStr) \ (3600 * 24) < 10 Then Picstr &= "0" & Val(DayStr) \ (3600 * 24) Else Picstr &= Val(DayStr) \ (3600 * 24) Else If itm = 2 Then If Val(DayStr) \ (3600 * 24) < 10 Then Picstr &= "00" & Val(DayStr) \ (3600 * 24) Else If Val(DayStr) \ (3600 * 24) < 100 Then Picstr &= "0" & Val(DayStr) \ (3600 * 24) Else Picstr &= Val(DayStr) \ (3600 * 24) Else If itm = 3 Then If Val(DayStr) \ (3600 * 24) < 10 Then Picstr &= "000" & Val(DayStr) \ (3600 * 24) Else If Val(DayStr) \ (3600 * 24) < 100 Then Picstr &= "00" & Val(DayStr) \ (3600 * 24) Else If Val(DayStr) \ (3600 * 24) < 1000 Then Picstr &= "0" & Val(DayStr) \ (3600 * 24) Else Picstr &= Val(DayStr) \ (3600 * 24)
                End If
                Picstr &= GetINI("DtimerForm", "DLABEL11_1", "", LanguageFile)      '显示风格
                DayStr = Day_1
                If Val(DayStr) \ (3600) Mod 24 < 10 Then Picstr &= "0" & Val(DayStr) \ (3600) Mod 24 & GetINI("DtimerForm", "DLABEL11_3", "", LanguageFile) Else Picstr &= Val(DayStr) \ (3600) Mod 24 & GetINI("DtimerForm", "DLABEL11_3", "", LanguageFile)
                If Val(DayStr) \ (60) Mod 60 < 10 Then Picstr &= "0" & Val(DayStr) \ (60) Mod 60 & GetINI("DtimerForm", "DLABEL11_4", "", LanguageFile) Else Picstr &= Val(DayStr) \ 60 Mod 60 & GetINI("DtimerForm", "DLABEL11_4", "", LanguageFile)   '分钟数 显示
                If (Val(DayStr) Mod 60) < 10 Then Picstr &= "0" & Val(DayStr) Mod 60 & GetINI("DtimerForm", "DLABEL11_5", "", LanguageFile) Else Picstr &= Val(DayStr) Mod 60 & GetINI("DtimerForm", "DLABEL11_5", "", LanguageFile)  '秒数  显示

        End Select

        ' The result is Text_Qu of the digits and unit suffixes alone.
        DTimer_long = Text_Qu(Picstr)
        Return DTimer_long
    End Function

    ''' <summary>
    ''' The start pickers are disabled in countdown mode because only the end time is used then.
    ''' </summary>
    Private Sub D03_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles D03.CheckedChanged
        If D03.Checked = False Then
            D01.Enabled = True
            D02.Enabled = True
        Else
            D01.Enabled = False
            D02.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Changing the end time or either start picker redraws the count-up preview at once, without
    ''' waiting for the next tick.
    ''' </summary>
    Private Sub Do2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Do2.ValueChanged, D01.ValueChanged, D02.ValueChanged
        PictureBox1.Image = DTimer_Pil1()


    End Sub



    Private Sub JS1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' JS1 and JS2 are kept exclusive by hand: Panel1 holds the count-up settings and Panel2 the
    ''' key-controlled countdown settings.
    ''' </summary>
    Private Sub JS1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles JS1.Click
        If Not JS1.Checked Then
            JS2.Checked = True
            Panel2.Enabled = True
            Panel1.Enabled = False
        Else
            JS2.Checked = False
            Panel2.Enabled = False
            Panel1.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Mirror of JS1_Click for the key-controlled option.
    ''' </summary>
    Private Sub JS2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JS2.Click
        If Not JS2.Checked Then
            JS1.Checked = True
            Panel1.Enabled = True
            Panel2.Enabled = False
        Else
            JS1.Checked = False
            Panel1.Enabled = False
            Panel2.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Seconds-and-minutes layout: the day and hour combos are disabled, and the minute and second
    ''' combos are enabled.
    ''' </summary>
    Private Sub RM3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RM3.CheckedChanged
        If RM3.Checked Then
            CM1.Enabled = False
            CM2.Enabled = False
            CM3.Enabled = False
            CM4.Enabled = False
            CM5.Enabled = True
            CM6.Enabled = True
            CM7.Enabled = True
            CM8.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Saves like the OK button but renders with DTimer_Pil_DS. It then does the cleanup inline and
    ''' hides and minimizes the form instead of closing it.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim LED_No1 As Short = LED_No
        Dim temp As Integer
        If DataRTF_Data <> "" Then
            DataRTF_Data = Mid(DataRTF_Data, 2, 8)
            DataRTF_Data = "6" & DataRTF_Data
            temp = Val(Mid(DataRTF_Data, 1, 1))
        Else
            DataRTF_Data = "600020301"
            temp = 0
        End If

        If temp = 0 Then True_Win(LED_No1, 0, 0, 2, 3, 0, 1)   '设置新窗口
        MainForm.TR_Picture(LED_No1, "DTime")
        DTime_Save(LED_No)
        ' DTime_Save must come first, because DTimer_Pil_DS reads positions 45-56 that it has just
        ' written.
        Pic_ID(LED_No1, DTimer_Pil_DS())
        MainForm.TA_Picture(LED_No1, "1Acton")
        MainForm.Enabled = True

        ' Unlike FormClosed, this passes LED_No itself to Cler_bave, without mapping it into
        ' 1..10.
        Cler_bave(LED_No1)
        Timer1.Enabled = False
        False_ATDW(LED_No, False, "")
        ' Hiding does not raise FormClosed, so the steps above replace that handler's work.
        Me.Hide()
        MainForm.Gif_Boolean(LED_No, False)
        Me.WindowState = FormWindowState.Minimized
        MainForm.PictureBox1.Focus()
    End Sub

    Private Sub DTimetext1_TextChanged(sender As Object, e As EventArgs) Handles DTimetext1.TextChanged

    End Sub
End Class
