''' <summary>
''' Edits display and serial settings kept in System.ini beside the executable, and tests whether a
''' controller answers on a serial port. A test either sends one fixed frame on the chosen port and
''' arms Timer2 as a timeout, or, when the prompt entry is selected, lets Timer1 try each port name
''' in turn. Bytes from SerialPort1_DataReceived are handed by BeginInvoke to ONMLoadB on the UI
''' thread, which gathers them as hex text in strData. A 16-character reply starting with CC stops
''' both timers, fills the size and colour boxes and closes the port. Form5_Load sets the port
''' parameters, so it runs before any test.
''' </summary>
Public Class SysForm
    Dim path As String
    ''' <summary>
    ''' Hex text of the next frame; PcomFS reads it, so callers assign it first.
    ''' </summary>
    Dim Hexsj As String
    Dim mRecvByte() As Byte
    Dim strData As String
    Dim strDat As String
    ''' <summary>
    ''' Set by Comp: True when opening SerialPort1 raised an error.
    ''' </summary>
    Dim Compt As Boolean
    ''' <summary>
    ''' True once a valid reply arrived; Timer1 checks it before reporting that the scan failed.
    ''' </summary>
    Dim ComS As Boolean
    ''' <summary>
    ''' Index into the system port names for the next Timer1 probe.
    ''' </summary>
    Dim ComCom As Integer
    Dim Com_END As Boolean
    ''' <summary>
    ''' True only after Form5_Load has finished; Button3 saves the port choice only then.
    ''' </summary>
    Dim KJ_ON As Boolean

    Public Sub New()
        path = My.Application.Info.DirectoryPath & "\System.ini"
        Compt = False
        ComS = False
        Com_END = False
        KJ_ON = False
        InitializeComponent()
    End Sub

    Private Sub PcomFS()
        ' Two hex characters make one byte, so "0A1B" gives b(0)=10 and b(1)=27; Hexsj must have
        ' even length.
        Dim b(Len(Hexsj) \ 2 - 1) As Byte
        For n = 1 To Len(Hexsj) Step 2 '字符串分解成字节数组
            ' n is always odd, so (n - 1) / 2 is an exact whole index: 0, 1, 2, ...
            b((n - 1) / 2) = Val("&H" & Mid(Hexsj, n, 2))
        Next n
        SerialPort1.Write(b, 0, b.Length)
    End Sub

    Private Sub SerialPort1_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived
        Dim s As Integer
        ' Reads everything buffered so far, which may be only part of a reply.
        s = SerialPort1.BytesToRead  '获取接收缓冲区大小 
        Dim buf(s - 1) As Byte       '调整接收缓冲区大小 
        SerialPort1.Read(buf, 0, s)
        ' The event runs on a worker thread, so the buffer is passed as sender to run ONMLoadB on
        ' the UI thread, where the controls can be touched.
        BeginInvoke(New EventHandler(AddressOf ONMLoadB), buf, EventArgs.Empty)
    End Sub

    Sub ONMLoadB(ByVal sender As System.Object, ByVal e As System.EventArgs)
        mRecvByte = sender
        For i = 0 To UBound(mRecvByte)
            ' Each byte becomes two characters: 5 gives "05", 200 gives "C8", so strData length is
            ' twice the byte count.
            strData = strData & IIf(mRecvByte(i) > 15, Hex(mRecvByte(i)), "0" & Hex(mRecvByte(i)))
        Next
        ' 16 characters are 8 bytes, the same count as ReceivedBytesThreshold; partial chunks keep
        ' accumulating across calls until then.
        If strData.Length = 16 Then
            If Mid(strData, 1, 2) = "CC" Then
                Timer1.Enabled = False
                Timer2.Enabled = False
                ComS = True
                Com_END = True
                Button5.Enabled = True
                ' Characters 7-10 are bytes 3 and 4 (counting from 0); the result for byte 3 times
                ' 256 plus that for byte 4 gives the width, and byte 5 gives the height.
                LED_X = HexToDec(Mid(strData, 7, 2)) * 256 + HexToDec(Mid(strData, 9, 2))
                LED_Y = HexToDec(Mid(strData, 11, 2))
                ComboBox6.Text = LED_X
                ComboBox5.Text = LED_Y
                ' Character 14 is the low hex digit of byte 6, used as the colour index; the list
                ' holds two entries, so only 0 or 1 fit.
                ComboBox8.SelectedIndex = Val(Mid(strData, 14, 1))
                ' Closing here lets the next test or Timer1 reopen the port cleanly.
                If SerialPort1.IsOpen Then SerialPort1.Close()
                Text1.Text = GetINI("SYSForm", "YLABEL19", "", LanguageFile) & SerialPort1.PortName
                strData = ""
            End If
        End If
        ' Drops 16 or more characters that were not a valid reply, so a bad frame does not block
        ' the next one.
        If strData.Length >= 16 Then strData = ""
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Com_ID_Red()
    End Sub

    '串口设置界面的通讯测试
    Public Function Com_ID_Red() As Integer
        ' Stays disabled until the test ends by reply, timeout or finished scan.
        Button5.Enabled = False
        Text1.Text = GetINI("COMtext", "COM_Text16", "", LanguageFile)
        ' Index 0 is the prompt entry added in Form5_Load and Button4, and it means scan every
        ' port.
        If ComboBox2.SelectedIndex = 0 Then
            ComS = False
            Com_END = False
            ComCom = 0
            strData = ""
            Timer1.Enabled = True
        Else
            Compt = False
            strData = ""
            SerialPort1.PortName = ComboBox2.Text
            ' Comp opens the port and sets Compt instead of throwing.
            Comp()
            If Compt = False Then
                If SerialPort1.IsOpen = False Then SerialPort1.Open()
                Hexsj = "7EF2000000F27E"
                Call PcomFS()
                ' Timer2 is the timeout; if no reply stops it first, its tick reports failure.
                Timer2.Enabled = True
            Else
                Button5.Enabled = True
                Text1.Text = GetINI("COMtext", "COM_Text12", "", LanguageFile) '! 通讯失败
            End If
        End If
    End Function
    Private Sub Comp()  '判断串口
        ' Any error from Open, such as a busy or missing port, jumps to L0.
        On Error GoTo L0
        If SerialPort1.IsOpen = False Then SerialPort1.Open()
        Compt = False
        Exit Sub
