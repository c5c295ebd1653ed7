' Translates the main window's menus, labels and tooltips from a language INI file, and turns the
' digit codes stored in RTF1's text into calls on the form's TR_, TA_, TS_, TT_ and TF_Picture
' methods. SysText_ini picks one font sized from FileTool's current font. It reads each caption
' through GetINI, gives the same font object to those items, and then rebuilds the led_pag page
' list. GetINI and WriteINI create a new Class1 on every call and pass straight through to its
' INIRead and INIWrite. IP1_Imt places a bitmap on a black 351x16 strip and shows the strip in one
' YULAN_Pic slot.
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports System
Imports System.IO
Imports System.Security.Cryptography
Imports System.ComponentModel.Design
Imports System.Reflection
Imports System.Management
Imports System.Drawing
Imports System.Drawing.Text
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports System.Drawing.Imaging.ImageAttributes
Partial Module Module1
    ''' <summary>
    ''' Sets the return value to 0 and never changes it, so callers always get 0; the real work is
    ''' done on MainForm and the shared FontNew.
    ''' </summary>
    Function SysText_ini() As Short
        SysText_ini = 0
        Dim D, Download_No As Short
        ' CShort rounds the current size to a whole number, e.g. 8.25 becomes 8 and 9.5 becomes 10
        ' (banker's rounding). FileTool later receives FontNew, so a second call reads back that
        ' whole size and the font size stays the same across repeated calls.
        D = CShort(MainForm.FileTool.Font.Size)
        ' InStr returns a position or 0, and Or on those integers is nonzero when either spelling
        ' occurs anywhere in the path. The match is case-sensitive, so a path containing only
        ' "KOREAN" takes the Arial branch.
        If InStr(LanguageFile, "Korean") Or InStr(LanguageFile, "korean") Then
            FontNew = New System.Drawing.Font("宋体", D)              '@@@@@@@@@@@韩文
        Else
            FontNew = New System.Drawing.Font("Arial", D)       '@@@@@@其他语言
        End If

        ' The File menu caption is read before any control changes and is assigned to FileTool
        ' further down.
        Dim TP1 As String = GetINI("MENU", "FILE", "", LanguageFile)

        MainForm.Top1.Font = FontNew
        MainForm.MeS1.Font = FontNew
        MainForm.KJDH1.Font = FontNew
        ' Only KJDH1 among these three controls gets a caption here; Top1 and MeS1 get just the
        ' font.
        MainForm.KJDH1.Text = GetINI("Setup", "Setup17", "", LanguageFile)

        MainForm.FileTool.Font = FontNew
        MainForm.FileTool.Text = TP1
        MainForm.NewFile1.Text = GetINI("MENU", "NEWFILE", "", LanguageFile)
        MainForm.OpenFile1.Text = GetINI("MENU", "OPENFILE", "", LanguageFile)
        MainForm.SaveFile1.Text = GetINI("MENU", "SAVEFILE", "", LanguageFile)
        MainForm.asSaveFile1.Text = GetINI("MENU", "SAVEAS", "", LanguageFile)
        ' The "(&E)" suffix turns E into the keyboard mnemonic for this menu entry; Exit2 below
        ' reads the same key without the suffix.
        MainForm.Exte1.Text = GetINI("MENU", "EXIT", "", LanguageFile) + "(&E)"
        '=====
        MainForm.SetTool.Text = GetINI("MENU", "SETING", "", LanguageFile)  '@@@@@@@@@@
        ' Captions come from several INI sections (MENU, Setup, B&T, CTTEXT, Botext). Each lookup
        ' names its own section and key, so a missing key affects only its own item.
        MainForm.OFF_ON1.Text = GetINI("Setup", "Setup8", "", LanguageFile)
        MainForm.Sys_LED1.Text = GetINI("MENU", "SYSLED", "", LanguageFile) '系统20*20
        MainForm.LED_Sys1.Text = GetINI("MENU", "LEDSYS", "", LanguageFile) 'LED同步
        '=====
        MainForm.ToolT.Text = GetINI("MENU", "TOOL", "", LanguageFile)  '@@
        MainForm.BDTTool1.Text = GetINI("B&T", "B&TTRLABEL0", "", LanguageFile) '@@
        MainForm.JiaoshiLED.Text = GetINI("MENU", "JIAOSHILED", "", LanguageFile) '校时LED时间
        MainForm.SendledTool2.Text = GetINI("MENU", "SENDLED", "", LanguageFile) '设置LED
        '设置语言
        MainForm.LanguageT.Text = GetINI("MENU", "LANGUAGE", "", LanguageFile)
        ' LanguageT gets its font here and again in the later font block. LTOOLS0 gets its font
        ' only here.
        MainForm.LanguageT.Font = FontNew
        MainForm.LTOOLS0.Text = GetINI("MENU", "AUTOLANGUAGE", "", LanguageFile)
        MainForm.LTOOLS0.Font = FontNew
        MainForm.HelpTool.Text = GetINI("MENU", "HELP", "", LanguageFile)
        MainForm.AboutTool.Text = GetINI("MENU", "ABOUT", "", LanguageFile)

        MainForm.FindLEDTool.Text = GetINI("MENU", "FINDLEDTOOL", "", LanguageFile)
        ' For ToolType1 and the page buttons the translated text goes into ToolTipText rather than
        ' Text, so it appears on hover.
        MainForm.ToolType1.ToolTipText = GetINI("Setup", "Setup3", "", LanguageFile) 'LED型号
        MainForm.A12Tool.Text = GetINI("Setup", "Setup31", "", LanguageFile)
        MainForm.B16Tool.Text = GetINI("Setup", "Setup4", "", LanguageFile)
        MainForm.C16Tool.Text = GetINI("Setup", "Setup5", "", LanguageFile)
        MainForm.F16Tool.Text = GetINI("Setup", "Setup6", "", LanguageFile)
        MainForm.ToolType.Text = GetINI("Setup", "Setup2", "", LanguageFile) '选择LED型号
        MainForm.USBCOMToolStripMenuItem.Text = GetINI("Setup", "Setup7", "", LanguageFile) '设置串口<&R>

        MainForm.TPage1.ToolTipText = GetINI("MENU", "PAGE1", "", LanguageFile)
        MainForm.TPage2.ToolTipText = GetINI("MENU", "PAGE2", "", LanguageFile)
        MainForm.JiaoShiLED2.Text = GetINI("MENU", "LEDTIMER", "", LanguageFile) 'LED时间
        MainForm.SendLEDTool.Text = GetINI("MENU", "SENGLEDTOOL", "", LanguageFile) '发送LED
        MainForm.Exit2.Text = GetINI("MENU", "EXIT", "", LanguageFile)
        MainForm.Label10.Text = GetINI("MENU", "LABEL1", "", LanguageFile)
        MainForm.Label11.Text = GetINI("MENU", "LABEL2", "", LanguageFile)
        MainForm.Label13.Text = GetINI("MENU", "LABEL3", "", LanguageFile)
        MainForm.Label14.Text = GetINI("MENU", "LABEL4", "", LanguageFile)
        MainForm.Label15.Text = GetINI("MENU", "LABEL5", "", LanguageFile)
        MainForm.Label16.Text = GetINI("MENU", "LABEL6", "", LanguageFile)
        MainForm.Label17.Text = GetINI("MENU", "LABEL7", "", LanguageFile)
        MainForm.ZktextTool.Text = GetINI("MENU", "STATUS", "", LanguageFile)
        MainForm.RtfTool.Text = GetINI("CTTEXT", "CTRTEXT1", "", LanguageFile)
        MainForm.TxTTool.Text = GetINI("CTTEXT", "CTRTEXT2", "", LanguageFile)
        MainForm.PiTool.Text = GetINI("CTTEXT", "CTRTEXT3", "", LanguageFile) '  "图片"
        MainForm.GIFTool.Text = GetINI("CTTEXT", "CTRTEXT4", "", LanguageFile)  '"GIF"
        MainForm.TimeTool.Text = GetINI("CTTEXT", "CTRTEXT5", "", LanguageFile) '"时间"
        MainForm.DTTool.Text = GetINI("CTTEXT", "CTRTEXT6", "", LanguageFile)  '"时间"
        MainForm.THTool.Text = GetINI("CTTEXT", "CTRTEXT7", "", LanguageFile) '温度

        MainForm.S1Tool.Text = GetINI("CTTEXT", "CTSTEXT1", "", LanguageFile)
        MainForm.S2Tool.Text = GetINI("CTTEXT", "CTSTEXT2", "", LanguageFile)
        MainForm.S3Tool.Text = GetINI("CTTEXT", "CTSTEXT3", "", LanguageFile)
        MainForm.S4Tool.Text = GetINI("CTTEXT", "CTSTEXT4", "", LanguageFile)
        MainForm.S5Tool.Text = GetINI("CTTEXT", "CTSTEXT5", "", LanguageFile)
        MainForm.S6Tool.Text = GetINI("CTTEXT", "CTSTEXT6", "", LanguageFile)
        MainForm.F1Tool.Text = GetINI("CTTEXT", "CTFTEXT1", "", LanguageFile)
        MainForm.F2Tool.Text = GetINI("CTTEXT", "CTFTEXT2", "", LanguageFile)
        MainForm.F3Tool.Text = GetINI("CTTEXT", "CTFTEXT3", "", LanguageFile)
        MainForm.F4Tool.Text = GetINI("CTTEXT", "CTFTEXT4", "", LanguageFile)
        MainForm.F5Tool.Text = GetINI("CTTEXT", "CTFTEXT5", "", LanguageFile)
        MainForm.F6Tool.Text = GetINI("CTTEXT", "CTFTEXT6", "", LanguageFile)
        MainForm.F7Tool.Text = GetINI("CTTEXT", "CTFTEXT7", "", LanguageFile)
        '------显示方式
        MainForm.ATO255.Text = GetINI("Botext", "Acton1", "", LanguageFile)
        MainForm.ATO2.Text = GetINI("Botext", "Acton2", "", LanguageFile)
        MainForm.ATO3.Text = GetINI("Botext", "Acton3", "", LanguageFile)
        MainForm.ATO4.Text = GetINI("Botext", "Acton4", "", LanguageFile)
        MainForm.ATO5.Text = GetINI("Botext", "Acton5", "", LanguageFile)
        MainForm.ATO6.Text = GetINI("Botext", "Acton6", "", LanguageFile)
        MainForm.ATO7.Text = GetINI("Botext", "Acton7", "", LanguageFile)
        MainForm.ATO8.Text = GetINI("Botext", "Acton8", "", LanguageFile)
        MainForm.ATO9.Text = GetINI("Botext", "Acton9", "", LanguageFile)
        MainForm.ATO19.Text = GetINI("Botext", "Acton19", "", LanguageFile)
        MainForm.ATO21.Text = GetINI("Botext", "Acton21", "", LanguageFile)
        MainForm.ATO22.Text = GetINI("Botext", "Acton22", "", LanguageFile)

        ' This second block gives the same Font instance to every menu item captioned above.
        ' FileTool was already set at the top, so setting it again changes nothing.
        MainForm.FileTool.Font = FontNew
        MainForm.NewFile1.Font = FontNew
        MainForm.OpenFile1.Font = FontNew
        MainForm.SaveFile1.Font = FontNew
        MainForm.asSaveFile1.Font = FontNew
        MainForm.Exte1.Font = FontNew

        MainForm.SetTool.Font = FontNew
        MainForm.OFF_ON1.Font = FontNew
        MainForm.Sys_LED1.Font = FontNew
        MainForm.LED_Sys1.Font = FontNew

        MainForm.ToolT.Font = FontNew
        MainForm.BDTTool1.Font = FontNew
        MainForm.JiaoshiLED.Font = FontNew
        MainForm.SendledTool2.Font = FontNew
        MainForm.LanguageT.Font = FontNew
        MainForm.HelpTool.Font = FontNew
        MainForm.AboutTool.Font = FontNew
        MainForm.FindLEDTool.Font = FontNew
        '===
        MainForm.ToolType1.Font = FontNew
        MainForm.A12Tool.Font = FontNew
        MainForm.B16Tool.Font = FontNew
        MainForm.C16Tool.Font = FontNew
        MainForm.F16Tool.Font = FontNew
        MainForm.ToolType.Font = FontNew
        MainForm.USBCOMToolStripMenuItem.Font = FontNew
        '====
        MainForm.TPage1.Font = FontNew
        MainForm.TPage2.Font = FontNew
        MainForm.JiaoShiLED2.Font = FontNew
        MainForm.SendLEDTool.Font = FontNew
        MainForm.Exit2.Font = FontNew
        MainForm.Label10.Font = FontNew
        MainForm.Label11.Font = FontNew
        MainForm.Label13.Font = FontNew
        MainForm.Label14.Font = FontNew
        MainForm.Label15.Font = FontNew
        MainForm.Label16.Font = FontNew
        MainForm.Label17.Font = FontNew
        MainForm.ZktextTool.Font = FontNew
        MainForm.RtfTool.Font = FontNew
        MainForm.TxTTool.Font = FontNew
        MainForm.PiTool.Font = FontNew
        MainForm.GIFTool.Font = FontNew
        MainForm.TimeTool.Font = FontNew
        MainForm.DTTool.Font = FontNew
        MainForm.THTool.Font = FontNew

        MainForm.S1Tool.Font = FontNew
        MainForm.S2Tool.Font = FontNew
        MainForm.S3Tool.Font = FontNew
        MainForm.S4Tool.Font = FontNew
        MainForm.S5Tool.Font = FontNew
        MainForm.S6Tool.Font = FontNew

        MainForm.F1Tool.Font = FontNew
        MainForm.F2Tool.Font = FontNew
        MainForm.F3Tool.Font = FontNew
        MainForm.F4Tool.Font = FontNew
        MainForm.F5Tool.Font = FontNew
        MainForm.F6Tool.Font = FontNew
        MainForm.F7Tool.Font = FontNew
        '------显示方式
        MainForm.ATO255.Font = FontNew
        MainForm.ATO2.Font = FontNew
        MainForm.ATO3.Font = FontNew
        MainForm.ATO4.Font = FontNew
        MainForm.ATO5.Font = FontNew
        MainForm.ATO6.Font = FontNew
        MainForm.ATO7.Font = FontNew
        MainForm.ATO8.Font = FontNew
        MainForm.ATO9.Font = FontNew
        MainForm.ATO19.Font = FontNew
        MainForm.ATO21.Font = FontNew
        MainForm.ATO22.Font = FontNew

        ' The selected index is saved before Clear, because clearing the items resets
        ' SelectedIndex to -1.
        Dim kS As Short
        kS = MainForm.led_pag.SelectedIndex
        MainForm.led_pag.Items.Clear()
        ' Only the exact case-sensitive text "Espanol" chooses the Spanish title and page labels;
        ' any other language file gets the English ones.
        If InStr(LanguageFile, "Espanol") Then
            MainForm.Type1.Text = " Tipo:" & LED_Type  'type:
            MainForm.Text = "Mini Pantalla LED " & BanBengV 'MiniLED Display
            MainForm.led_pag.Items.Add("1Pág")
            ' Both branches build exactly ten entries: a labelled first page, the numbers 2 to 9
            ' added as Short values rather than strings, and a labelled tenth page. Any saved
            ' index from 0 to 9 therefore stays valid.
            For Download_No = 2 To 9
                MainForm.led_pag.Items.Add(Download_No)
            Next Download_No
            MainForm.led_pag.Items.Add("10Pág")
        Else
            MainForm.Type1.Text = " Type:" & LED_Type  'type:
            MainForm.Text = "MiniLED Display " & BanBengV 'MiniLED Display
            MainForm.led_pag.Items.Add("1Page")
            For Download_No = 2 To 9
                MainForm.led_pag.Items.Add(Download_No)
            Next Download_No
            MainForm.led_pag.Items.Add("10Page")
        End If
        ' Restoring the saved index keeps the user's page choice across a language switch; -1
        ' (nothing selected) is restored as is.
        MainForm.led_pag.SelectedIndex = kS


    End Function
    ''' <summary>
    ''' lpDefault is not passed on. The result is whatever Class1.INIRead returns for the file,
    ''' section and key.
    ''' </summary>
    Function GetINI(ByVal Section As String, ByVal AppName As String, ByVal lpDefault As String, ByVal FileName As String) As String
        Dim ini As New Class1
        Return ini.INIRead(FileName, Section, AppName)
    End Function
    ''' <summary>
    ''' lpDefault here is the value that gets written. The function never assigns a return value, so
    ''' it returns 0 as a Long.
    ''' </summary>
    Function WriteINI(ByVal Section As String, ByVal AppName As String, ByVal lpDefault As String, ByVal FileName As String) As Long
        Dim ini As New Class1
        ini.INIWrite(FileName, Section, AppName, lpDefault)
    End Function

    ''' <summary>
    ''' Reads a run of single-digit settings from RTF1.Text, starting 7 characters past ID_X (Mid$
    ''' is 1-based). For ID_X = 1: position 8 is the content type, 9 and 10 the two-digit action, 11
    ''' speed, 12 stay time, 13 frame. Each field goes to the MainForm method for item LED_No. The
    ''' function never sets its result, so it returns 0.
    ''' </summary>
    Function SysInt(ByVal LED_No As Short, ByVal ID_X As Short) As Short
        Dim Download_No As String
        ID_X = ID_X + 7
        Download_No = Mid$(MainForm.RTF1.Text, ID_X, 1)
        ' Content codes 0 to 5 map to RTF, TXT, Pil, Gif, Time and Dtime. Any other character, or
        ' an empty string past the end of the text, leaves TR_Picture uncalled.
        Select Case Download_No
            Case "0"  '富文本
                MainForm.TR_Picture(LED_No, "RTF")
            Case "1"   '文字
                MainForm.TR_Picture(LED_No, "TXT")
            Case "2" '图片
                MainForm.TR_Picture(LED_No, "Pil")
            Case "3" 'gif
                MainForm.TR_Picture(LED_No, "Gif")
            Case "4" '时间
                MainForm.TR_Picture(LED_No, "Time")
            Case "5" '时间
                MainForm.TR_Picture(LED_No, "Dtime")
            Case Else
        End Select
        ' The action field is two characters wide, so the read after it advances by 2 instead of
        ' 1.
        ID_X = ID_X + 1
        Download_No = Mid$(MainForm.RTF1.Text, ID_X, 2)
        ' Codes "00" to "08" each pick one action name. Anything else, including a single digit
        ' near the end of the text, calls nothing.
        Select Case Download_No
            Case "00"
                MainForm.TA_Picture(LED_No, "AutoTEXT")
            Case "01"
                MainForm.TA_Picture(LED_No, "LeftTEXT")
            Case "02"
                MainForm.TA_Picture(LED_No, "RiTEXT")
            Case "03"
                MainForm.TA_Picture(LED_No, "UpTEXT")
            Case "04"
                MainForm.TA_Picture(LED_No, "DownTEXT")
            Case "05"
                MainForm.TA_Picture(LED_No, "WiupTEXT")
            Case "06"
                MainForm.TA_Picture(LED_No, "WidoTEXT")
            Case "07"
                MainForm.TA_Picture(LED_No, "SnowTEXT")
            Case "08"
                MainForm.TA_Picture(LED_No, "HoldTEXT")
        End Select
        ID_X = ID_X + 2
        Download_No = Mid$(MainForm.RTF1.Text, ID_X, 1)
        ' Speed is stored zero-based: digit "3" becomes Val 3 + 1, passed as "4". A non-digit or
        ' empty string gives Val 0 and so "1".
        MainForm.TS_Picture(LED_No, CStr(Val(Download_No) + 1))
        ID_X = ID_X + 1
        Download_No = Mid$(MainForm.RTF1.Text, ID_X, 1)
        ' The stay-time digit is passed through with "s" appended, e.g. "5" becomes "5s". An empty
        ' read gives just "s".
        MainForm.TT_Picture(LED_No, Download_No & "s")
        ID_X = ID_X + 1
        Download_No = Mid$(MainForm.RTF1.Text, ID_X, 1)
        ' Arithmetic binds tighter than &, so the frame number is incremented before
        ' concatenation: digit "2" gives "Frame3", and an empty or non-digit read gives "Frame1".
        MainForm.TF_Picture(LED_No, "Frame" & Val(Download_No) + 1)

    End Function
    ''' <summary>
    ''' Always returns 0. The new bitmap is handed to the picture slot to display, so only the
    ''' Graphics object is disposed here.
    ''' </summary>
    Function IP1_Imt(ByVal X As Integer, ByVal Icom1 As Bitmap) As Integer
        IP1_Imt = 0
        ' The fixed 351x16 strip is the preview size. Anything in Icom1 beyond 351 pixels wide, or
        ' beyond 13 rows tall once shifted down, is clipped.
        Dim BmpA As New Bitmap(351, 16)
        Dim BbbB As Graphics = Graphics.FromImage(BmpA)
        BbbB.Clear(Color.Black)
        ' Drawing at y = 3 leaves three black rows above the image. This DrawImage overload scales
        ' by the image's resolution, so a source whose DPI differs from the screen's may be drawn
        ' larger or smaller.
        BbbB.DrawImage(Icom1, 0, 3)
        YULAN_Pic(X).Image = BmpA
        BbbB.Dispose()
    End Function

End Module
