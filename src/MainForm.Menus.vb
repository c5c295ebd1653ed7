Imports System
Imports System.ComponentModel
Imports System.Management

Partial Public Class MainForm
	Inherits System.Windows.Forms.Form

	'MyBase is base class of MainForm = Form  

#Region "Constructor/Destructor"
    Public Sub New()
        ' The Me.InitializeComponent call is required for Windows Forms designer support.
        Me.InitializeComponent()
    End Sub

	<System.Diagnostics.DebuggerNonUserCode()>
	Protected Overrides Sub Dispose(disposing As Boolean)
		Try
			' When disposing is False the call comes from the finalizer, so other managed objects
			' must not be touched.
			If disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			' Runs in Finally so the base Form is still disposed even if disposing the designer
			' components throws.
			MyBase.Dispose(disposing)
		End Try
	End Sub
#End Region

	'MainForm components and Constructor
	'Debug Class
	Private MyDebugging As Debugging = New Debugging()
	'Device Manage Class
	Private MyDeviceManagement As DeviceManagement = New DeviceManagement()
	Private MyHid As Hid = New Hid() 

	Public SPI_SETFONTSMOOTHING = 75 '设置
	Public SPIF_UPDATEINIFILE = 1
	 
	'自定义变量值－－－－－－－－－－－－－－－－－－－－－－－－－－
	Private Font_Size_Str() As String = New String(10) {"6", "7", "8", "8.1", "9", "10", "11", "12", "13", "14", "15"}
	''' <summary>
	''' Offsets run from -8 to 8, so index i means a shift of i - 8 and index 8 means none.
	''' </summary>
	Private LED_Y_P() As String = New String(16) {"-8", "-7", "-6", "-5", "-4", "-3", "-2", "-1", "0", "1", "2", "3", "4", "5", "6", "7", "8"} '屏幕Y上移下移
	Private LED_Language_ci As Short = 0
	Private TS_ini As Boolean = False
	Private LED_Ypian As Integer = 0 '屏幕移动Y轴
	Private LED_JM_DQ As Integer = 0 '静码当前屏
	Private Text_Judge1 As Boolean = False '判断光标选择是第一行正下上移动 
	''' <summary>
	''' StartupPath has no trailing separator, hence the leading backslash.
	''' </summary>
	Private SySpath As String = My.Application.Info.DirectoryPath + "\System.ini"
	Private SendData_DF_Ci As Short = 0 ' SendDataCi 动画发数据时有用
	Private FaLED_data(16) As String ' 发送数据
	Private FaIcom(10) As Short ' 发送数据 图标
	Private Gif_bo(10) As Boolean '判断发送的是否是GIF
	Private Flash_Ture As Boolean = False
	''' <summary>
	''' VB bounds are inclusive, so this holds 101 entries, indexes 0 to 100.
	''' </summary>
	Private Usa_Ci(100) As Short ' 每个转换的USB字符个数（宽度）
	Private Usa_Cii As Short = 0 '字符个数
	Private Usa_Char As String = "" ' 转换完后的字符
	Private Usa_JS As Short = 0 '字符串长度 
	Private Hexdata(100) As String '发送的数据 切割转换成16进制发送
	Private HexdataFlash As String = ""
	Private Hex_Flash_Bool As Boolean = False '判断发送的是Flash
	Private Pzdata As String = ""
	Private PingShu As Short = 0 '屏幕总数
	Private Palydata As String = ""
	Private Flashdata As String = ""
	Private T1 As Integer = 0
	Private TP1 As Integer = 0
	Private Pag As Short = 0
	Private StrData1 As String = ""
	Private Eixt As Integer = 3
	Private Gund As Integer = 0
	''' <summary>
	''' The program file that Open or Save As last named, where Save writes. DataFile stays the work
	''' copy that the editors write and the next start reads.
	''' </summary>
	Private LED_File As String = ""

    Private Sub NewFile1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewFile1.Click
        RTF1.Text = ""
        LED_File = ""
        La_Text()
        Program_ini()
    End Sub

    Private Sub OpenFile1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenFile1.Click
        Dim openFileDialog As New OpenFileDialog()
        openFileDialog.Filter = "LED files (*.LEDF)|*.LEDF"
        If openFileDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            LED_File = openFileDialog.FileName
            RTF1.Text = IO.File.ReadAllText(LED_File)
            La_Text()
            Program_ini()
        End If
    End Sub

    ''' <summary>
    ''' Save asks for a name only while the program has none, Save As always.
    ''' </summary>
    Private Sub SaveFile1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveFile1.Click, asSaveFile1.Click
        If sender Is asSaveFile1 Or LED_File = "" Then
            Dim saveFileDialog As New SaveFileDialog()
            saveFileDialog.Filter = "LED files (*.LEDF)|*.LEDF"
            If saveFileDialog.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Exit Sub
            LED_File = saveFileDialog.FileName
        End If
        IO.File.WriteAllText(LED_File, RTF1.Text)
    End Sub

    ''' <summary>
    ''' LTOOLS1 to LTOOLS3 name the shipped files, LTOOLS4 to LTOOLS15 carry the name of a further
    ''' file, and LTOOLS0 picks by the system culture. The choice is kept in System.ini for the next
    ''' start and shown at once.
    ''' </summary>
    Private Sub LTOOLS0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LTOOLS0.Click, LTOOLS1.Click, LTOOLS2.Click, LTOOLS3.Click, LTOOLS4.Click, LTOOLS5.Click, LTOOLS6.Click, LTOOLS7.Click, LTOOLS8.Click, LTOOLS9.Click, LTOOLS10.Click, LTOOLS11.Click, LTOOLS12.Click, LTOOLS13.Click, LTOOLS14.Click, LTOOLS15.Click
        Dim lang As String = CType(sender, ToolStripMenuItem).Text & ".ini"
        Select Case CType(sender, ToolStripMenuItem).Name
            Case "LTOOLS0"
                ' The culture's LCID has the numbers GetSystemDefaultLCID gives on Windows.
                Select Case Globalization.CultureInfo.CurrentCulture.LCID
                    Case 2052, 4100 : lang = "Simplified Chinese.ini"
                    Case 1028, 3076, 5124 : lang = "Traditional Chinese.ini"
                    Case Else : lang = "English.ini"
                End Select
            Case "LTOOLS1" : lang = "English.ini"
            Case "LTOOLS2" : lang = "Simplified Chinese.ini"
            Case "LTOOLS3" : lang = "Traditional Chinese.ini"
        End Select
        LanguageFile = My.Application.Info.DirectoryPath + "\Language\" + lang
        WriteINI("System", "Language", lang, SySpath)
        SysText_ini()
        La_Text()
        Program_ini()
    End Sub

    ''' <summary>
    ''' Lists the other language files of the folder in LTOOLS4 to LTOOLS15 and hides the rest.
    ''' </summary>
    Private Sub LanguageT_DropDownOpening(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LanguageT.DropDownOpening
        Dim n As Integer = 4
        For Each f As String In IO.Directory.GetFiles(My.Application.Info.DirectoryPath + "\Language", "*.ini")
            f = IO.Path.GetFileNameWithoutExtension(f)
            If n <= 15 And f <> "English" And f <> "Simplified Chinese" And f <> "Traditional Chinese" Then
                LanguageT.DropDownItems("LTOOLS" & n).Text = f
                n += 1
            End If
        Next
        For i As Integer = 4 To 15
            LanguageT.DropDownItems("LTOOLS" & i).Visible = (i < n)
        Next
    End Sub

    ''' <summary>
    ''' A12Tool gives "A", B16Tool "B" and so on, and ToolType steps to the next of A, B, C and F.
    ''' Only A is the 48x12 sign, and only F pages through its programs; other types stay on page 1.
    ''' </summary>
    Private Sub A12Tool_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolType.Click, A12Tool.Click, B16Tool.Click, C16Tool.Click, F16Tool.Click
        Dim t As String = Mid(CType(sender, ToolStripMenuItem).Name, 1, 1)
        If sender Is ToolType Then t = Mid("ABCFA", InStr("ABCF", LED_Type) + 1, 1)
        If t = "A" Or LED_Type = "A" Then A12_Ture_Flase(t <> "A")
        LED_Type = t
        WriteINI("System", "LED_Type", t, SySpath)
        led_pag.Enabled = (LED_Type = "F") : TPage1.Enabled = led_pag.Enabled : TPage2.Enabled = led_pag.Enabled
        If LED_Type <> "F" Then led_pag.SelectedIndex = 0
        SysText_ini()
        Program_ini()
    End Sub

    Private Sub AboutTool_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutTool.Click
        MessageBox.Show(Me, Me.Text, AboutTool.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' The program is kept in DataFile for the next start.
    ''' </summary>
    Private Sub MainForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        IO.File.WriteAllText(DataFile, RTF1.Text)
    End Sub

    ''' <summary>
    ''' The ports are let go once the window is closed.
    ''' </summary>
    Private Sub MainForm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        If SerialPort1.IsOpen Then SerialPort1.Close()
        If ComSP1.IsOpen Then ComSP1.Close()
    End Sub

End Class
