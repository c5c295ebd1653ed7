' Connects the editor's ten window previews to the program text in RTF1 and drives a serial link
' to an LED sign. Load reads System.ini and the language file, binds the controls into 1-based
' arrays, fills RTF1 from DataFile and builds each preview from its "[ID…]" record for the current
' page. The clock buttons call LED_Find_Com, read the sign list on FindCOM and pass a port to
' Timers_Send, which frames the time into Hexsj and writes it on SerialPort1. Replies come in on
' the port's thread and are passed with BeginInvoke to SerialPort1_Reply, which either sends the
' next block or calls Link_End, while Timer4 covers a missing reply. Module fields such as
' LED_Page, Hexsj, Usa_Cii, Usa_JS, Gund and SendData_DF_Ci carry state between these handlers, so
' they are order-dependent.
Imports Microsoft.VisualBasic.Compatibility.VB6

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private Sub TF1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TF1.Click, TF2.Click, TF3.Click, TF4.Click, TF5.Click, TF6.Click, TF7.Click, TF8.Click, TF9.Click, TF10.Click
        Dim Type As Short '图片入出效果方式
        Dim la As String
        Dim No As String
        la = ""
        Text_Judge1 = True
        ' The window number is the button name without "TF", so "TF10" gives 10.
        LED_No = Val(Replace(CType(sender, System.Windows.Forms.ToolStripButton).Name, "TF", ""))  '窗口号

        ' The record key passes window + page × 10 to Str_3, so window 3 on page 2 looks up 23.
        Dim i As Integer = InStr(RTF1.Text, "[ID" & Str_3(LED_No + LED_Page * 10) & "]")
        ' SelectionStart is 0-based while InStr is 1-based, so this selects the effect digit that
        ' sits at a fixed offset after the tag's start.
        RTF1.SelectionStart = i + 13
        RTF1.SelectionLength = 1
        No = RTF1.SelectedText
        ' The digit toggles: "0" becomes 3 and any other value becomes 0, and the new value is
        ' written back into RTF1 in place.
        If No = "0" Then Type = 3 Else Type = 0
        RTF1.SelectedText = CStr(Type)

        ' Type + 1 picks the icon, giving "4Frame" after switching to 3 and "1Frame" after
        ' switching to 0.
        TF_Picture(LED_No, CStr(Type + 1) & "Frame") '入时效果

    End Sub

    Private Sub ToolStripButton11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Exte1.Click, Exit2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' On any run-time error, On Error sends control to label A, which gives back the window and
    ''' clock buttons and shows COM_Text15; "Com0" skips sending.
    ''' </summary>
    Public Function Timers_Send(ByVal comm As String) As Short '远程对时
        On Error GoTo A
        JiaoShiLED2.Enabled = False
        JiaoshiLED.Enabled = False
        ' Gund restarts at 0 because SerialPort1_Reply uses it as the progress value.
        Jindu1.Maximum = 20
        Jindu1.Value = 0
        Gund = 0
        If comm <> "Com0" Then
            Dim strCom1 As String
            Dim Sengd_Data, Sengd_Date As String
            Dim c_Bond As Short
            SerialPort1.PortName = comm
            If SerialPort1.IsOpen = False Then
                SerialPort1.Open()
            End If
            Hexsj = ""
            ' Each time field is sent as two hex digits, padded when below 16: 9 seconds gives
            ' "09" and 45 minutes gives "2D".
            Sengd_Date = Second(Now)
            If Val(Sengd_Date) < 16 Then
                Sengd_Date = "0" & Hex(Val(Sengd_Date))
            Else
                Sengd_Date = Hex(Val(Sengd_Date))
            End If
            Hexsj = Hexsj & Sengd_Date
            Sengd_Date = Minute(Now)
            If Val(Sengd_Date) < 16 Then
                Sengd_Date = "0" & Hex(Val(Sengd_Date))
            Else
                Sengd_Date = Hex(Val(Sengd_Date))
            End If
            Hexsj = Hexsj & Sengd_Date
            Sengd_Date = Hour(Now)
            If Val(Sengd_Date) < 16 Then
                Sengd_Date = "0" & Hex(Val(Sengd_Date))
            Else
                Sengd_Date = Hex(Val(Sengd_Date))
            End If
            Hexsj = Hexsj & Sengd_Date

            Sengd_Date = DateAndTime.Day(Now)
            If Val(Sengd_Date) < 16 Then
                Sengd_Date = "0" & Hex(Val(Sengd_Date))
            Else
                Sengd_Date = Hex(Val(Sengd_Date))
            End If
            Hexsj = Hexsj & Sengd_Date
            Sengd_Date = Month(Now)
            If Val(Sengd_Date) < 16 Then
                Sengd_Date = "0" & Hex(Val(Sengd_Date))
            Else
                Sengd_Date = Hex(Val(Sengd_Date))
            End If
            Hexsj = Hexsj & Sengd_Date
            ' With Sunday as the first day, Weekday runs 1 (Sunday) to 7.
            Sengd_Date = Weekday(Now, FirstDayOfWeek.Sunday)
            If Val(Sengd_Date) < 16 Then
                Sengd_Date = "0" & Hex(Val(Sengd_Date))
            Else
                Sengd_Date = Hex(Val(Sengd_Date))
            End If
            Hexsj = Hexsj & Sengd_Date
            Sengd_Date = Year(Now)
            ' Only the last two decimal digits of the year are kept and then sent in hex, so 31
            ' becomes "1F".
            Sengd_Date = Microsoft.VisualBasic.Right(Sengd_Date, 2)
            If Val(Sengd_Date) < 16 Then
                Sengd_Date = "0" & Hex(Val(Sengd_Date))
            Else
                Sengd_Date = Hex(Val(Sengd_Date))
            End If
            ' Hexsj now holds seven bytes, 14 hex characters: second, minute, hour, day, month,
            ' weekday and year.
            Hexsj = Hexsj & Sengd_Date

            ' Usa_Cii and LED_B_C_F_long are the row counter and row limit that SerialPort1_Reply
            ' compares when it decides whether more rows follow.
            Usa_Cii = 4
            LED_B_C_F_long = 4
            Sengd_Data = "F10000" & Hexsj
            Hexsj = ""
            ' Usa_Zy transforms the body, JYda's result over the transformed body follows it, and
            ' the whole frame sits between 7E markers.
            Hexsj = "7E" & Usa_Zy(Sengd_Data) & JYda(Usa_Zy(Sengd_Data)) & "7E"
            Sengd_Date = ""

            ' While FindCOM drives a multi-sign send (SendData_DF_Turn), status text goes to
            ' FindCOM's bar instead of this form's.
            If SendData_DF_Turn = True Then
                FindCOM.ZktextTool.Text = GetINI("COMtext", "COM_Text4", "", LanguageFile)
            Else
                ZktextTool.Text = GetINI("COMtext", "COM_Text4", "", LanguageFile)
            End If
            fsong()
            ' Timer4 waits for the sign's answer; because the clock type is "jiaoshi", a tick
            ' before any answer ends with Link_End(False).
            Timer4.Enabled = True
        End If
        Exit Function
