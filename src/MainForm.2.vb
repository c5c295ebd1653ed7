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

End Class
