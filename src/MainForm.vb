' Holds the designer-managed part of the main form: its menu items and a rich text box, state for
' working with a HID device through Win32 file handles, and Win32 imports for display settings and
' text measurement. The device fields record whether a device is detected, its path name, and
' separate read and write handles. GetStringSize measures text through TextRenderer, not through
' the GDI imports.
Imports System.Runtime.InteropServices
Imports Microsoft.Win32.SafeHandles
Imports System.Runtime.InteropServices.Marshal
Imports Microsoft.VisualBasic.Compatibility
Imports System.Environment
Imports System.IO.Ports
Imports System.IO.Stream
Imports System.Threading
Imports Microsoft.Win32  '添加"Microsoft.win32.Registry"空间"Mycomputer"   
Imports System.Management '添加“System.Management.dll”控件

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers elsewhere in this partial class attach to these items through
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents A12Tool As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SendRTF As System.Windows.Forms.RichTextBox
    Friend WithEvents ATO3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ATO4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ATO5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ATO6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ATO7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ATO8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ATO9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ATO19 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ATO21 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ATO22 As System.Windows.Forms.ToolStripMenuItem

    '-------------------公共定义程序------------------
    '记录设备通知时返回的句柄，用于后续的取消功能
    Dim deviceNotificationHandle As System.IntPtr
    '表示只能排斥访问设备
    Dim exclusiveAccess As Boolean
    '定义设备的句柄------用于读功能
    Dim hidHandle As Microsoft.Win32.SafeHandles.SafeFileHandle
    '用于标示硬件名称
    Dim hidUsage As String
    '表示Hid设备是否连接
    Dim myDeviceDetected As Boolean
    '用于表示设备路径名 
    Dim myDevicePathName As String
    '定义读写句柄，用于与hidHandle相同
    Dim readHandle As Microsoft.Win32.SafeHandles.SafeFileHandle
    Dim writeHandle As Microsoft.Win32.SafeHandles.SafeFileHandle
    ''' <summary>
    ''' Like every reference field here, it starts as Nothing until assigned.
    ''' </summary>
    Friend FrmMy As MainForm
    '定义预定义常量字段(使字体平滑常数)
    ''' <summary>
    ''' This binds to the ANSI entry point, and the UINT parameters are declared as 32-bit
    ''' Integer values.
    ''' </summary>
    Public Declare Function SystemParametersInfo Lib "user32.dll" Alias "SystemParametersInfoA" (ByVal uiAction As Integer, ByVal uiParam As Integer, ByRef pvParam As Long, ByVal fWinIni As Integer) As Boolean
    ''' <summary>
    ''' A DC from GetWindowDC must be handed back through ReleaseDC with the same window handle.
    ''' </summary>
    Private Declare Function GetWindowDC Lib "user32" (ByVal hwnd As Integer) As Integer
    ''' <summary>
    ''' The ANSI alias marshals lpsz as ANSI. lpSize receives the width and height of the first
    ''' cbString characters in the DC's selected font.
    ''' </summary>
    Private Declare Function GetTextExtentPoint32 Lib "gdi32" Alias "GetTextExtentPoint32A" (ByVal hdc As Integer, ByVal lpsz As String, ByVal cbString As Integer, ByRef lpSize As Size) As Long
    Private Declare Function ReleaseDC Lib "user32" (ByVal hwnd As Integer, ByVal hdc As Integer) As Integer
    ''' <summary>
    ''' Returns the previously selected object, so a caller can restore it afterwards.
    ''' </summary>
    Private Declare Function SelectObject Lib "gdi32" (ByVal hdc As Integer, ByVal hObject As Integer) As Integer
    Private Declare Function GetSystemDefaultLCID Lib "kernel32" () As Integer
    '------------初始化单片机字符串-------------------------
    '------------------------------------------
    Dim LED_B_C_F_long As Short
    Dim Hexsj As String

    Dim mRecvByte As Byte()
    Dim strData As String
    Dim strDat As String

    ''' <summary>
    ''' Size.Empty sets no bounds on the measurement, and NoPadding drops the side padding that
    ''' TextRenderer adds by default. vFont is passed ByRef but is never reassigned.
    ''' </summary>
    Public Function GetStringSize(ByVal vText As String, ByRef vFont As Font) As Size
        Return TextRenderer.MeasureText(vText, vFont, Size.Empty, TextFormatFlags.NoPadding)
    End Function
End Class
