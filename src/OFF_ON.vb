''' <summary>
''' A settings dialog that reads and writes two on/off options on a device over a serial port,
''' showing each option as a pair of radio buttons. Button1 sends a fixed query frame and Button2
''' sends a frame built from the radio buttons; both first locate the port through LED_Find_Com and
''' FindCOM, then open SerialPort2 and start Timer1 as a reply timeout. Replies arrive on the serial
''' thread as uppercase hex text in strData, and once its length reaches CN the text is handed to
''' ONMLoadB1 on the UI thread, which applies it, closes the port and re-enables the buttons. The
''' send handler must set CN before any reply can be matched, because CN is shared by both requests.
''' </summary>
Public Class OFF_ON
    ''' <summary>
    ''' Count of hex characters that make a complete reply: 4 (two bytes) for the Button1 query, 2
    ''' (one byte) for the Button2 setting frame.
    ''' </summary>
    Dim CN As Integer = 4
    Dim Hexsj As String
    Private mRecvByte() As Byte
    ''' <summary>
    ''' strData builds up across several DataReceived events, because ReceivedBytesThreshold is 1
    ''' and a reply may arrive in pieces; the serial thread and the UI thread both read and clear
    ''' it.
    ''' </summary>
    Dim strData, strDat As String
    Dim SySpath As String = My.Application.Info.DirectoryPath & "\System.ini"
    Dim Usa_Data_Char As String = ""

    Private Sub SerialPort2_DataReceived(ByVal sender As System.Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort2.DataReceived
        Dim intBuffLen As Integer
        intBuffLen = SerialPort2.BytesToRead
        ReDim mRecvByte(0 To intBuffLen - 1)
        SerialPort2.Read(mRecvByte, 0, intBuffLen)
        Dim i As Integer
        For i = 0 To UBound(mRecvByte)
            ' Each byte becomes exactly two hex digits, so 0x05 gives "05" and 0xDF gives "DF",
            ' which keeps the length of strData at twice the byte count.
            strData = strData & IIf(mRecvByte(i) > &HF, Hex(mRecvByte(i)), "0" & Hex(mRecvByte(i)))
        Next
        If strData.Length = CN Then
            ' DataReceived runs on a serial worker thread, so the reply is passed to the UI thread
            ' through BeginInvoke before any control is touched.
            BeginInvoke(New EventHandler(AddressOf ONMLoadB1), Me, EventArgs.Empty)
        End If
    End Sub

    Public Sub ONMLoadB1(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim str As String = ""
        ' A two-byte reply answers the Button1 query: the first byte sets RadB1/RadB2 and the
        ' second sets RadB3/RadB4.
        If strData.Length = 4 Then
            Timer1.Enabled = False
            ' Val reads only leading decimal digits, so Val("FF") is 0; the explicit "FF" test
            ' makes that byte count as on.
            If Val(Mid(strData, 1, 2)) <> 0 Or Mid(strData, 1, 2) = "FF" Then
                RadB1.Checked = True
            Else
                RadB2.Checked = True
            End If

            If Val(Mid(strData, 3, 2)) <> 0 Or Mid(strData, 3, 2) = "FF" Then
                RadB3.Checked = True
            Else
                RadB4.Checked = True
            End If
            If SerialPort2.IsOpen Then
                SerialPort2.Close()
            End If
            Usa_Data_Char = ""
            ZktextTool.Text = GetINI("B&T", "B&TTRLABEL12", "", LanguageFile)
            Button1.Enabled = True
            If SerialPort2.IsOpen Then
                SerialPort2.Close()
            End If
            Timer1.Enabled = False
            ZktextTool.Text = GetINI("B&T", "B&TTRLABEL12", "", LanguageFile)
            Button1.Enabled = True
            strData = ""
        End If
        ' A one-byte "CC" reply acknowledges the Button2 setting frame.
        If strData = "CC" Then

            Timer1.Enabled = False
            If SerialPort2.IsOpen Then
                SerialPort2.Close()
            End If
            Usa_Data_Char = ""
            ZktextTool.Text = GetINI("B&T", "B&TTRLABEL12", "", LanguageFile)
            Button2.Enabled = True
        End If
        ' A one-byte "EE" reply re-enables both buttons.
        If strData = "EE" Then
            If SerialPort2.IsOpen Then
                SerialPort2.Close()
            End If
            Timer1.Enabled = False
            ZktextTool.Text = GetINI("B&T", "B&TTRLABEL12", "", LanguageFile)
            Button1.Enabled = True
            Button2.Enabled = True
        End If
        ' strData is cleared on every call, so the next request starts from an empty buffer.
        strData = ""
    End Sub

    Private Sub Fsend1()
        ' Hexsj must hold an even number of hex digits; each pair becomes one byte, so "7E" gives
        ' 0x7E.
        Dim sendBytes(Len(Hexsj) \ 2 - 1) As Byte
        Dim i As Integer
        For i = 1 To Len(Hexsj) Step 2
            ' i is always odd, so (i - 1) / 2 gives whole indexes 0, 1, 2 and so on.
            sendBytes((i - 1) / 2) = Val("&H" & Mid(Hexsj, i, 2))
        Next i
        SerialPort2.Write(sendBytes, 0, sendBytes.Length)
    End Sub
#Region "窗体控件标题过滤"
    ''' <summary>
    ''' Closing this dialog re-enables and shows MainForm.
    ''' </summary>
    Private Sub OFF_ON_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainForm.Enabled = True
        MainForm.Show()
        MainForm.PictureBox1.Focus()
        MainForm.Top1.TabStop = True
    End Sub

    Private Sub Form_ini()
        Me.Text = GetINI("Setup", "Setup8", "", LanguageFile)
        GroupBox1.Text = GetINI("Setup", "Setup9", "", LanguageFile)
        GroupBox2.Text = GetINI("Setup", "Setup12", "", LanguageFile)
        RadB1.Text = GetINI("Setup", "Setup10", "", LanguageFile)
        RadB3.Text = RadB1.Text
        RadB2.Text = GetINI("Setup", "Setup11", "", LanguageFile)
        RadB4.Text = RadB2.Text
        ZktextTool.Text = GetINI("MENU", "STATUS", "", LanguageFile)
        Button1.Text = GetINI("Setup", "Setup13", "", LanguageFile)

        Me.Font = FontNew
        GroupBox1.Font = FontNew
        GroupBox2.Font = FontNew
        RadB1.Font = FontNew
        RadB3.Font = FontNew
        RadB2.Font = FontNew
        RadB4.Font = FontNew
        ZktextTool.Font = FontNew
        Button1.Font = FontNew
        Button2.Font = FontNew
        Dim str As String = GetINI("MENU", "SETING", "", LanguageFile)
        ' Drops the "(&S)" mnemonic from the localized menu caption before it is used as the
        ' button text.
        If InStr(str, "(", 0) <> 0 Then
            Button2.Text = Replace(str, "(&S)", "")
        Else
            Button2.Text = str
        End If
    End Sub
#End Region

    Private Sub OFF_ON_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Form_ini()
        Me.Top = MainForm.Top + 80
        Me.Left = MainForm.Left + 180
        RadB1.Checked = True
        RadB3.Checked = True
        ' 115200 baud, 8 data bits, no parity and one stop bit; a threshold of 1 raises
        ' DataReceived for every byte that arrives.
        SerialPort2.BaudRate = 115200
        SerialPort2.ReceivedBytesThreshold = 1
        SerialPort2.DataBits = 8
        SerialPort2.Parity = System.IO.Ports.Parity.None
        SerialPort2.StopBits = System.IO.Ports.StopBits.One
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        On Error GoTo Err
        Dim CO As String = ""
        Dim Scom As Short, ECom As Short
        Dim strHexString As String
        Button2.Enabled = False
        ZktextTool.Text = GetINI("COMtext", "COM_Text6", "", LanguageFile)
        LED_COM_GDT_Ture = False  '标记找灯时不能进行USB自动检测
        LED_Find_Com()
        LED_COM_GDT_Ture = True
        If LED_COM_Ture_Ci <> 0 Then
            ' Takes the port name from the first list entry, between "-" and "(": for "A-COM3(B)",
            ' Scom is 3 and ECom is 7, so Mid returns the 4 characters "COM3".
            Dim cString As String = FindCOM.ListBox1.Items(0)
            Scom = InStr(cString, "-") + 1
            ECom = InStr(cString, "(")
            CO = Mid(cString, Scom, ECom - Scom)
            strData = ""
            ZktextTool.Text = GetINI("COMtext", "COM_Text1", "", LanguageFile)
            SerialPort2.PortName = CO
            Dim hexStr As String
            ' j counts the options switched on (0 to 2) and goes into the last payload byte.
            Dim j As Short = 0
            hexStr = ""
            If RadB1.Checked = True Then
                hexStr = "01"
                j = j + 1
            Else
                hexStr = "00"
            End If
            If RadB3.Checked = True Then
                hexStr = hexStr + "01"
                j = j + 1
            Else
                hexStr = hexStr + "00"
            End If
            If SerialPort2.IsOpen = False Then SerialPort2.Open()
            ' The setting frame expects a one-byte reply, so two hex characters.
            CN = 2
            ' The last byte is the sum of the payload bytes, 0x0F plus j, giving 15, 16 or 17.
            ' Hex(15) is the single digit "F", so one more zero is padded to keep the payload at
            ' 24 digits (12 bytes). With both options on the payload is 0F0000 0101 000000000000
            ' 11.
            If (15 + j) < 16 Then
                strHexString = "0F0000" + hexStr + "0000000000000" + Hex(15 + j)
            Else
                strHexString = "0F0000" + hexStr + "000000000000" + Hex(15 + j)
            End If
            Hexsj = "7E" + strHexString + "7E"
            Fsend1()
            ZktextTool.Text = GetINI("COMtext", "COM_Text16", "", LanguageFile)
            ' Timer1 acts as the reply timeout; ONMLoadB1 or Timer1_Tick stops it.
            Timer1.Enabled = True
        Else
            ZktextTool.Text = GetINI("COMtext", "COM_Text9", "", LanguageFile)
            Button2.Enabled = True
        End If
        Exit Sub
' Any failure, such as the port not opening, closes the port, stops the timeout and re-enables the
' button.
Err:
        ZktextTool.Text = GetINI("COMtext", "COM_Text12", "", LanguageFile)
        If SerialPort2.IsOpen Then SerialPort2.Close()
        Button2.Enabled = True
        Timer1.Enabled = False
        Exit Sub
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        On Error GoTo Err
        Dim CO As String = ""
        Dim Scom As Short, ECom As Short
        Dim strHexString As String
        Button1.Enabled = False
        ZktextTool.Text = GetINI("COMtext", "COM_Text6", "", LanguageFile)
        LED_COM_GDT_Ture = False  '标记找灯时不能进行USB自动检测
        LED_Find_Com()
        LED_COM_GDT_Ture = True
        If LED_COM_Ture_Ci <> 0 Then
            Dim cString As String = FindCOM.ListBox1.Items(0)
            Scom = InStr(cString, "-") + 1
            ECom = InStr(cString, "(")
            CO = Mid(cString, Scom, ECom - Scom)
            strData = ""
            ZktextTool.Text = GetINI("COMtext", "COM_Text1", "", LanguageFile)
            SerialPort2.PortName = CO
            If SerialPort2.IsOpen = False Then SerialPort2.Open()
            strHexString = ""
            ' A fixed query whose last byte DF is the sum of the bytes DF 00 00 00 before it,
            ' matching the checksum rule used in Button2_Click.
            strHexString = "DF000000DF"
            Hexsj = "7E" + strHexString + "7E"
            ' CN is set after the port opens but before Fsend1, so it is in place before any reply
            ' bytes can be counted.
            CN = 4
            Fsend1()
            ZktextTool.Text = GetINI("COMtext", "COM_Text16", "", LanguageFile)
            Timer1.Enabled = True
        Else
            ZktextTool.Text = GetINI("COMtext", "COM_Text9", "", LanguageFile)
            Button1.Enabled = True
        End If
        Exit Sub
Err:
        ZktextTool.Text = GetINI("COMtext", "COM_Text12", "", LanguageFile)
        If SerialPort2.IsOpen Then SerialPort2.Close()
        Button1.Enabled = True
        Timer1.Enabled = False
        Exit Sub
    End Sub

    ''' <summary>
    ''' Runs when no complete reply arrived in time: it restores both buttons, closes the port and
    ''' shows a status message.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        Button1.Enabled = True
        Button2.Enabled = True
        If SerialPort2.IsOpen Then SerialPort2.Close()
        ZktextTool.Text = GetINI("COMtext", "COM_Text17", "", LanguageFile)
    End Sub
End Class