L0:
        Compt = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' ComCom past the last port index means every port was tried; failure is reported only if
        ' no reply arrived.
        If ComCom > My.Computer.Ports.SerialPortNames.Count - 1 Then
            If ComS = False Then
                Timer1.Enabled = False
                Button5.Enabled = True
                If SerialPort1.IsOpen = True Then SerialPort1.Close()
                Text1.Text = GetINI("COMtext", "COM_Text17", "", LanguageFile)
                Com_END = True
            End If
        Else
            ' PortName cannot be changed while the port is open, so the previous port is closed
            ' first.
            If SerialPort1.IsOpen = True Then SerialPort1.Close()
            SerialPort1.PortName = My.Computer.Ports.SerialPortNames(ComCom)
            Compt = False
            Comp()
            ' Ports that fail to open are skipped, yet ComCom still advances.
            If Compt = False Then
                Hexsj = "7EF2000000F27E"
                Call PcomFS()
            End If
        End If
        ' With two ports, ticks 1 and 2 probe ports 0 and 1, and tick 3 sees ComCom=2 > 1 and ends
        ' the scan.
        ComCom = ComCom + 1
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' One-shot: a single tick ends the test.
        Timer2.Enabled = False
        Button5.Enabled = True
        If SerialPort1.IsOpen = True Then SerialPort1.Close()
        Text1.Text = GetINI("SYSForm", "YLABEL20", "", LanguageFile) '! 通讯失败
    End Sub

    Private Sub Form5_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Restores the main form whichever way this form closes.
        MainForm.Enabled = True                         '使链接窗口可用
        MainForm.Show()                                 '显示链接窗口
        MainForm.PictureBox1.Focus()                    '链接窗口获取焦点
    End Sub
    Private Sub Form5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Text1.Text = GetINI("MENU", "STATUS", "", LanguageFile) '获取：状态:
        Me.Text = GetINI("SYSForm", "YLABEL0", "", LanguageFile) '系统参数配置
        YLABEL1.Text = GetINI("SYSForm", "YLABEL1", "", LanguageFile) '显示屏列表
        YLABEL2.Text = GetINI("SYSForm", "YLABEL2", "", LanguageFile) '通讯方式:
        YLABEL3.Text = GetINI("SYSForm", "YLABEL3", "", LanguageFile) '串口号:
        YLABEL4.Text = GetINI("SYSForm", "YLABEL4", "", LanguageFile) '波特率:
        YLABEL5.Text = GetINI("SYSForm", "YLABEL5", "", LanguageFile) '显示屏名称: 
        YLABEL6.Text = GetINI("SYSForm", "YLABEL6", "", LanguageFile) '屏幕长度:
        YLABEL7.Text = GetINI("SYSForm", "YLABEL7", "", LanguageFile) '屏幕高度:
        YLABEL8.Text = GetINI("SYSForm", "YLABEL8", "", LanguageFile) '控制卡ID:
        YLABEL9.Text = GetINI("SYSForm", "YLABEL9", "", LanguageFile) '屏幕颜色:
        ComboBox8.Items.Clear()                   '屏幕颜色
        ComboBox8.Items.Add(GetINI("LEDSYSForm", "SLABEL5_1", "", LanguageFile)) '读取屏幕色彩的单基色
        ComboBox8.Items.Add(GetINI("LEDSYSForm", "SLABEL5_2", "", LanguageFile)) '读取屏幕色彩的双基色
        GB1.Text = GetINI("SYSForm", "YLABEL10", "", LanguageFile) '串口设置
        GB2.Text = GetINI("SYSForm", "YLABEL11", "", LanguageFile) '软件系统设置
        Button4.Text = GetINI("SYSForm", "YLABEL12", "", LanguageFile) '刷新串口列表
        Button1.Text = GetINI("SYSForm", "YLABEL13", "", LanguageFile) '增加
        Button2.Text = GetINI("SYSForm", "YLABEL14", "", LanguageFile) '删除
        Button3.Text = GetINI("SYSForm", "YLABEL15", "", LanguageFile) '确定
        Button5.Text = GetINI("SYSForm", "YLABEL16", "", LanguageFile) '测试
        TreeView1.Nodes.Add(GetINI("SYSForm", "YLABEL18", "", LanguageFile)) '标题：显示屏列表
        TextBox1.Text = ""
        Timer2.Enabled = False
        KJ_ON = False
        ComboBox2.Items.Add(GetINI("SYSForm", "YLABEL17", "", LanguageFile)) '请选择串口号
        For s = 0 To My.Computer.Ports.SerialPortNames.Count - 1
            ComboBox2.Items.Add(My.Computer.Ports.SerialPortNames(s))
        Next '将其属于 System.IO.Ports.SerialPort 类的所有串口名称添加到 ComboBox 控件中
        ' Values saved by Button3 are list indexes, converted back from INI text.
        ComboBox5.SelectedIndex = (GetINI("System", "LED_Y", "", path)) '屏幕高度
        ComboBox6.SelectedIndex = (GetINI("System", "LED_X", "", path)) '屏幕长度
        ComboBox8.SelectedIndex = (GetINI("System", "Color", "", path)) '屏幕颜色
        ComboBox1.SelectedIndex = (GetINI("System", "232RS485", "", path)) '通讯方式
        ' Index 0 of the communication mode leaves the card ID box disabled.
        If ComboBox1.SelectedIndex = 0 Then
            ComboBox7.Enabled = False '控制卡ID
        Else
            ComboBox7.Enabled = True '控制卡ID
        End If
        ' Entry 0 is the prompt, so saved index N is valid when at least N port names exist;
        ' otherwise the prompt is selected.
        If My.Computer.Ports.SerialPortNames.Count >= GetINI("System", "COM", "", path) Then
            ComboBox2.SelectedIndex = (GetINI("System", "COM", "", path)) '串口号
        Else
            ComboBox2.SelectedIndex = 0
        End If
        ComboBox3.SelectedIndex = 0 '串口波特率
        ComboBox3.Enabled = False
        ComboBox7.SelectedIndex = (GetINI("System", "ID", "", path)) '控制卡ID
        SerialPort1.BaudRate = 115200   '设置波特率为115200
        ' The DataReceived event waits for 8 bytes, the reply length checked in ONMLoadB.
        SerialPort1.ReceivedBytesThreshold = 8 '串口接收缓冲最小的数据
        SerialPort1.DataBits = 8 '设置数据位为8
        SerialPort1.Parity = IO.Ports.Parity.None '设置串口无校验
        SerialPort1.StopBits = IO.Ports.StopBits.One '设置停止位为1
        Me.Top = MainForm.Top + 70
        Me.Left = MainForm.Left + 95
        ' Set last so Button3 knows the list and saved indexes are loaded.
        KJ_ON = True
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ComboBox2.Items.Clear() '清除控件中所有项目
        ComboBox2.Items.Add(GetINI("SYSForm", "YLABEL17", "", LanguageFile))
        For h = 0 To My.Computer.Ports.SerialPortNames.Count - 1
            ComboBox2.Items.Add(My.Computer.Ports.SerialPortNames(h))
        Next
        ' The list may have changed, so the selection returns to the prompt.
        ComboBox2.SelectedIndex = 0
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim i As Integer
        i = ComboBox2.SelectedIndex
        If KJ_ON = True Then    '保存串口号
            ' With the prompt selected, "Com0" is saved and the main form's port is left
            ' unchanged.
            If i = 0 Then
                WriteINI("System", "SCom", "Com0", path) '串口号
            Else
                Com_Nuber = ComboBox2.Text '串口号
                WriteINI("System", "SCom", ComboBox2.Text, path) '串口号
                MainForm.SerialPort1.PortName = ComboBox2.Text  '设置串口号
            End If
            ' Saves the list index that Form5_Load reads back for ComboBox2.
            WriteINI("System", "COM", i, path)
        End If
        WriteINI("System", "232RS485", ComboBox1.SelectedIndex, path) '通讯方式
        WriteINI("System", "LED_X", ComboBox6.SelectedIndex, path)   '屏长度
        WriteINI("System", "LED_Y", ComboBox5.SelectedIndex, path)   '屏高度
        WriteINI("System", "Color", ComboBox8.SelectedIndex, path)   '屏颜色
        WriteINI("System", "ID", ComboBox7.SelectedIndex, path)      'ID
        WriteINI("System", "LEDname", TextBox1.Text, path)           '显示屏名称
        ' Close also raises FormClosed, which restores the main form as well.
        Me.Close()
        MainForm.Enabled = True                         '使链接窗口可用
        MainForm.Show()                                 '显示链接窗口
        MainForm.PictureBox1.Focus()                    '链接窗口获取焦点
    End Sub

End Class