' Error path: re-enables what the send disabled, since Link_End is not reached from here.
A:
        Me.Enabled = True
        JiaoShiLED2.Enabled = True
        JiaoshiLED.Enabled = True
        If SendData_DF_Turn = True Then
            FindCOM.ZktextTool.Text = GetINI("COMtext", "COM_Text15", "", LanguageFile)
        Else
            ZktextTool.Text = GetINI("COMtext", "COM_Text15", "", LanguageFile)

        End If
    End Function

    ''' <summary>
    ''' Finds a sign and sends it the time; the form and both clock buttons stay disabled until
    ''' Link_End or the no-sign branch below restores them.
    ''' </summary>
    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JiaoShiLED2.Click, JiaoshiLED.Click
        Dim strCom1, Com_Nuber As String
        Com_Nuber = ""
        Com_Text_XS = False '取消窗口显示内容
        JiaoShiLED2.Enabled = False
        JiaoshiLED.Enabled = False
        LED_COM_GDT_Ture = False '清昂连续发送字符

        strData = ""
        ZktextTool.Text = GetINI("COMtext", "COM_Text1", "", LanguageFile)
        Me.Enabled = False
        ' In the shown code, ComSP1_Found is what adds entries to FindCOM.ListBox1 and raises
        ' LED_COM_Ture_Ci.
        LED_Find_Com()
        LED_Com_Str_Type = "jiaoshi"
        If LED_COM_Ture_Ci > 0 Then
            Dim StrPort_Str As Short
            Dim Ai, Bi As Short
            strCom1 = ""
            ' A non-empty Com_Nuber marks that a sign was found, so the restore block at the end
            ' is skipped.
            Com_Nuber = 1
            If LED_COM_Ture_Ci = 1 Then
                ' With one sign, its list item is parsed: for "F16320S-COM3(V1.0)" Ai is 8, LED_X
                ' becomes "320", the character before "-" is "S", and the port is "COM3".
                strCom1 = FindCOM.ListBox1.Items(0)
                Ai = InStr(strCom1, "-")
                ' LED_Y is set to 16 whatever height the item reports.
                LED_Y = 16
                LED_X = Mid(strCom1, 4, Ai - 5)

                ' LED_X converts to a number here, so "320" gives a width of 344.
                TextBox1.Width = 24 + LED_X

                If Mid(strCom1, Ai - 1, 1) = "S" Then
                    LED_Gif_Action = False
                Else
                    LED_Gif_Action = True
                End If

                Bi = InStr(strCom1, "-") + 1
                StrPort_Str = InStr(strCom1, "(")
                ' The port name runs from after the first "-" up to the first "(".
                Com_Nuber = Mid(strCom1, Bi, StrPort_Str - Bi)

                ComTool1.Image = SysI.Images(0)
                ComTool1.Text = Com_Nuber
                If InStr(LanguageFile, "Espanol") <> 0 Then
                    Type1.Text = " Tipo:" & Mid(strCom1, 1, Ai - 1)
                Else
                    Type1.Text = " Type:" & Mid(strCom1, 1, Ai - 1)
                End If
                Module1.Com_Nuber = Com_Nuber
                Timers_Send(Com_Nuber)

            Else
                ' With several signs, a stored choice accepted by FindCom_OK is parsed the same
                ' way; otherwise FindCOM opens so the user can pick signs.
                If FindCom_OK(Find_Com_ID_data) = True Then
                    strCom1 = Find_Com_ID_data
                    Bi = InStr(strCom1, "-") + 1
                    StrPort_Str = InStr(strCom1, "(")
                    Com_Nuber = Mid(strCom1, Bi, StrPort_Str - Bi)
                    Module1.Com_Nuber = Com_Nuber
                    Timers_Send(Com_Nuber)
                Else
                    LED_Com_Str_Type = "jiaoshi"
                    ComTool1.Image = SysI.Images(10)
                    ComTool1.Text = "Auto Com"
                    If InStr(LanguageFile, "Espanol") <> 0 Then
                        Type1.Text = " Tipo:" & LED_Type
                    Else
                        Type1.Text = " Type:" & LED_Type
                    End If

                    Support.ShowForm(FindCOM, 0, Me)
                    SendData_DF_Turn = True '发送自定义文本
                    SendData_DF_Ci = 0
                    Me.Enabled = False

                    ' Multi-select lets FindCOM's button send the time to several signs in turn
                    ' through Link_End.
                    FindCOM.ListBox1.SelectionMode = SelectionMode.MultiExtended
                    FindCOM.ListBox1.SelectedIndex = 0

                    FindCOM.Button1.Text = GetINI("Setup", "Setup24", "", LanguageFile)

                End If
            End If

        End If
        ' Reached with an empty Com_Nuber only when no sign answered, so the buttons and window
        ' are restored here.
        If Com_Nuber = "" Then

            ComTool1.Image = SysI.Images(10)
            ComTool1.Text = "Auto Com"
            ZktextTool.Text = GetINI("COMtext", "COM_Text9", "", LanguageFile)
            JiaoShiLED2.Enabled = True
            JiaoshiLED.Enabled = True
            Me.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Opens the editor that matches the double-clicked window's type digit; LED_No is set first so
    ''' the editor knows which window it is editing.
    ''' </summary>
    Private Sub PictureBox1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.DoubleClick, PictureBox9.DoubleClick, PictureBox10.DoubleClick, PictureBox7.DoubleClick, PictureBox8.DoubleClick, PictureBox5.DoubleClick, PictureBox6.DoubleClick, PictureBox3.DoubleClick, PictureBox4.DoubleClick, PictureBox2.DoubleClick
        Dim ID As Short
        Select Case CType(sender, System.Windows.Forms.PictureBox).Name
            Case Me.PictureBox1.Name
                ID = 1
            Case Me.PictureBox2.Name
                ID = 2
            Case Me.PictureBox3.Name
                ID = 3
            Case Me.PictureBox4.Name
                ID = 4
            Case Me.PictureBox5.Name
                ID = 5
            Case Me.PictureBox6.Name
                ID = 6
            Case Me.PictureBox7.Name
                ID = 7
            Case Me.PictureBox8.Name
                ID = 8
            Case Me.PictureBox9.Name
                ID = 9
            Case Me.PictureBox10.Name
                ID = 10
        End Select

        ' InStr returns 0 when the page has no record for this window, and then the text editor
        ' opens by default.
        Dim L_ID As Short = InStr(RTF1.Text, "[ID" & Str_3(ID + LED_Page * 10) & "]")
        LED_No = ID
        If L_ID <> 0 Then

            Dim Win_Type As Short = Val(Mid(RTF1.Text, L_ID + 7, 1))
            ' Digits 1 to 8 choose an editor; 0 or any other digit opens nothing.
            If Win_Type <> 0 Then
                Select Case Win_Type
                    Case 1
                        RTF_Picture()
                    Case 2
                        TXT_Picture()
                    Case 3
                        Pi_Picture()
                    Case 4
                        Gif_Picture()
                    Case 5
                        Time_Picture()
                    Case 6
                        DTime_Picture()
                    Case 7
                        TeHu_Picture()
                    Case 8
                        TXTGif_Picture()

                End Select
            End If
        Else
            TXT_Picture()

        End If
    End Sub

    Private Sub LED_Sys1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LED_Sys1.Click
        ' Disabling the main form keeps it inert while the dialog is open.
        Support.ShowForm(LoginForm1, 0, Me)
        LoginForm1.Show()
        Me.Enabled = False

    End Sub

    Private Sub BDTTool1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BDTTool1.Click
        Support.ShowForm(BDT, 0, Me)
        Me.Enabled = False
    End Sub

    Private Sub OFF_ON1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OFF_ON1.Click, KJDH1.Click
        Support.ShowForm(OFF_ON, 0, Me)
        Me.Enabled = False
    End Sub

    Private Sub Sys_LED1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sys_LED1.Click
        Support.ShowForm(SysForm, 0, Me)
        SysForm.Show()
        Me.Enabled = False
    End Sub
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click, MeS1.Click, Top1.Click, Panel1.Click, PictureBox1.Click, PictureBox9.Click, PictureBox10.Click, PictureBox7.Click, PictureBox8.Click, PictureBox5.Click, PictureBox6.Click, PictureBox3.Click, PictureBox4.Click, PictureBox2.Click, Panel2.Click, Tool6.Click, Tool5.Click, Tool4.Click, Tool3.Click, Tool2.Click, Tool1.Click

        ' A click elsewhere moves focus off the led_pag and led_id lists to PictureBox1.
        If led_pag.Focused = True Or led_id.Focused = True Then PictureBox1.Focus()
    End Sub
    ''' <summary>
    ''' Fills the module arrays so that index n is window n; index 0 is not filled. Load calls this
    ''' before the page is built.
    ''' </summary>
    Public Sub Window_Show()
        Dim pics() As PictureBox = {PictureBox1, PictureBox2, PictureBox3, PictureBox4, PictureBox5, PictureBox6, PictureBox7, PictureBox8, PictureBox9, PictureBox10}
        Dim trs() As ToolStripButton = {TR1, TR2, TR3, TR4, TR5, TR6, TR7, TR8, TR9, TR10}
        Dim tas() As ToolStripButton = {TA1, TA2, TA3, TA4, TA5, TA6, TA7, TA8, TA9, TA10}
        Dim tss() As ToolStripButton = {TS1, TS2, TS3, TS4, TS5, TS6, TS7, TS8, TS9, TS10}
        Dim tts() As ToolStripButton = {TT1, TT2, TT3, TT4, TT5, TT6, TT7, TT8, TT9, TT10}
        Dim tfs() As ToolStripButton = {TF1, TF2, TF3, TF4, TF5, TF6, TF7, TF8, TF9, TF10}
        Dim tzs() As ToolStripButton = {TZ1, TZ2, TZ3, TZ4, TZ5, TZ6, TZ7, TZ8, TZ9, TZ10}
        For n As Integer = 1 To 10
            YULAN_Pic(n) = pics(n - 1)
            TR_TR(n) = trs(n - 1) : TA_TA(n) = tas(n - 1) : TS_TS(n) = tss(n - 1)
            TT_TT(n) = tts(n - 1) : TF_TF(n) = tfs(n - 1) : TZ_TZ(n) = tzs(n - 1)
        Next
    End Sub

    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim SystemIniFili As String = My.Application.Info.DirectoryPath + "\System.ini"
        Dim lang As String = GetINI("System", "Language", "", SystemIniFili)
        ' With no Language entry the language file defaults to English.ini.
        LanguageFile = My.Application.Info.DirectoryPath + "\Language\" + IIf(lang = "", "English.ini", lang)
        LED_Type = GetINI("System", "LED_Type", "", SystemIniFili)
        ' Without a stored type, the first character after ":" in Type1's text is used.
        If LED_Type = "" Then LED_Type = Trim(Mid(Type1.Text, InStr(Type1.Text, ":") + 1, 1))
        ' The stored size steps map to pixels: LED_X of 3 gives 32 + 48 = 80, and LED_Y of 1 gives
        ' 8 × 2 = 16.
        LED_X = 32 + 16 * Val(GetINI("System", "LED_X", "", SystemIniFili))
        LED_Y = 8 * (Val(GetINI("System", "LED_Y", "", SystemIniFili)) + 1)
        If LED_Type = "A" Then A12_Ture_Flase(False)
        SysText_ini()
        Window_Show()
        Font_Str = (From f In System.Drawing.FontFamily.Families Select f.Name).ToArray()
        Font_CoBx.DropDownStyle = ComboBoxStyle.DropDownList
        Font_CoBx.Items.AddRange(Font_Str)
        If IO.File.Exists(DataFile) Then RTF1.Text = IO.File.ReadAllText(DataFile)
        ' On_ini is set only after setup, so led_pag_SelectedIndexChanged does nothing during the
        ' earlier steps.
        On_ini = True
        LED_ini_Ture = True
        ' Page switching is enabled only for type "F".
        led_pag.Enabled = (LED_Type = "F") : TPage1.Enabled = led_pag.Enabled : TPage2.Enabled = led_pag.Enabled
        Dim pag As Integer = Val(GetINI("System", "LED_Pag", "", SystemIniFili))
        ' If the list already shows the saved page, setting the index would not raise the change
        ' event, so the page is built directly; otherwise the event handler builds it.
        If led_pag.SelectedIndex = pag Then
            LED_Page = pag
            La_Text()
            Program_ini()
        Else
            led_pag.SelectedIndex = pag
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds all ten previews and their icons for LED_Page from each window's record in
    ''' DataRTF_Data, then disposes Ima1 and Gr1.
    ''' </summary>
    Public Sub Program_ini()
        Dim RTF_Tles, TTS As String
        Dim TAT As Integer
        Dim T, W, H, I, Xc, Time_Act, Time_Delay, Time_Ketm, Time_Ji, Time_type, Ta1 As Short
        Dim YHR, YHL, YHT As Boolean
        Dim Pa, Pd As Integer
        Dim Timv, Gvf, Bmr As String
        Dim pic As Bitmap
        Dim yu, QY As Short
        Dim ZKLed, Text_jiazai() As Short
        Dim BH As Integer

        Text_Judge1 = False: YHR = False: YHL = False: YHT = False
        T = 0
        For t1 = 1 To 10

            Gif_bo(t1 - 1) = False
            ' After Data_RTF_Load(t1), DataRTF_Data is read as a fixed-position record: 1 type,
            ' 2–3 effect, 4–5 delay, 6–7 speed, 8 timing flag, 9 caption size.
            Data_RTF_Load(t1)
            Pa = Val(Mid(DataRTF_Data, 1, 1))
            If Pa <> 0 And Pa < 10 Then
                Time_type = Val(Mid(DataRTF_Data, 1, 1)) ' 窗口类型
                Time_Act = Val(Mid(DataRTF_Data, 2, 2)) ' 入出效果
                Time_Delay = Val(Mid(DataRTF_Data, 4, 2)) 'i停留时间
                Time_Ketm = Val(Mid(DataRTF_Data, 6, 2)) '停留速度
                Time_Ji = Val(Mid(DataRTF_Data, 8, 1)) '1 记时  0 停止
                Ta1 = Val(Mid(DataRTF_Data, 9, 1)) '字幕部分大小
                FaIcom(t1 - 1) = Ta1
                If Ta1 = 0 Then FaIcom(t1 - 1) = 0
                If Time_type = 0 Then GoTo aaa
                ' Out-of-range values are clamped before True_Win: a delay of 12 becomes 7, and a
                ' speed of 9 becomes 6.
                If Time_Delay > 6 Then Time_Delay = 7
                If Time_Ketm > 5 Then Time_Ketm = 6
                True_Win(t1, Time_type, Time_Act, Time_Delay, Time_Ketm, Time_Ji, Ta1)
                Stoptimer(t1 + LED_Page * 10)
                If Time_type = 1 Then
                    ' The vertical offset is stored 8 higher than used, so "10" gives yu = 2.
                    yu = Val(Mid(DataRTF_Data, 19, 2)) - 8
                    LED_DaoLi = False
                    If Val(Mid(DataRTF_Data, 16, 1)) = 1 Then LED_DaoLi = True
                    Call Pic_Text(t1, Data_RTF_Find(DataRTF_Data, "[RTF]"), yu)
                End If
                If Time_type = 2 Then
                    LED_DaoLi = False
                    pic = New Bitmap(352, 16)
                    yu = Val(Mid(DataRTF_Data, 15, 2)) - 8
                    QY = -3
                    ' Character 20 chooses plain text, drawn at (-3, yu) with the stored size plus
                    ' 6 (so "10" gives 16), or rotated text, where character 11 takes priority
                    ' over 12 for BH.
                    If Val(Mid(DataRTF_Data, 20, 1)) = 0 Then
                        pic = Pil_TXT_BMP(Data_RTF_Find(DataRTF_Data, "[TEXT]"), New Font(Data_RTF_Find(DataRTF_Data, "[TFONT]"), Val(Mid(DataRTF_Data, 17, 2)) + 6), Color_Data_TXT(Val(Mid(DataRTF_Data, 19, 1))), New Point(QY, yu), 0)
                    Else
                        BH = 0
                        If Val(Mid(DataRTF_Data, 11, 1)) = 1 Then
                            BH = 1
                        ElseIf Val(Mid(DataRTF_Data, 12, 1)) = 1 Then
                            BH = 2
                        End If
                        pic = TXT_ZK_BMP(Data_RTF_Find(DataRTF_Data, "[TEXT]"), Color_Data_TXT(Val(Mid(DataRTF_Data, 19, 1))), BH) '旋转文字

                    End If
                    Call Pic_ID(t1, pic)

                End If
                If Time_type = 3 Then
                    TTS = ""
                    LED_DaoLi = False
                    TAT = Val(Mid(DataRTF_Data, 10, 2)) - 1
                    Timv = ""
                    ' Takes the first [PIn] path that Dir finds; setting I1 past TAT ends the
                    ' loop. If none is found, Timv keeps the last path checked.
                    For I1 = 0 To TAT
                        Timv = Data_RTF_Find(DataRTF_Data, "[PI" & I1 & "]")
                        If Dir(Timv) <> "" Then
                            I1 = TAT + 1
                        End If
                    Next
                    ' Pic_Ture confirms the file loads as an image before Image.FromFile is used
                    ' for the preview.
                    If Pic_Ture(Timv, t1) = True Then Call Pic_ID(t1, Image.FromFile(Timv))
                End If
                '[GIF00]
                If Time_type = 4 Then
                    TTS = ""
                    LED_DaoLi = False
                    TTS = Data_RTF_Find(DataRTF_Data, "[GIF00]")
                    ' Gif_bo marks the window as animated, and the tooltip shows the speed when it
                    ' is non-zero.
                    Gif_bo(t1 - 1) = True
                    If Time_Ketm <> 0 Then
                        RTF_Tles = GetINI("Botext", "TIPSTEXT2", "", LanguageFile) & CStr(Time_Ketm) & GetINI("Botext", "TIPSTEXT3", "", LanguageFile)
                    Else
                        RTF_Tles = GetINI("Botext", "TIPSTEXT4", "", LanguageFile)
                    End If
                    False_ATDW(t1, True, RTF_Tles)
                    If Pic_Ture(TTS, t1) = True Then Call Pic_ID(t1, Image.FromFile(TTS))
                End If
                If Time_type = 5 Then
                    LED_DaoLi = False
                    Call Pic_ID(t1, TimerForm.Timer_Pil)
                    False_ATDW(t1, False, "")
                End If
                If Time_type = 6 Then
                    LED_DaoLi = False
                    If Val(Mid(DataRTF_Data, 46, 1)) = 0 Then
                        Call Pic_ID(t1, DtimerForm.DTimer_Pil)
                    Else
                        Call Pic_ID(t1, DtimerForm.DTimer_Pil_DS)
                    End If

                    False_ATDW(t1, False, "")
                End If
                If Time_type = 7 Then
                    LED_DaoLi = False
                    Call Pic_ID(t1, TeHuForm.TeHu__Pil)
                    False_ATDW(t1, False, "")
                End If
                If Time_type = 8 Then
                    LED_DaoLi = False
                    pic = New Bitmap(352, 16)
                    Pd = InStrRev(RTF1.Text, "[ID" & Str_3(Xc) & "]")

                    yu = Val(Mid(DataRTF_Data, 15, 2)) - 8
                    QY = -3

                    ' Text-over-GIF records hold the fields at shifted places: text [GTEXT], font
                    ' [GTFONT], size 19–20 plus 6, colour 21.
                    pic = Pil_TXT_BMP(Data_RTF_Find(DataRTF_Data, "[GTEXT]"), New Font(Data_RTF_Find(DataRTF_Data, "[GTFONT]"), Val(Mid(DataRTF_Data, 19, 2)) + 6), Color_Data_TXT(Val(Mid(DataRTF_Data, 21, 1))), New Point(QY, yu), 0)
                    Gif_bo(t1 - 1) = True
                    If Time_Ketm <> 0 Then
                        RTF_Tles = GetINI("Botext", "TIPSTEXT2", "", LanguageFile) & CStr(Time_Ketm) & GetINI("Botext", "TIPSTEXT3", "", LanguageFile)
                    Else
                        RTF_Tles = GetINI("Botext", "TIPSTEXT4", "", LanguageFile)
                    End If
                    TXTgifForm.Timer1.Enabled = False
                    False_ATDW(t1, True, RTF_Tles)
                    Call Pic_ID(t1, pic)

                End If
