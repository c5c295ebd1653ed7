' Reads and writes an LED controller's settings over two serial ports and keeps a copy in
' System.ini. Button3 locates the device through LED_Find_Com and FindCOM, opens SerialPort1 and
' sends a fixed 7-byte frame. The 10-byte reply is decoded in ONMLoadA, which fills the controls
' and saves them. Button2 builds a settings frame from the controls and sends it on SerialPort2,
' and ONMLoadA handles its one-byte "CC" or "EE" answer. Timer2 is the reply timeout for both
' directions, and Hexsj and strData are shared scratch state between the handlers.
Imports System.IO

Public Class LEDSysForm

    ''' <summary>
    ''' Settings file in the application folder. Load reads it, and LED_SavePC and ONMLoadA write
    ''' it.
    ''' </summary>
    Dim path As String = My.Application.Info.DirectoryPath & "\System.ini"
    ''' <summary>
    ''' Outgoing frame as hex text, two characters per byte. Button2, Button3 and Timer1 set it
    ''' before sending, and fsong1 reads it directly.
    ''' </summary>
    Dim Hexsj As String
    Dim mRecvByte As Byte()
    ''' <summary>
    ''' Hex text of the last received batch. It is rebuilt from empty on every ONMLoadA call, so a
    ''' reply split over two events never matches a full pattern.
    ''' </summary>
    Dim strData As String
    ''' <summary>
    ''' Set by Comp: True means the last attempt to open SerialPort1 failed.
    ''' </summary>
    Dim Compt As Boolean = False
    Dim ComS As Boolean = False
    Private Sub SerialPort1_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived
        Dim size As Integer
        size = CInt(SerialPort1.BytesToRead)
        ' If no bytes are waiting, size is 0 and buf becomes an empty array, so ONMLoadA's loop
        ' does nothing and strData stays "".
        Dim buf(size - 1) As Byte
        SerialPort1.Read(buf, 0, size)
        ' DataReceived runs off the UI thread, so decoding is marshalled to the form with this
        ' batch's own bytes.
        BeginInvoke(New EventHandler(AddressOf ONMLoadA), buf, EventArgs.Empty)
    End Sub
    ''' <summary>
    ''' SerialPort2 has a threshold of 1, so its single-byte "CC"/"EE" answer raises this event at
    ''' once.
    ''' </summary>
    Private Sub SerialPort2_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort2.DataReceived
        Dim size As Integer
        size = CInt(SerialPort2.BytesToRead)
        Dim buf(size - 1) As Byte
        SerialPort2.Read(buf, 0, size)
        BeginInvoke(New EventHandler(AddressOf ONMLoadA), buf, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' The byte array arrives in sender. Each byte becomes two upper-case hex digits, e.g. 0x0C
    ''' gives "0C" and 0xCC gives "CC", and the resulting length or text picks one of three cases
    ''' below.
    ''' </summary>
    Sub ONMLoadA(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim i As Integer
        mRecvByte = sender
        strData = ""
        For i = 0 To UBound(mRecvByte)
            strData = strData & IIf(mRecvByte(i) > &HF, Hex(mRecvByte(i)), "0" & Hex(mRecvByte(i)))
        Next
        ' 20 characters means a 10-byte reply to Button3's read frame. Byte 1 is the ID, bytes 2-3
        ' the width, byte 4 the height, bytes 5-7 single-digit options, byte 8 the scan, byte 9
        ' the alignment and byte 10 the colour.
        If Len(strData) = 20 Then
            Dim sdas As Short
            Timer2.Enabled = False
            Button2.Enabled = True
            If SerialPort1.IsOpen = True Then SerialPort1.Close()
            ' The device ID is 1-based and the list index is 0-based: "01" selects index 0.
            ComboBox8.SelectedIndex = HexToDec(Mid(strData, 1, 2)) - 1
            ' Width is big-endian across two bytes: "01" and "40" give 1*256+64 = 320.
            ComboBox2.Text = (HexToDec(Mid(strData, 3, 2))) * 256 + (HexToDec(Mid(strData, 5, 2)))
            ComboBox1.Text = (HexToDec(Mid(strData, 7, 2)))
            ' Only the low hex digit of byte 5 is taken, and Val reads it as decimal, matching the
            ' "0"&index form Button2 sends.
            ComboBox7.SelectedIndex = Val(Mid(strData, 10, 1))
            ComboBox4.SelectedIndex = Val(Mid(strData, 12, 1))
            ComboBox3.SelectedIndex = Val(Mid(strData, 14, 1))
            ' Byte 8's two hex characters are read as a decimal number: "10" gives 10 (Sao16),
            ' "08" gives 8, "04" gives 4, and anything else falls back to Sao16. The radio is set
            ' before the alignment, because its CheckedChanged handler rebuilds ComboBox5's items.
            sdas = Val(Mid(strData, 15, 2))
            If sdas = 10 Then
                Sao16.Checked = True
            Else
                If sdas = 8 Then
                    Sao8.Checked = True
                Else
                    If sdas = 4 Then
                        Sao4.Checked = True
                    Else
                        Sao16.Checked = True
                    End If
                End If

            End If
            ' Byte 9 is read the same way: 0, 10 and 20 select index 0, 21 selects index 1, 22
            ' selects index 2, and other values leave ComboBox5 as it was.
            sdas = Val(Mid(strData, 17, 2))
            Select Case sdas
                Case 0
                    ComboBox5.SelectedIndex = 0
                Case 10
                    ComboBox5.SelectedIndex = 0
                Case 20
                    ComboBox5.SelectedIndex = 0
                Case 21
                    ComboBox5.SelectedIndex = 1
                Case 22
                    ComboBox5.SelectedIndex = 2
            End Select
            ComboBox6.SelectedIndex = Val(Mid(strData, 20, 1))
            If SerialPort1.IsOpen = True Then SerialPort1.Close()
            strData = ""
            ' Persists the values just loaded into System.ini.
            Dim li As Integer = LED_SavePC

            text1.Text = GetINI("LEDSYSForm", "SLABEL22", "", LanguageFile)
            Button3.Enabled = True
            ' Remembers the port that answered, under SCom.
            WriteINI("System", "SCom", SerialPort1.PortName, path)

        End If
        ' Answer to Button2's write. It copies the panel size into LED_Y/LED_X and MainForm's
        ' caption (height 16 and width 320 give " Type:F16320"), then saves the settings.
        If strData = "CC" Then
            Timer2.Enabled = False
            Dim li As Integer
            If SerialPort2.IsOpen = True Then SerialPort2.Close()
            text1.Text = GetINI("LEDSYSForm", "SLABEL23", "", LanguageFile)
            LED_Y = CInt(Me.ComboBox1.Text)
            LED_X = CInt(Me.ComboBox2.Text)
            MainForm.Type1.Text = " Type:F" & LED_Y & LED_X
            li = ComboBox7.SelectedIndex()
            li = LED_SavePC
            Button2.Enabled = True
        End If
        ' On "EE" both ports are closed, the COM_Text2 message is shown and both buttons are
        ' re-enabled.
        If strData = "EE" Then
            If SerialPort2.IsOpen = True Then SerialPort2.Close()

            If SerialPort1.IsOpen = True Then SerialPort1.Close()
            Timer2.Enabled = False
            text1.Text = GetINI("COMtext", "COM_Text2", "", LanguageFile)
            Button2.Enabled = True
            Button3.Enabled = True
        End If
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Any run-time error in the search, parsing, opening or writing jumps to a, which stops
        ' both timers, closes SerialPort1 and re-enables the button.
        On Error GoTo a
        strData = ""
        Button3.Enabled = False
        text1.Text = GetINI("COMtext", "COM_Text6", "", LanguageFile)
        ' LED_Find_Com runs with LED_COM_GDT_Ture set False, and the flag is restored afterwards.
        ' LED_COM_Ture_Ci then decides whether FindCOM's first list entry is used.
        LED_COM_GDT_Ture = False
        LED_Find_Com()
        LED_COM_GDT_Ture = True
        If LED_COM_Ture_Ci Then
            Dim dl1, dl2 As Short
            Dim Comstr As String = FindCOM.ListBox1.Items(0)
            Dim ycom As String
            ' This takes the text from after the first "-" up to the first "(". For example,
            ' "F16320S-COM5(x)" gives "COM5". If "(" comes earlier, Mid fails and the error handler runs.
            dl1 = InStr(Comstr, "-") + 1
            dl2 = InStr(Comstr, "(")
            ycom = Mid(Comstr, dl1, dl2 - dl1)
            text1.Text = GetINI("COMtext", "COM_Text16", "", LanguageFile)
            ' The timeout starts before the write. ONMLoadA stops it on a 20-character reply,
            ' otherwise Timer2_Tick reports and closes the ports.
            Timer2.Enabled = True
            SerialPort1.PortName = ycom
            If SerialPort1.IsOpen = False Then
                SerialPort1.Open()
            End If
            ' Fixed read request. Its reply is expected to be 10 bytes, matching SerialPort1's
            ' ReceivedBytesThreshold.
            Hexsj = "7EFB000000FB7E"
            fsong(SerialPort1, Hexsj)
        Else
            text1.Text = GetINI("COMtext", "COM_Text9", "", LanguageFile)
            Button3.Enabled = True
        End If


        Exit Sub
a:
        text1.Text = GetINI("LEDSYSForm", "SLABEL25", "", LanguageFile)
        Timer1.Enabled = False
        Timer2.Enabled = False
        Button3.Enabled = True
        If SerialPort1.IsOpen = True Then SerialPort1.Close()
    End Sub
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Static, so it keeps its value between ticks. It is only ever incremented, so once it
        ' passes the last port every later tick takes the first branch.
        Static ComCom As Integer
        If ComCom > My.Computer.Ports.SerialPortNames.Count - 1 Then
            Timer1.Enabled = False
            If SerialPort1.IsOpen = True Then SerialPort1.Close()
            If ComS = False Then
                text1.Text = GetINI("LEDSYSForm", "SLABEL25", "", LanguageFile)
            End If
        Else
            If SerialPort1.IsOpen = True Then SerialPort1.Close()
            ' One system port is probed per tick, in the order SerialPortNames returns them.
            SerialPort1.PortName = My.Computer.Ports.SerialPortNames.Item(ComCom)
            text1.Text = GetINI("MENU", "STATUS", "", LanguageFile) & SerialPort1.PortName & GetINI("MENU", "FINDLEDTOOL", "", LanguageFile)
            Compt = False
            ' Comp reports an open failure through Compt, so the probe frame is written only to a
            ' port that opened.
            Comp()
            If Compt = False Then
                Hexsj = "1EDC000099"
                fsong(SerialPort1, Hexsj)
            End If
        End If
        ComCom = ComCom + 1

    End Sub
    ''' <summary>
    ''' The error handler turns any failure of Open into Compt = True instead of an exception.
    ''' </summary>
    Private Sub Comp()
        On Error GoTo aa
        If SerialPort1.IsOpen = False Then
            SerialPort1.Open()
        End If
        Compt = False

        Exit Sub
aa:
        Compt = True
    End Sub
    ''' <summary>
    ''' Writes Hexsj as bytes to the port; MainForm's fsong uses it too.
    ''' </summary>
    Friend Shared Sub fsong(ByVal SerialPort1 As IO.Ports.SerialPort, ByVal Hexsj As String)
        ' Each pair of hex digits becomes one byte via Val("&H.."), e.g. "1EDC000099" gives 1E DC
        ' 00 00 99. The input must be an even number of hex characters, and (a-1)/2 is exact
        ' because a is always odd.
        Dim a As Integer
        Dim mybyte As Byte()
        ReDim mybyte(Len(Hexsj) \ 2 - 1)
        For a = 1 To Len(Hexsj) Step 2
            mybyte((a - 1) / 2) = Val("&H" & Mid(Hexsj, a, 2))
        Next

        SerialPort1.Write(mybyte, 0, mybyte.Length)
    End Sub

    ''' <summary>
    ''' Same conversion as fsong, but it reads the Hexsj field and writes to SerialPort2, so Hexsj
    ''' must be fully built first.
    ''' </summary>
    Private Sub fsong1()
        Dim a As Integer
        Dim mybyte As Byte()
        ReDim mybyte(Len(Hexsj) \ 2 - 1)
        For a = 1 To Len(Hexsj) Step 2
            mybyte((a - 1) / 2) = Val("&H" & Mid(Hexsj, a, 2))
        Next

        SerialPort2.Write(mybyte, 0, mybyte.Length)
    End Sub


    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Closing raises FormClosed, which repeats the re-enable, show and focus steps below.
        Me.Close()
        MainForm.Enabled = True
        MainForm.Show()
        MainForm.PictureBox1.Focus()
    End Sub

    Private Sub LEDSysForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainForm.Enabled = True
        MainForm.Show()
        MainForm.PictureBox1.Focus()
    End Sub

    ''' <summary>
    ''' Fills the labels from LanguageFile, sets fonts and port settings, then restores the last
    ''' saved selections from System.ini.
    ''' </summary>
    Private Sub LEDSysForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = GetINI("LEDSYSForm", "SLABEL0", "", LanguageFile)
        text1.Text = GetINI("MENU", "STATUS", "", LanguageFile)
        SLABEL1.Text = GetINI("LEDSYSForm", "SLABEL1", "", LanguageFile) & ":"
        SLABEL2.Text = GetINI("LEDSYSForm", "SLABEL2", "", LanguageFile) & ":"
        SLABEL3.Text = GetINI("LEDSYSForm", "SLABEL3", "", LanguageFile) & ":"

        ComboBox4.Items.Clear()
        ComboBox4.Items.Add(GetINI("LEDSYSForm", "SLABEL4_1", "", LanguageFile))
        ComboBox4.Items.Add(GetINI("LEDSYSForm", "SLABEL4_2", "", LanguageFile))
        SLABEL4.Text = GetINI("LEDSYSForm", "SLABEL4", "", LanguageFile) & ":"

        ComboBox3.Items.Clear()
        ComboBox3.Items.Add(GetINI("LEDSYSForm", "SLABEL4_1", "", LanguageFile))
        ComboBox3.Items.Add(GetINI("LEDSYSForm", "SLABEL4_2", "", LanguageFile))
        SLABEL5.Text = GetINI("LEDSYSForm", "SLABEL5", "", LanguageFile) & ":"

        ComboBox7.Items.Clear()
        ComboBox7.Items.Add(GetINI("LEDSYSForm", "SLABEL5_1", "", LanguageFile))
        ComboBox7.Items.Add(GetINI("LEDSYSForm", "SLABEL5_2", "", LanguageFile))
        SLABEL6.Text = GetINI("LEDSYSForm", "SLABEL6", "", LanguageFile) & ":"

        Sao1.Text = GetINI("LEDSYSForm", "SLABEL7", "", LanguageFile)
        GB1.Text = GetINI("LEDSYSForm", "SLABEL8", "", LanguageFile)
        GB2.Text = GetINI("LEDSYSForm", "SLABEL9", "", LanguageFile)
        GB3.Text = GetINI("LEDSYSForm", "SLABEL10", "", LanguageFile)
        GB5.Text = GetINI("LEDSYSForm", "SLABEL12", "", LanguageFile)
        GB6.Text = GetINI("LEDSYSForm", "SLABEL13", "", LanguageFile)
        Button1.Text = GetINI("LEDSYSForm", "SLABEL14", "", LanguageFile)
        Button2.Text = GetINI("LEDSYSForm", "SLABEL17", "", LanguageFile)
        Button3.Text = GetINI("LEDSYSForm", "SLABEL18", "", LanguageFile)
        Button4.Text = GetINI("LEDSYSForm", "SLABEL19", "", LanguageFile)
        Button5.Text = GetINI("LEDSYSForm", "SLABEL20", "", LanguageFile)

        Me.Font = FontNew
        text1.Font = FontNew
        SLABEL1.Font = FontNew
        SLABEL2.Font = FontNew
        SLABEL3.Font = FontNew
        ComboBox4.Font = FontNew
        SLABEL4.Font = FontNew
        ComboBox3.Font = FontNew
        SLABEL5.Font = FontNew
        ComboBox7.Font = FontNew
        SLABEL6.Font = FontNew
        Sao1.Font = FontNew
        GB1.Font = FontNew
        GB2.Font = FontNew
        GB3.Font = FontNew
        GB5.Font = FontNew
        GB6.Font = FontNew
        Button1.Font = FontNew
        Button2.Font = FontNew
        Button3.Font = FontNew
        Button4.Font = FontNew
        Button5.Font = FontNew
        ComboBox5.Font = FontNew
        SerialPort1.BaudRate = 115200
        ' SerialPort1 waits for 10 bytes, the size of a read reply. SerialPort2 reacts to a single
        ' byte.
        SerialPort1.ReceivedBytesThreshold = 10
        SerialPort1.DataBits = 8
        SerialPort1.Parity = System.IO.Ports.Parity.None
        SerialPort1.StopBits = System.IO.Ports.StopBits.One
        SerialPort2.BaudRate = 115200
        SerialPort2.ReceivedBytesThreshold = 1
        SerialPort2.DataBits = 8
        SerialPort2.Parity = System.IO.Ports.Parity.None
        SerialPort2.StopBits = System.IO.Ports.StopBits.One
        ComboBox1.SelectedIndex = GetINI("System", "LED_Y", "", path)
        ComboBox2.SelectedIndex = GetINI("System", "LED_X", "", path)
        ComboBox4.SelectedIndex = GetINI("System", "Data", "", path)
        ComboBox3.SelectedIndex = GetINI("System", "OE", "", path)
        ComboBox7.SelectedIndex = GetINI("System", "Color", "", path)
        ComboBox6.SelectedIndex = GetINI("System", "RG_Color", "", path)
        ComboBox8.SelectedIndex = GetINI("System", "ID", "", path)
        Dim s1 As String
        ' Restoring the scan radio fires its CheckedChanged handler, which fills ComboBox5 before
        ' its saved index is applied below.
        s1 = GetINI("System", "Scan", "", path)
        Select Case s1
            Case "16"
                Sao16.Checked = True
            Case "8"
                Sao8.Checked = True
            Case "4"
                Sao4.Checked = True
            Case "1"
                Sao1.Checked = True
            Case Else
                Sao16.Checked = True
        End Select
        ComboBox5.SelectedIndex = GetINI("System", "Alignment mode", "", path)
        GB3.Enabled = False
        Me.Top = MainForm.Top + 80
        Me.Left = MainForm.Left + 65
        ' MainForm stays disabled while this form is open, and both close paths re-enable it.
        MainForm.Enabled = False
        Button2.Enabled = True
    End Sub

    ''' <summary>
    ''' Builds the settings frame from the controls in the same byte order that ONMLoadA decodes,
    ''' sends it on SerialPort2, and starts Timer2 to wait for "CC" or "EE".
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        On Error GoTo b
        Button2.Enabled = False
        Dim ycom As String = ""
        text1.Text = GetINI("COMtext", "COM_Text6", "", LanguageFile)
        LED_COM_GDT_Ture = False
        LED_Find_Com()
        LED_COM_GDT_Ture = True
        If LED_COM_Ture_Ci Then
            Dim dl1, dl2 As Short
            Dim Comstr As String = FindCOM.ListBox1.Items(0)
            dl1 = InStr(Comstr, "-") + 1
            dl2 = InStr(Comstr, "(")
            ycom = Mid(Comstr, dl1, dl2 - dl1)
            text1.Text = GetINI("COMtext", "COM_Text16", "", LanguageFile)
            SerialPort2.PortName = ycom
            If SerialPort2.IsOpen = False Then
                SerialPort2.Open()
            End If
            Dim ID As String = ""
            Dim b As String
            Hexsj = ""
            ' Width is padded to four hex digits: 320 gives Hex "140", which becomes "0140".
            b = Val(ComboBox2.Text)
            If b < 16 Then
                ID = "000" & Hex(b)
            End If
            If b > 15 And b < 256 Then
                ID = "00" & Hex(b)
            End If
            If b > 255 And b < 4096 Then
                ID = "0" & Hex(b)
            End If
            If b > 4095 Then
                ID = Hex(b)
            End If

            ' ID byte is the 1-based list position in two hex digits: index 0 gives "01", and
            ' index 15 gives "10".
            If ComboBox8.SelectedIndex() + 1 < 16 Then
                Hexsj = "0" & Hex(ComboBox8.SelectedIndex() + 1)
            Else
                Hexsj = Hex(ComboBox8.SelectedIndex() + 1)
            End If
            Hexsj = Hexsj & ID

            b = Val(ComboBox1.Text)
            If b < 16 Then
                b = "0" & Hex(b)
            Else
                b = Hex(b)
            End If

            Hexsj = Hexsj & b

            ' "0" & index makes a single byte only for indexes 0-9, and ONMLoadA reads back just
            ' the second digit.
            Hexsj = Hexsj & "0" & ComboBox7.SelectedIndex()
            Hexsj = Hexsj & "0" & ComboBox4.SelectedIndex()
            Hexsj = Hexsj & "0" & ComboBox3.SelectedIndex()
            Dim bt As String
            bt = ""
            ' Scan byte "10", "08" or "04". Sao1, or no choice, falls back to "10".
            If Sao16.Checked = True Then
                bt = "10"
            Else
                If Sao8.Checked = True Then
                    bt = "08"
                Else
                    If Sao4.Checked = True Then
                        bt = "04"
                    Else
                        bt = "10"
                    End If

                End If

            End If
            Hexsj = Hexsj & bt
            ' Val takes the leading number of the alignment item's text. Text starting "2.1" gives
            ' "21", "2" gives "20", and no number gives "00", which are the values ONMLoadA maps
            ' back to list indexes.
            bt = Val(ComboBox5.Text)
            Dim yy As String
            If bt = 0 Then
                yy = "00"
            Else
                yy = Mid(bt, 1, 1)
                If bt.Length = 1 Then
                    yy = yy & "0"
                Else
                    yy = yy & Mid(bt, 3, 1)
                End If
            End If
            Hexsj = Hexsj & yy
            Hexsj = Hexsj & "0" & ComboBox6.SelectedIndex()
            Dim numb As String
            numb = ""
            ' "FA0000" is prefixed to the payload and the result passed through MainForm.Usa_Zy.
            ' The frame is then numb plus MainForm.JYda(numb), framed by 7E on both sides.
            numb = MainForm.Usa_Zy("FA0000" & Hexsj)
            Hexsj = ""
            Hexsj = "7E" & numb & MainForm.JYda(numb) & "7E"
            fsong1()
            Timer2.Enabled = True
        Else
            text1.Text = GetINI("COMtext", "COM_Text9", "", LanguageFile)
            Button2.Enabled = True
        End If

        Exit Sub
b:
        text1.Text = GetINI("COMtext", "COM_Text15", "", LanguageFile)
        Button2.Enabled = True
    End Sub

    ''' <summary>
    ''' Writes every selection to System.ini. If several scan radios were somehow checked, the last
    ''' test wins, and if none is checked Scan is saved as "". LED_Y and LED_X are stored as list
    ''' indexes, matching how Load restores them.
    ''' </summary>
    Public Function LED_SavePC() As Integer
        Dim d1 As String = ""
        If Sao16.Checked Then
            d1 = "16"
        End If
        If Sao8.Checked Then
            d1 = "8"
        End If
        If Sao4.Checked Then
            d1 = "4"
        End If
        If Sao1.Checked Then
            d1 = "1"
        End If

        WriteINI("System", "Scan", d1, path)
        ' ComboBox5's index is saved under both ScanFormat and "Alignment mode", and Load reads
        ' only the latter.
        d1 = ComboBox5.SelectedIndex()
        WriteINI("System", "ScanFormat", d1, path)

        WriteINI("System", "ID", ComboBox8.SelectedIndex(), path)
        WriteINI("System", "RG_Color", ComboBox6.SelectedIndex(), path)
        WriteINI("System", "OE", ComboBox3.SelectedIndex(), path)
        WriteINI("System", "Data", ComboBox4.SelectedIndex(), path)
        WriteINI("System", "Color", ComboBox7.SelectedIndex(), path)
        WriteINI("System", "Alignment mode", ComboBox5.SelectedIndex(), path)
        WriteINI("System", "LED_Y", ComboBox1.SelectedIndex(), path)
        WriteINI("System", "LED_X", ComboBox2.SelectedIndex(), path)
    End Function

    ''' <summary>
    ''' Reply timeout for both Button2 and Button3. It runs once, shows COM_Text17, re-enables both
    ''' buttons and closes whichever port is open.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Timer2.Enabled = False

        text1.Text = GetINI("COMtext", "COM_Text17", "", LanguageFile)
        Button3.Enabled = True
        Button2.Enabled = True
        If SerialPort1.IsOpen = True Then SerialPort1.Close()
        If SerialPort2.IsOpen = True Then SerialPort2.Close()
    End Sub

    ''' <summary>
    ''' Sao4 offers three alignment choices, while Sao16 and Sao8 offer one each. Each resets the
    ''' selection to 0, which redraws the picture through ComboBox5_SelectedIndexChanged.
    ''' </summary>
    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sao4.CheckedChanged
        If Sao4.Checked = True Then
            ComboBox5.Items.Clear()
            ComboBox5.Items.Add(GetINI("LEDSYSForm", "SLABEL13_2_0", "", LanguageFile))
            ComboBox5.Items.Add(GetINI("LEDSYSForm", "SLABEL13_2_1", "", LanguageFile))
            ComboBox5.Items.Add(GetINI("LEDSYSForm", "SLABEL13_2_2", "", LanguageFile))
            ComboBox5.SelectedIndex = 0
        End If
    End Sub

    Private Sub Sao16_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sao16.CheckedChanged
        If Sao16.Checked = True Then
            ComboBox5.Items.Clear()
            ComboBox5.Items.Add(GetINI("LEDSYSForm", "SLABEL13_0_0", "", LanguageFile))

            ComboBox5.SelectedIndex = 0
        End If
    End Sub

    Private Sub Sao8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sao8.CheckedChanged
        If Sao8.Checked = True Then
            ComboBox5.Items.Clear()
            ComboBox5.Items.Add(GetINI("LEDSYSForm", "SLABEL13_1_0", "", LanguageFile))
            ComboBox5.SelectedIndex = 0
        End If
    End Sub

    Private Sub ComboBox5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox5.SelectedIndexChanged
        ' The picture is chosen by matching the visible text against the LanguageFile strings. If
        ' two keys share the same text the first case wins, and no match leaves the picture
        ' unchanged.
        Select Case ComboBox5.Text
            Case GetINI("LEDSYSForm", "SLABEL13_0_0", "", LanguageFile)
                Pi1.Image = ImageList1.Images(0)
            Case GetINI("LEDSYSForm", "SLABEL13_1_0", "", LanguageFile)
                Pi1.Image = ImageList1.Images(1)
            Case GetINI("LEDSYSForm", "SLABEL13_2_0", "", LanguageFile)
                Pi1.Image = ImageList1.Images(2)
            Case GetINI("LEDSYSForm", "SLABEL13_2_1", "", LanguageFile)
                Pi1.Image = ImageList1.Images(3)
            Case GetINI("LEDSYSForm", "SLABEL13_2_2", "", LanguageFile)
                Pi1.Image = ImageList1.Images(4)
        End Select
    End Sub
End Class
