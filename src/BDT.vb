''' <summary>
''' Lets the user read and change an LED sign's brightness and on/off schedule over a serial link,
''' and keeps the same values in System.ini. Each of Button1 to Button4 finds a port through
''' LED_Find_Com and opens SerialPort1 or SerialPort2. It then builds a hex frame in Hexsj, sends it
''' with Fsend or Fsend1 and starts Timer1 as a reply timeout. Received bytes go into the shared
''' mRecvByte array on the port's worker thread and are handed to ONMLoadB or ONMLoadB2 on the UI
''' thread through BeginInvoke. Those handlers, or Timer1_Tick if no matching reply comes, stop the
''' timer, close the port, store settings where the reply calls for it and re-enable the buttons.
''' </summary>
Public Class BDT
    ''' <summary>
    ''' Hex digits of the outgoing frame. Each button handler sets it just before Fsend or Fsend1
    ''' turns it into bytes.
    ''' </summary>
    Dim Hexsj As String
    ''' <summary>
    ''' Runs on a worker thread and copies every byte now buffered into mRecvByte. BeginInvoke then
    ''' queues ONMLoadB on the UI thread, because controls may only be touched there.
    ''' </summary>
    Private Sub SerialPort1_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived

        Dim iCount As Integer
        iCount = SerialPort1.BytesToRead
        ' Sized to exactly the bytes read. If the count is zero, the array becomes empty and
        ' ONMLoadB's loop does nothing.
        ReDim mRecvByte(iCount - 1)
        SerialPort1.Read(mRecvByte, 0, iCount)
        Me.BeginInvoke(New EventHandler(AddressOf ONMLoadB), Me, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Holds the latest chunk read from either port. Both DataReceived handlers replace it, and the
    ''' UI-thread handlers decode it.
    ''' </summary>
    Dim mRecvByte() As Byte
    Dim strData As String
    Dim strDat As String
    ''' <summary>
    ''' Handles the reply to Button2 or to Button3/Button4. strData is rebuilt from the latest chunk
    ''' only, so a reply is recognised only when it arrives alone in one chunk. Anything else leaves
    ''' Timer1 running, and Timer1_Tick then closes the exchange.
    ''' </summary>
    Public Sub ONMLoadB(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim strDat As String
        strDat = ""
        strData = ""
        For i As Integer = 0 To UBound(mRecvByte)
            ' Two upper-case hex digits per byte: byte 5 gives "05" and byte 0xCC gives "CC".
            strData = strData & IIf(mRecvByte(i) > 15, Hex(mRecvByte(i)), "0" & Hex(mRecvByte(i)))
        Next i

        ' The timer is stopped first, so Timer1_Tick does not also report a timeout for this
        ' exchange.
        If strData = "CC" Then
            Timer1.Enabled = False
            If SerialPort1.IsOpen Then
                SerialPort1.Close()
            End If
            ' Settings are saved only when the pending request was Button2's write. A "CC" to the
            ' Button3/Button4 command stores nothing.
            If Usa_Data_Char = "BA" Then

                ' A stored 0 means automatic. Manual mode stores the bar value plus 1, for example
                ' bar 4 stores 5, which is the same number that went into the frame.
                If Au1.Checked Then
                    WriteINI("System", "LED_Brightness", 0, SySpath)

                Else
                    WriteINI("System", "LED_Brightness", TBar1.Value + 1, SySpath)
                End If
                If Che1.Checked Then
                    WriteINI("System", "LED_Timer status", 1, SySpath)
                    Dim strDats As String
                    strDats = ""
                    ' Times are stored without zero padding, so 08:05:00 becomes "8:5:0". BDT_Load
                    ' reads it back through CDate.
                    strDats = D01.Value.Hour & ":" & D01.Value.Minute & ":" & D01.Value.Second
                    WriteINI("System", "LED_Start Time", strDats, SySpath)
                    strDat = ""
                    strDat = D02.Value.Hour & ":" & D02.Value.Minute & ":" & D02.Value.Second
                    WriteINI("System", "LED_End time", strDat, SySpath)
                Else
                    WriteINI("System", "LED_Timer status", 0, SySpath)
                    WriteINI("System", "LED_Start Time", "00:00:00", SySpath)
                    WriteINI("System", "LED_End time", "00:00:00", SySpath)
                End If
            End If
            ' Cleared so that a later "CC" from the Button3/Button4 command does not save the
            ' settings again.
            Usa_Data_Char = ""
            ZktextTool.Text = GetINI("B&T", "B&TTRLABEL12", "", LanguageFile)
            Button2.Enabled = True
            Button3.Enabled = True
            Button4.Enabled = True
        End If
        ' "EE" closes the exchange the same way as "CC" but stores nothing and leaves
        ' Usa_Data_Char unchanged.
        If strData = "EE" Then
            If SerialPort1.IsOpen Then
                SerialPort1.Close()
            End If
            Timer1.Enabled = False
            ZktextTool.Text = GetINI("B&T", "B&TTRLABEL12", "", LanguageFile)
            Button2.Enabled = True
            Button3.Enabled = True
            Button4.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' Turns each pair of hex digits in Hexsj into one byte and writes them to SerialPort1. Hexsj
    ''' must hold an even number of digits: "7EBB000000BB7E" has 14 digits and gives 7 bytes, 7E BB
    ''' 00 00 00 BB 7E.
    ''' </summary>
    Private Sub Fsend()
        Dim CSendCode() As Byte
        ReDim CSendCode(Len(Hexsj) \ 2 - 1)
        Dim i As Integer
        For i = 1 To Len(Hexsj) Step 2
            ' i is always odd, so (i - 1) / 2 is whole: i = 1 gives index 0 and i = 3 gives index
            ' 1.
            CSendCode((i - 1) / 2) = Val("&H" + Mid$(Hexsj, i, 2))
        Next
        SerialPort1.Write(CSendCode, 0, CSendCode.Length)
    End Sub
    ''' <summary>
    ''' Same conversion as Fsend but written to SerialPort2. Only Button1 uses it, so the reply goes
    ''' to ONMLoadB2.
    ''' </summary>
    Private Sub Fsend1()
        Dim CSendCode() As Byte
        ReDim CSendCode(Len(Hexsj) \ 2 - 1)
        Dim i As Integer
        For i = 1 To Len(Hexsj) Step 2
            CSendCode((i - 1) / 2) = Val("&H" + Mid$(Hexsj, i, 2))
        Next
        SerialPort2.Write(CSendCode, 0, CSendCode.Length)
    End Sub
    ''' <summary>
    ''' With a threshold of 9, this event is raised once at least 9 bytes are buffered. It copies
    ''' them into mRecvByte and queues ONMLoadB2.
    ''' </summary>
    Private Sub SerialPort2_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort2.DataReceived
        Dim iCount As Integer
        iCount = SerialPort2.BytesToRead
        ReDim mRecvByte(iCount - 1)
        SerialPort2.Read(mRecvByte, 0, iCount)
        Me.BeginInvoke(New EventHandler(AddressOf ONMLoadB2), Me, EventArgs.Empty)
    End Sub
    ''' <summary>
    ''' Decodes the 9-byte settings reply: byte 1 is brightness, byte 2 the timer flag, bytes 3 to 5
    ''' the start hour, minute and second, bytes 6 to 8 the end time, and byte 9 must be FF. A reply
    ''' of any other length is ignored and left to the timeout.
    ''' </summary>
    Public Sub ONMLoadB2(ByVal sender As Object, ByVal e As System.EventArgs)
        strData = ""
        For i As Integer = 0 To UBound(mRecvByte)
            strData = strData & IIf(mRecvByte(i) > 15, Hex(mRecvByte(i)), "0" & Hex(mRecvByte(i)))
        Next
        If strData.Length = 18 Then
            Timer1.Enabled = False
            ' If the last byte is not FF, the controls and INI stay untouched, but the exchange is
            ' still closed below.
            If Mid(strData, 17, 2) = "FF" Then
                Timer1.Enabled = False

                If Mid(strData, 1, 2) = "00" Then
                    ' Checking Au1 fires Au1_CheckedChanged, which disables the bar and sets it to
                    ' 9.
                    Au1.Checked = True
                Else
                    Sd1.Checked = True
                    ' For example, "0A" is 10, which gives bar 9 and the label "100%".
                    TBar1.Value = HexToDec(Mid(strData, 1, 2)) - 1
                    BLa1.Text = (TBar1.Value + 1) * 10 & "%"
                End If
                If Mid(strData, 3, 2) = "00" Then
                    Che1.Checked = False
                Else
                    ' Checking Che1 fires Che1_CheckedChanged, which enables Panel1 and disables
                    ' GroupBox2.
                    Che1.Checked = True
                    ' The date part is fixed and only the time is used. For example, the bytes
                    ' "08", "1E" and "00" give "8:30:0".
                    D01.Value = CDate("2011-02-01 " & HexToDec(Mid(strData, 5, 2)) & ":" & HexToDec(Mid(strData, 7, 2)) & ":" & HexToDec(Mid(strData, 9, 2)))
                    D02.Value = CDate("2011-02-01 " & HexToDec(Mid(strData, 11, 2)) & ":" & HexToDec(Mid(strData, 13, 2)) & ":" & HexToDec(Mid(strData, 15, 2)))
                End If
                ' The values read from the device are saved in the same format ONMLoadB uses after
                ' a successful write.
                If Au1.Checked Then
                    WriteINI("System", "LED_Brightness", 0, SySpath)

                Else
                    WriteINI("System", "LED_Brightness", TBar1.Value + 1, SySpath)
                End If
                If Che1.Checked Then
                    WriteINI("System", "LED_Timer status", 1, SySpath)
                    Dim strDats As String
                    strDats = ""
                    strDats = D01.Value.Hour & ":" & D01.Value.Minute & ":" & D01.Value.Second
                    WriteINI("System", "LED_Start Time", strDats, SySpath)
                    strDats = ""
                    strDats = D02.Value.Hour & ":" & D02.Value.Minute & ":" & D02.Value.Second
                    WriteINI("System", "LED_End time", strDats, SySpath)
                Else
                    WriteINI("System", "LED_Timer status", 0, SySpath)
                    WriteINI("System", "LED_Start Time", "00:00:00", SySpath)
                    WriteINI("System", "LED_End time", "00:00:00", SySpath)
                End If
            End If
            ' Runs for any 18-digit reply, whether or not it ended in FF.
            ZktextTool.Text = GetINI("B&T", "B&TTRLABEL12", "", LanguageFile)
            Button1.Enabled = True
            strData = ""
            If SerialPort2.IsOpen Then
                SerialPort2.Close()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Adds digit times 16 to the power of its position, reading left to right. For "1F", '1' at
    ''' index 1 adds 16 and 'F' at index 0 adds 15, giving 31. Any character outside 0-9 and A-F, in
    ''' either case, adds 0, and an empty string gives 0.
    ''' </summary>
    Function HexToDec(ByVal value As String) As Integer
        Dim result As Integer = 0
        For index As Integer = value.Length - 1 To 0 Step -1
            Dim therealvalue As Integer = 0
            Select Case value(value.Length - index - 1)
                Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
                    therealvalue = Val(value(value.Length - index - 1))
                Case "a", "A"
                    therealvalue = 10
                Case "b", "B"
                    therealvalue = 11
                Case "c", "C"
                    therealvalue = 12
                Case "d", "D"
                    therealvalue = 13
                Case "e", "E"
                    therealvalue = 14
                Case "f", "F"
                    therealvalue = 15
            End Select
            result = result + therealvalue * (16 ^ index)
        Next
        HexToDec = result
    End Function

    ''' <summary>
    ''' Re-enables MainForm and puts focus on its PictureBox1 when this form closes.
    ''' </summary>
    Private Sub BDT_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainForm.Enabled = True
        MainForm.PictureBox1.Focus()

    End Sub

    ''' <summary>
    ''' Places the form relative to MainForm, loads captions and fonts, sets up both ports and
    ''' restores the controls from System.ini.
    ''' </summary>
    Private Sub BDT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Top = MainForm.Top + 80
        Me.Left = MainForm.Left + 150
        Me.Text = GetINI("B&T", "B&TTRLABEL0", "", LanguageFile)
        GB4.Text = GetINI("B&T", "B&TTRLABEL1", "", LanguageFile)
        Au1.Text = GetINI("B&T", "B&TTRLABEL2", "", LanguageFile)
        Sd1.Text = GetINI("B&T", "B&TTRLABEL3", "", LanguageFile)
        GroupBox3.Text = GetINI("B&T", "B&TTRLABEL2", "", LanguageFile)
        GroupBox2.Text = GetINI("B&T", "B&TTRLABEL3", "", LanguageFile)
        GroupBox1.Text = GetINI("B&T", "B&TTRLABEL4", "", LanguageFile)
        Che1.Text = GetINI("B&T", "B&TTRLABEL5", "", LanguageFile)
        Label2.Text = GetINI("B&T", "B&TTRLABEL6", "", LanguageFile)
        Label3.Text = GetINI("B&T", "B&TTRLABEL7", "", LanguageFile)
        Button3.Text = GetINI("B&T", "B&TTRLABEL8", "", LanguageFile)
        Button4.Text = GetINI("B&T", "B&TTRLABEL9", "", LanguageFile)
        Button1.Text = GetINI("B&T", "B&TTRLABEL10", "", LanguageFile)
        Button2.Text = GetINI("B&T", "B&TTRLABEL11", "", LanguageFile)
        ZktextTool.Text = GetINI("MENU", "STATUS", "", LanguageFile)


        Me.Font = FontNew
        GB4.Font = FontNew
        Au1.Font = FontNew
        Sd1.Font = FontNew
        GroupBox3.Font = FontNew
        GroupBox2.Font = FontNew
        GroupBox1.Font = FontNew
        Che1.Font = FontNew
        Label2.Font = FontNew
        Label3.Font = FontNew
        Button3.Font = FontNew
        Button4.Font = FontNew
        Button1.Font = FontNew
        Button2.Font = FontNew
        ZktextTool.Font = FontNew
        ' Both ports use 115200 baud, 8 data bits, no parity and 1 stop bit. SerialPort1 reports
        ' every byte, since its replies are the single bytes "CC" or "EE". SerialPort2 waits for
        ' the 9-byte settings reply.
        SerialPort1.BaudRate = 115200
        SerialPort1.ReceivedBytesThreshold = 1
        SerialPort1.DataBits = 8
        SerialPort1.Parity = IO.Ports.Parity.None
        SerialPort1.StopBits = IO.Ports.StopBits.One
        SerialPort2.BaudRate = 115200
        SerialPort2.ReceivedBytesThreshold = 9
        SerialPort2.DataBits = 8
        SerialPort2.Parity = IO.Ports.Parity.None
        SerialPort2.StopBits = IO.Ports.StopBits.One
        ' A stored 0 is read back as automatic brightness, and any other value is the bar
        ' position plus 1, as in the byte sent to the sign.
        If GetINI("System", "LED_Brightness", "", SySpath) = 0 Then
            Au1.Checked = True
        Else
            Sd1.Checked = True
            TBar1.Value = GetINI("System", "LED_Brightness", "", SySpath) - 1
            BLa1.Text = (TBar1.Value + 1) * 10 & "%"
        End If
        ' Status 1 restores the stored times. Any other value shows the current time in both
        ' pickers and disables Panel1.
        If GetINI("System", "LED_Timer status", "", SySpath) = 1 Then
            Che1.Checked = True
            Panel1.Enabled = True
            ' The stored "H:M:S" text, such as "8:30:0", is put after a fixed date so that CDate
            ' can parse it.
            D01.Value = CDate("2011-02-01 " & GetINI("System", "LED_Start Time", "", SySpath))
            D02.Value = CDate("2011-02-01 " & GetINI("System", "LED_End time", "", SySpath))
        Else
            Panel1.Enabled = False
            Dim strDats As String
            strDats = ""
            strDats = Now.Hour & ":" & Now.Minute & ":" & Now.Second
            D01.Value = CDate("2011-02-01 " & strDats)
            D02.Value = CDate("2011-02-01 " & strDats)
        End If
        Sd1.Checked = True

    End Sub
    ''' <summary>
    ''' Sends the settings now shown on the form to the device as a "BA" write. ONMLoadB saves them
    ''' only when the device answers "CC".
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        On Error GoTo ErrorExit
        Dim COMNAME As String = ""
        Button2.Enabled = False
        ZktextTool.Text = GetINI("COMtext", "COM_Text6", "", LanguageFile)
        ' LED_COM_GDT_Ture is cleared for the search and set again afterwards. The send goes ahead
        ' only when LED_COM_Ture_Ci is nonzero.
        LED_COM_GDT_Ture = False
        LED_Find_Com()
        LED_COM_GDT_Ture = True
        If LED_COM_Ture_Ci <> 0 Then
            Dim j, k As Int16
            Dim Username As String
            Username = FindCOM.ListBox1.Items(0)

            ' The port name is taken from after the first "-" up to the first "(". For example,
            ' "F16320S-COM3(V1.0)" gives "COM3" and "F16320S-/dev/ttyUSB0(V1.0)" gives
            ' "/dev/ttyUSB0". Only the first list entry is used. If there is no "(", the length is negative and Mid raises, which
            ' goes to ErrorExit.
            j = InStr(Username, "-") + 1
            k = InStr(Username, "(")
            COMNAME = Mid(Username, j, k - j)

            strData = ""
            ZktextTool.Text = GetINI("COMtext", "COM_Text1", "", LanguageFile)
            SerialPort1.PortName = COMNAME

            If SerialPort1.IsOpen = False Then
                SerialPort1.Open()
            End If

            ' Marks the pending request as a settings write, so that ONMLoadB saves the settings
            ' on "CC".
            Usa_Data_Char = "BA"
            Dim strSD As String
            strSD = ""
            If Au1.Checked Then
                strSD = strSD & "00"
            Else
                ' A bar value of 0 to 9 becomes "01" to "0A".
                strSD = strSD & "0" & Hex(TBar1.Value + 1)
            End If
            ' With the timer on, "01" is followed by six hex bytes for the start and end times:
            ' 08:30:00 to 22:05:09 gives "01081E00160509". With the timer off, "00" is followed by
            ' six zero bytes. Either way, strSD is 9 bytes including the final FF, the same layout
            ' ONMLoadB2 decodes.
            If Che1.Checked Then
                strSD = strSD & "01"
                If D01.Value.Hour < 16 Then
                    strSD = strSD & "0" & Hex(D01.Value.Hour)
                Else
                    strSD = strSD & Hex(D01.Value.Hour)
                End If
                If D01.Value.Minute < 16 Then
                    strSD = strSD & "0" & Hex(D01.Value.Minute)
                Else
                    strSD = strSD & Hex(D01.Value.Minute)
                End If
                If D01.Value.Second < 16 Then
                    strSD = strSD & "0" & Hex(D01.Value.Second)
                Else
                    strSD = strSD & Hex(D01.Value.Second)
                End If

                If D02.Value.Hour < 16 Then
                    strSD = strSD & "0" & Hex(D02.Value.Hour)
                Else
                    strSD = strSD & Hex(D02.Value.Hour)
                End If
                If D02.Value.Minute < 16 Then
                    strSD = strSD & "0" & Hex(D02.Value.Minute)
                Else
                    strSD = strSD & Hex(D02.Value.Minute)
                End If
                If D02.Value.Second < 16 Then
                    strSD = strSD & "0" & Hex(D02.Value.Second)
                Else
                    strSD = strSD & Hex(D02.Value.Second)
                End If
            Else
                strSD = strSD & "00000000000000"
            End If
            strSD = strSD & "FF"
            Dim strZyy As String
            strZyy = ""
            ' The payload "BA0000" plus strSD goes through MainForm.Usa_Zy. MainForm.JYda of that
            ' result is appended, and the whole is framed by 7E bytes.
            strZyy = MainForm.Usa_Zy("BA0000" & strSD)
            Hexsj = "7E" & strZyy & MainForm.JYda(strZyy) & "7E"
            Fsend()
            ZktextTool.Text = GetINI("COMtext", "COM_Text16", "", LanguageFile)
            ' Timer1 is the reply timeout. ONMLoadB stops it on "CC" or "EE", and otherwise
            ' Timer1_Tick runs.
            Timer1.Enabled = True
        Else
            ZktextTool.Text = GetINI("COMtext", "COM_Text9", "", LanguageFile)
            Button2.Enabled = True
        End If
        Exit Sub
' Any runtime error, such as a bad port name or a failed Open, lands here. It re-enables Button2
' and stops the timer.
ErrorExit:
        ZktextTool.Text = GetINI("COMtext", "COM_Text12", "", LanguageFile)
        Button2.Enabled = True
        Timer1.Enabled = False
    End Sub
    ''' <summary>
    ''' Handles both Button3 and Button4 and tells them apart by sender.Name: Button3 sends st = 0
    ''' and Button4 sends st = 1.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click, Button4.Click
        On Error GoTo ErrorExit
        Dim st As Int16
        Select Case sender.Name

            Case Button3.Name
                Button3.Enabled = False
                st = 0
            Case Button4.Name
                Button4.Enabled = False
                st = 1
        End Select
        ZktextTool.Text = GetINI("COMtext", "COM_Text6", "", LanguageFile)
        LED_COM_GDT_Ture = False
        LED_Find_Com()
        LED_COM_GDT_Ture = True
        If LED_COM_Ture_Ci <> 0 Then
            Dim j, k As Int16
            Dim Username As String
            ' The port name is parsed the same way as in Button2_Click.
            Username = FindCOM.ListBox1.Items(0)
            j = InStr(Username, "-") + 1
            k = InStr(Username, "(")
            ZktextTool.Text = GetINI("COMtext", "COM_Text1", "", LanguageFile)
            SerialPort1.PortName = Mid(Username, j, k - j)

            If SerialPort1.IsOpen = False Then
                SerialPort1.Open()
            End If

            Dim strSD As String
            strSD = ""
            ' Gives "CF000000" or "CF000001", 4 bytes, before the JYda part and the 7E framing.
            ' Unlike Button2, it does not go through Usa_Zy and does not set Usa_Data_Char.
            strSD = "CF00000" & st
            Hexsj = "7E" & strSD & MainForm.JYda(strSD) & "7E"
            Fsend()
            ZktextTool.Text = GetINI("COMtext", "COM_Text16", "", LanguageFile)
            Timer1.Enabled = True
        Else
            ZktextTool.Text = GetINI("COMtext", "COM_Text9", "", LanguageFile)
            Button3.Enabled = True
            Button4.Enabled = True
        End If
        Exit Sub
ErrorExit:
        ZktextTool.Text = GetINI("COMtext", "COM_Text12", "", LanguageFile)
        Button3.Enabled = True
        Button4.Enabled = True
        Timer1.Enabled = False
    End Sub
    ''' <summary>
    ''' Asks the device for its current settings. It uses SerialPort2, so the reply is decoded by
    ''' ONMLoadB2.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        On Error GoTo ErrorExit
        Dim COMNAME As String = ""
        Button1.Enabled = False
        ZktextTool.Text = GetINI("COMtext", "COM_Text6", "", LanguageFile)
        LED_COM_GDT_Ture = False
        LED_Find_Com()
        LED_COM_GDT_Ture = True
        If LED_COM_Ture_Ci <> 0 Then
            Dim j, k As Int16
            Dim Username As String
            Username = FindCOM.ListBox1.Items(0)

            j = InStr(Username, "-") + 1
            k = InStr(Username, "(")
            COMNAME = Mid(Username, j, k - j)

            strData = ""
            ZktextTool.Text = GetINI("COMtext", "COM_Text1", "", LanguageFile)
            SerialPort2.PortName = COMNAME

            If SerialPort2.IsOpen = False Then
                SerialPort2.Open()
            End If

            ' A fixed 7-byte query frame, with no JYda call.
            Hexsj = "7EBB000000BB7E"
            Fsend1()
            ZktextTool.Text = GetINI("COMtext", "COM_Text16", "", LanguageFile)
            Timer1.Enabled = True
        Else
            ZktextTool.Text = GetINI("COMtext", "COM_Text9", "", LanguageFile)
            Button1.Enabled = True
        End If
        Exit Sub
ErrorExit:
        ZktextTool.Text = GetINI("COMtext", "COM_Text12", "", LanguageFile)
        Button1.Enabled = True
        Timer1.Enabled = False
    End Sub

    ''' <summary>
    ''' The label shows (value + 1) * 10, so bar 4 shows 50% and bar 9 shows 100%.
    ''' </summary>
    Private Sub TBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBar1.Scroll
        BLa1.Text = (TBar1.Value + 1) * 10 & "%"
    End Sub

    ''' <summary>
    ''' Automatic mode locks the bar at 9, shown as 100%. Unchecking Au1 does nothing here;
    ''' Sd1_CheckedChanged re-enables the bar.
    ''' </summary>
    Private Sub Au1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Au1.CheckedChanged
        If Au1.Checked Then
            TBar1.Enabled = False
            TBar1.Value = 9
            BLa1.Text = (TBar1.Value + 1) * 10 & "%"
        End If
    End Sub

    Private Sub Sd1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sd1.CheckedChanged
        If Sd1.Checked Then
            TBar1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Timer mode enables the time pickers in Panel1 and disables GroupBox2. Unchecking Che1
    ''' reverses both.
    ''' </summary>
    Private Sub Che1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Che1.CheckedChanged
        If Che1.Checked Then
            Panel1.Enabled = True
            GroupBox2.Enabled = False
        Else
            Panel1.Enabled = False
            GroupBox2.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' INI file beside the executable. BDT_Load reads it, and ONMLoadB and ONMLoadB2 write it.
    ''' </summary>
    Dim SySpath As String = My.Application.Info.DirectoryPath & "\System.ini"
    ''' <summary>
    ''' Holds "BA" while a Button2 write waits for its reply, and is empty otherwise.
    ''' </summary>
    Dim Usa_Data_Char As String = ""
    ''' <summary>
    ''' Reply timeout. It runs only if neither reply handler stopped Timer1 first. It closes
    ''' whichever ports are open, shows the COM_Text17 message and re-enables all four buttons.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        If SerialPort1.IsOpen Then
            SerialPort1.Close()
        End If
        If SerialPort2.IsOpen Then
            SerialPort2.Close()
        End If
        ZktextTool.Text = GetINI("COMtext", "COM_Text17", "", LanguageFile)
        Button1.Enabled = True
        Button2.Enabled = True
        Button3.Enabled = True
        Button4.Enabled = True

    End Sub
End Class