Next_ID:

            Else
' Windows without a valid type get default icons, a zero caption size and an empty preview.
aaa:

                TR_Picture(t1, "")
                TA_Picture(t1, "1Acton")
                TS_Picture(t1, "3")
                TT_Picture(t1, "3s")
                TF_Picture(t1, "1Frame")


                FaIcom(t1 - 1) = 0
                TZ_Picture(t1, "0")
                TTS = LED_Type

                ' LED_Type is switched from "A" to "B" for this single Pic_ID call and put back
                ' straight after.
                If TTS = "A" Then LED_Type = "B"
                Call Pic_ID(t1, Nothing)
                If TTS = "A" Then LED_Type = "A"

                Flase_Win(t1)

            End If

        Next


        TTS = Mid$(RTF1.Text, Pa + 7, 2)
        ' Ima1 and Gr1 are released once all ten windows are drawn.
        Ima1.Dispose()

        Gr1.Dispose()
        ReduceMemory()
    End Sub
    Private Sub led_pag_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles led_pag.SelectedIndexChanged
        Dim SystemIniFili As String = My.Application.Info.DirectoryPath + "\System.ini" '前面可以用相对路径加入指定路径

        ' Saves the page to System.ini, clears all ten previews and rebuilds them through La_Text
        ' and Program_ini.
        If On_ini = True Then
            LED_Page = led_pag.SelectedIndex
            WriteINI("System", "LED_Pag", CStr(led_pag.SelectedIndex), SystemIniFili)
            Me.PictureBox1.Image = Nothing
            Me.PictureBox2.Image = Nothing
            Me.PictureBox3.Image = Nothing
            Me.PictureBox4.Image = Nothing
            Me.PictureBox5.Image = Nothing
            Me.PictureBox6.Image = Nothing
            Me.PictureBox7.Image = Nothing
            Me.PictureBox8.Image = Nothing
            Me.PictureBox9.Image = Nothing
            Me.PictureBox10.Image = Nothing
            Call La_Text()

            Call Program_ini()
        End If
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TPage2.Click
        ' Pages wrap around the range 0 to 9 in both directions.
        If led_pag.SelectedIndex < 9 Then
            led_pag.SelectedIndex = led_pag.SelectedIndex + 1
        Else
            led_pag.SelectedIndex = 0
        End If

    End Sub
    Private Sub ToolStripButton73_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TPage1.Click
        If led_pag.SelectedIndex > 0 Then
            led_pag.SelectedIndex = led_pag.SelectedIndex - 1
        Else
            led_pag.SelectedIndex = 9
        End If

    End Sub

    ''' <summary>
    ''' Loads the file and disposes it at once only to test that it is a readable image; any
    ''' exception gives False.
    ''' </summary>
    Public Function Pic_Ture(ByVal path As String, ByVal no As Integer) As Boolean
        Try
            Image.FromFile(path).Dispose()
            Return True
        Catch
            Return False
        End Try
    End Function

    Private Sub fsong()
        LEDSysForm.fsong(SerialPort1, Hexsj)
    End Sub

    ''' <summary>
    ''' The probe's reply (LED_Find_Com), 8 bytes: CC, type letter, 00, width (2 bytes), height, colour
    ''' (low nibble 0 = single), version. It becomes a FindCOM item such as "F16320S-COM3(V1.0)".
    ''' </summary>
    Private Sub ComSP1_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles ComSP1.DataReceived
        ' All bytes available are read and added as hex text; when 8 bytes (16 characters) have
        ' gathered, the parse is run on the UI thread through BeginInvoke, since controls cannot
        ' be touched from the port's thread.
        Dim b(ComSP1.BytesToRead - 1) As Byte
        ComSP1.Read(b, 0, b.Length)
        strDataS = strDataS & BitConverter.ToString(b).Replace("-", "")
        If strDataS.Length = 16 Then Me.BeginInvoke(New EventHandler(AddressOf ComSP1_Found), Me, EventArgs.Empty)
    End Sub

    Private Sub ComSP1_Found(ByVal sender As Object, ByVal e As System.EventArgs)
        If Mid(strDataS, 1, 2) <> "CC" Then Exit Sub
        ' For "CC4600014010 0010" without the space: 46 gives "F", 10 at 11–12 gives "16", 0140
        ' gives 320, the 0 at 14 gives "S", and 1 and 0 give "V1.0".
        FindCOM.ListBox1.Items.Add(Chr(HexToDec(Mid(strDataS, 3, 2))) & Format(HexToDec(Mid(strDataS, 11, 2)), "00") & HexToDec(Mid(strDataS, 7, 4)) _
            & IIf(Mid(strDataS, 14, 1) = "0", "S", "D") & "-" & ComSP1.PortName & "(V" & Mid(strDataS, 15, 1) & "." & Mid(strDataS, 16, 1) & ")")
        LED_COM_Ture_Ci += 1
    End Sub

    ''' <summary>The sign's answer to a frame on SerialPort1: CC taken, EE refused.</summary>
    Private Sub SerialPort1_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived
        Dim b(SerialPort1.BytesToRead - 1) As Byte
        SerialPort1.Read(b, 0, b.Length)
        ' BitConverter.ToString gives "CC" for one byte; a read holding more bytes contains dashes
        ' and is ignored by SerialPort1_Reply.
        strData = BitConverter.ToString(b)
        Me.BeginInvoke(New EventHandler(AddressOf SerialPort1_Reply), Me, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' A program send (Data_Send) goes on after each CC with the next 256-byte block of the row
    ''' Usa_Cii, or CD for an empty row, until every row is sent; a clock frame ends at its answer.
    ''' </summary>
    Private Sub SerialPort1_Reply(ByVal sender As Object, ByVal e As System.EventArgs)
        If strData <> "CC" And strData <> "EE" Then Exit Sub
        If strData = "CC" And LED_Com_Str_Type <> "jiaoshi" Then
            Timer4.Enabled = False
            Gund += 1
            Jindu1.Value = Gund
            If SendData_DF_Turn = True Then FindCOM.Jindu1.Value = Gund
            ' Usa_JS counts blocks within row Usa_Cii; when it reaches Usa_Ci(Usa_Cii), the row
            ' advances and the count restarts.
            Usa_JS += 1
            If Usa_JS >= Usa_Ci(Usa_Cii) Then Usa_Cii += 1 : Usa_JS = 0
            ' Rows run up to LED_B_C_F_long for type "F" and up to 10 otherwise; past that,
            ' progress is filled and Link_End(True) follows.
            If Usa_Cii < IIf(LED_Type = "F", LED_B_C_F_long, 10) Then
                If Hexdata(Usa_Cii) = "" Then
                    Hexsj = "7ECD000000CD7E"
                Else
                    ' Each block is 512 hex characters (256 bytes), so Usa_JS = 2 takes characters
                    ' 1025 to 1536 of the row.
                    Dim DFG As String = "DD0000" & Usa_Zy(Mid(Hexdata(Usa_Cii), Usa_JS * 512 + 1, 512))
                    Hexsj = "7E" & DFG & JYda(DFG) & "7E"
                End If
                fsong()
                Timer4.Enabled = True
                Exit Sub
            End If
            Jindu1.Value = Jindu1.Maximum
            If SendData_DF_Turn = True Then FindCOM.Jindu1.Value = Jindu1.Maximum
        End If
        ' EE, a clock answer, or the last program block ends the exchange, and only CC counts as
        ' success.
        Link_End(strData = "CC")
    End Sub

    ''' <summary>No answer within Timer4's 3 seconds: a program frame is sent again while Eixt lasts.</summary>
    Private Sub Timer4_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        ' Each tick resends the same Hexsj and uses up one Eixt; clock frames and an exhausted
        ' Eixt end as a failure.
        If LED_Com_Str_Type <> "jiaoshi" And Eixt > 0 Then
            Eixt -= 1
            fsong()
        Else
            Link_End(False)
        End If
    End Sub

    ''' <summary>Ends a clock or program send: closes the port, reports and enables the window again.</summary>
    Private Sub Link_End(ByVal ok As Boolean)
        ' Success reads as the settings forms report a CC; failure as the USB HID send reports it.
        Dim status As String = IIf(ok, GetINI("B&T", "B&TTRLABEL12", "", LanguageFile), GetINI("COMtext", "COM_Text2", "", LanguageFile))
        ' Stopping Timer4 first keeps a late tick from resending after the port is closed.
        Timer4.Enabled = False
        If SerialPort1.IsOpen Then SerialPort1.Close()
        If SendData_DF_Turn = True Then
            FindCOM.ZktextTool.Text = status
        Else
            ZktextTool.Text = status
        End If
        Jindu1.Visible = False
        ' FindCOM's button goes on with the next sign it listed.
        SendData_DF_Ci += 1
        ' SendData_END_Turn is read in order until an empty entry, and each entry starts the next
        ' sign's clock or program send through FindCOM.
        If SendData_DF_Turn = True And SendData_END_Turn(SendData_DF_Ci) <> "" Then
            If LED_Com_Str_Type = "jiaoshi" Then FindCOM.JiaoShiData_DF(SendData_END_Turn(SendData_DF_Ci)) Else FindCOM.SendData_DF(SendData_END_Turn(SendData_DF_Ci))
            Exit Sub
        End If
        ' Only after the last sign are the counter reset and the send and clock buttons enabled;
        ' the main form stays disabled while FindCOM is in charge.
        SendData_DF_Ci = 0
        SendLEDTool.Enabled = True
        SendledTool2.Enabled = True
        JiaoShiLED2.Enabled = True
        JiaoshiLED.Enabled = True
        If SendData_DF_Turn = False Then Me.Enabled = True
    End Sub

    ''' <summary>
    ''' Find LED lists the signs on FindCOM, whose button sends the program to the chosen ones;
    ''' USB-COM shows them to pick one as the port (Com_Text_XS).
    ''' </summary>
    Private Sub FindLEDTool_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindLEDTool.Click, USBCOMToolStripMenuItem.Click
        ' Com_Text_XS is true only when the USB-COM menu item was clicked.
        Com_Text_XS = sender Is USBCOMToolStripMenuItem
        ZktextTool.Text = GetINI("COMtext", "COM_Text6", "", LanguageFile)
        Me.Enabled = False
        LED_Find_Com()
        LED_Com_Str_Type = ""
        ' With no sign answering, the search ends here and the window is given back.
        If LED_COM_Ture_Ci = 0 Then
            ZktextTool.Text = GetINI("COMtext", "COM_Text9", "", LanguageFile)
            Com_Text_XS = False
            Me.Enabled = True
            Exit Sub
        End If
        SendData_DF_Ci = 0
        Support.ShowForm(FindCOM, 0, Me)
        ' SendData_DF_Turn sends later status text to FindCOM and lets Link_End move through its
        ' list.
        SendData_DF_Turn = True
        FindCOM.ListBox1.SelectedIndex = 0
    End Sub
End Class
