' Turns rich text into a 640x16 bitmap for a 16-row LED sign and packs such bitmaps into hex
' strings at two bits per pixel. It also probes serial ports with a fixed 7-byte command, parses a
' device reply into port, type and width, and picks animation frames from resources to tile across
' the display. The functions share module-level state, above all LED_X, LED_Y, LED_Type and
' LED_Gif_Action, and the single port MainForm.ComSP1. FindCom_data sets LED_X and LED_Y, which
' TDW_Data and Txt_Gif_Data read, so it has to run before them. COM_Ture and PcomFS each open
' ComSP1, and LED_Find_Com closes it after every port so the next PortName can be set.
Imports System
Imports System.Management
Imports System.IO.Ports
Imports System.Drawing.Imaging
Imports System.Threading
Partial Module Module1

    '以下是LED部分

    Public Function P_Text_DS(ByVal Rtfstr As String, ByVal Bcolor As Color) As Bitmap
        ' Renders the RTF one character at a time through the hidden PilText box and returns the
        ' bitmap, leaving the drawn width in DTH_Text_Long.
        Dim PP As Point
        Dim PGG As Graphics
        Dim My_Ci, Str_Len As Short
        Dim IM1 As Bitmap
        Dim D_GD As Boolean
        Dim F1, F2 As String
        Dim XYs As Integer
        Dim p1 As Point
        Dim sz1, W_Size As Size
        Dim ssS As String
        Dim Xj1 As Integer
        D_GD = False
        ' Fixed 640x16 canvas; anything drawn past x = 639 is clipped.
        IM1 = New Bitmap(640, 16)
        PGG = Graphics.FromImage(IM1)
        D_Ppp = True
        MainForm.PilText.Rtf = Rtfstr

        ' A space is appended, so the box never holds fewer than one character; an empty input
        ' then reaches the length-1 check below.
        MainForm.PilText.SelectionStart = MainForm.PilText.TextLength
        MainForm.PilText.SelectedText = " "
        ' Selecting everything makes every character Bcolor in Arial 11, so the colour test in the
        ' loop passes for all characters or for none.
        MainForm.PilText.SelectAll()
        MainForm.PilText.SelectionColor = Bcolor
        MainForm.PilText.SelectionFont = New Font("Arial", 11)

        PGG.Clear(Color.Black)
        ' Input that is empty or only a space leaves the canvas black and reports a width of 0.
        If MainForm.PilText.TextLength = 1 Then
            F1 = Mid(MainForm.PilText.Text, 1, 1)
            If F1 = " " Or F1 = "" Then
                DTH_Text_Long = 0
                GoTo L99
            End If
        End If

        PP.X = 0 : PP.Y = 2 '屏幕的坐标
        Str_Len = MainForm.PilText.TextLength
        For My_Ci = 0 To MainForm.PilText.TextLength - 1
            MainForm.PilText.SelectionStart = My_Ci
            MainForm.PilText.SelectionLength = 1
            Dim ShapeFlags As TextFormatFlags = TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordBreak
            ' The point size is reused as a pixel size plus 3, so Arial 11 becomes a 14-pixel
            ' font.
            Dim Font1 As New Font(MainForm.PilText.SelectionFont.Name, MainForm.PilText.SelectionFont.Size + 3, MainForm.PilText.SelectionFont.Style, GraphicsUnit.Pixel)
            Dim point1 As New Point(PP.X, PP.Y)
            sz1 = TextRenderer.MeasureText(PGG, "D", Font1)
            ' Advance width is found by difference, which removes TextRenderer's padding: if "D"
            ' measures 14 and "Da" 22, the pen moves 8 pixels. Characters are drawn and advanced
            ' only when their colour is exactly Red, Lime or Yellow.
            W_Size = TextRenderer.MeasureText(PGG, "D" & MainForm.PilText.SelectedText, Font1)
            '负的y左移 
            If (MainForm.PilText.SelectionColor = Color.Red) Or (MainForm.PilText.SelectionColor = Color.Lime) Or (MainForm.PilText.SelectionColor = Color.Yellow) Then
                ' Asc above zero gives the top row; a character whose Asc is not positive is drawn
                ' two rows lower.
                If Asc(MainForm.PilText.SelectedText) > 0 Then
                    point1.Y = 0
                Else
                    point1.Y = 2
                End If
                ' Descender letters are lifted one row above the top so their tails fit in the 16
                ' rows.
                If MainForm.PilText.SelectedText = "y" Or MainForm.PilText.SelectedText = "j" Or MainForm.PilText.SelectedText = "g" Or MainForm.PilText.SelectedText = "p" Or MainForm.PilText.SelectedText = "q" Then
                    point1.Y = -1
                End If
                Dim Section1 As String = MainForm.PilText.SelectedText
                ' "j" is pushed one pixel right, and the pen moves with it so later characters
                ' keep their spacing.
                If MainForm.PilText.SelectedText = "j" Then
                    point1.X = point1.X + 1
                    PP.X = PP.X + 1
                End If
                '第一个字符 
                D_GD = False
                ' Both branches subtract 2, so every glyph is drawn two pixels left of the pen.
                If PP.X = 0 Then point1.X = point1.X - 2 Else point1.X = point1.X - 2
                ' This extra pixel changes only PP, so it widens the gap before the next
                ' character, not the one being drawn.
                If Section1 = "v" Or Section1 = "V" Or Section1 = "w" Or Section1 = "W" Or Section1 = "x" Or Section1 = "X" Or Section1 = "y" Or Section1 = "Y" Or Section1 = "A" Then PP.X = PP.X + 1

                TextRenderer.DrawText(PGG, MainForm.PilText.SelectedText, Font1, point1, MainForm.PilText.SelectionColor)
                PP.X = PP.X + (W_Size.Width - sz1.Width)
            End If
            Font1.Dispose()
        Next

        ' Final pen position, i.e. the pixel width of the rendered text.
        DTH_Text_Long = PP.X

L99:
        PGG.Dispose()
        Return (IM1)
    End Function


    '-------------------点图显示组-----------------------
    Public Function TDW_Data_DS(ByVal im1 As Bitmap, ByVal led_x1 As Short) As String
        ' Encodes LED_Y rows across the whole bitmap width, row by row, with four pixels per byte
        ' written as two uppercase hex digits.
        Dim strDaT As String
        Dim Bt1 As Byte
        Dim strdat_i, DCar, ir As String
        Dim P1 As Color
        Dim led_x As Integer
        Dim Dat_HexIndex As String = ""
        Dim Dat_Hex_i, x, y, z As Integer


        Dim strDatArr(16) As String
        For Dat_Hex_i = 0 To 15

            strDatArr(Dat_Hex_i) = ""
        Next
        strDaT = ""

        ' Rows are taken from the top, so the bitmap must be at least LED_Y pixels tall.
        For y = 0 To LED_Y - 1 '从其中取像素点
            For x = 0 To im1.Width - 1
                P1 = im1.GetPixel(x, y) '获取像素点的颜色
                Dat_Hex_i = P1.ToArgb
                ' Each pixel takes two bits, and earlier pixels move toward the high end of the
                ' byte.
                Bt1 = Bt1 << 2
                ' This test matches any pixel where both red and green are at least 0x84 and blue
                ' is below 0x3C; the upper bounds of 0x100 always hold for a byte.
                Dim H_Color As Boolean = (P1.G <= &H100 And P1.G >= &H84) And (P1.R <= &H100 And P1.R >= &H84) And P1.B < &H3C '红
                ' Strong green with weak red and blue. In single-colour mode (type "B", or "C"
                ' with a GIF running) it sets the same bit as the other colours.
                Dim G_Color As Boolean = (P1.G <= &H100 And P1.G >= &H9E And P1.R < &H3C And P1.B < &H3C) '绿
                If H_Color = True Then

                    If LED_Type = "B" Or (LED_Type = "C" And LED_Gif_Action = True) Then
                        Bt1 = Bt1 Or 1 '第一个函数
                    Else
                        Bt1 = Bt1 Or 3 '第二个函数加上第一个函数
                    End If

                    '2011.8.15增加 既可判断是绿又可判断是红色 
                ElseIf G_Color = True Then
                    If LED_Type = "B" Or (LED_Type = "C" And LED_Gif_Action = True) Then
                        Bt1 = Bt1 Or 1
                    Else
                        Bt1 = Bt1 Or 2 '第二个函数加上第一个函数
                    End If

                    '以上是两色其中之一的
                ElseIf (P1.R <= &H100 And P1.R >= &H9E And P1.G < &H3C And P1.B < &H3C) Then
                    ' Strong red with weak green and blue sets code 1 in both modes; any pixel
                    ' matching no test stays 0.
                    Bt1 = Bt1 Or 1

                End If

                ' After every fourth pixel the byte is emitted. In two-colour mode, yellow, green,
                ' red, black gives 3, 2, 1, 0 = binary 11100100 = "E4".
                If (x + 1) Mod 4 = 0 And x <> 0 Then
                    If Bt1 < 16 Then
                        ir = "0" & Hex$(Bt1)
                    Else
                        ir = Hex$(Bt1)
                    End If
                    strDaT = strDaT & ir
                    Bt1 = 0
                End If
            Next x
            ' Rows are joined top to bottom, each giving width/2 hex characters.
            Dat_HexIndex = Dat_HexIndex & strDaT
            strDaT = ""
        Next y

        Return (Dat_HexIndex)
    End Function


    ''' <summary>
    ''' Same pixel coding as TDW_Data_DS, but only the leftmost (led_x1 \ LED_X) panels of LED_X
    ''' columns are read, and each row's panel slices are gathered before the rows are joined.
    ''' </summary>
    Public Function TDW_Data(ByVal im1 As Bitmap, ByVal led_x1 As Short) As String
        Dim strDaT As String
        Dim Bt1 As Byte
        Dim strdat_i, DCar, ir As String
        Dim P1 As Color
        Dim Dat_HexIndex As String = ""
        Dim Dat_Hex_i, x, y, z As Integer
        Dim pl As Integer
        ' One buffer per row; only indices 0 to 15 are joined into the result, so rows beyond 16
        ' are not sent.
        Dim strDatArr(16) As String
        For pl = 0 To 15

            strDatArr(pl) = ""
        Next
        strDaT = ""

        ' Panel count uses integer division, so a partial panel is dropped. With led_x1 = 128 and
        ' LED_X = 64 there are 2 panels, giving 32 bytes per row and 1024 hex characters for 16
        ' rows.
        For pl = 0 To (led_x1 \ LED_X) - 1
            For y = 0 To LED_Y - 1 '从其中取像素点
                ' x is the absolute column, so the every-fourth-pixel split lines up with panel
                ' edges only when LED_X is a multiple of 4.
                For x = pl * LED_X To ((pl + 1) * LED_X) - 1
                    P1 = im1.GetPixel(x, y) '获取像素点的颜色
                    Dat_Hex_i = P1.ToArgb
                    Bt1 = Bt1 << 2
                    Dim H_Color As Boolean = (P1.G <= &H100 And P1.G >= &H84) And (P1.R <= &H100 And P1.R >= &H84) And P1.B < &H3C '红
                    Dim G_Color As Boolean = (P1.G <= &H100 And P1.G >= &H9E And P1.R < &H3C And P1.B < &H3C) '绿
                    If H_Color = True Then

                        If LED_Type = "B" Or (LED_Type = "C" And LED_Gif_Action = True) Then
                            Bt1 = Bt1 Or 1 '第一个函数
                        Else
                            Bt1 = Bt1 Or 3 '第二个函数加上第一个函数
                        End If

                        '2011.8.15增加 既可判断是绿又可判断是红色 
                    ElseIf G_Color = True Then
                        If LED_Type = "B" Or (LED_Type = "C" And LED_Gif_Action = True) Then
                            Bt1 = Bt1 Or 1
                        Else
                            Bt1 = Bt1 Or 2 '第二个函数加上第一个函数
                        End If

                        '以上是两色其中之一的
                    ElseIf (P1.R <= &H100 And P1.R >= &H9E And P1.G < &H3C And P1.B < &H3C) Then
                        Bt1 = Bt1 Or 1

                    End If


                    ' Same grouping as TDW_Data_DS: four 2-bit codes make one byte, padded to two
                    ' hex digits.
                    If (x + 1) Mod 4 = 0 And x <> 0 Then
                        If Bt1 < 16 Then
                            ir = "0" & Hex$(Bt1)
                        Else
                            ir = Hex$(Bt1)
                        End If
                        strDaT = strDaT & ir
                        Bt1 = 0
                    End If
                Next x
                ' Appending panel by panel keeps each row in left-to-right column order, so the
                ' result matches a straight row-major scan of the kept width.
                strDatArr(y) = strDatArr(y) & strDaT
                strDaT = ""
            Next y
        Next pl
        Dat_HexIndex = ""
        ' Rows 0 to 15 are concatenated in order, so the output always covers 16 rows.
        For z = 0 To 15
            Dat_HexIndex = Dat_HexIndex & strDatArr(z)
        Next
        Return (Dat_HexIndex)
    End Function

    ''' <summary>
    ''' Turns a hex string into bytes, reopens ComSP1 and writes the bytes only when there are
    ''' exactly seven. Returns "Com" when this succeeds and "" on any error, such as a port that
    ''' will not open.
    ''' </summary>
    Public Function PcomFS(ByVal Hexsj1 As String) As String
        On Error GoTo k9
        Dim Hd1() As Byte 'HEX16进制
        Dim c0% '参数
        Const PcomEX As String = "Com"
        On Error GoTo k9
        ' Two hex characters per byte: the 14-character probe gives 7 bytes. With an odd length
        ' the last pair indexes past the array, which ends in the error handler and "".
        ReDim Hd1(Len(Hexsj1) \ 2 - 1) '转化为16进制找BUSY
        Dim i1 As Integer
        For i1 = 1 To Len(Hexsj1) Step 2
            ' Val on "&H" plus the pair parses the two characters as hexadecimal.
            Hd1((i1 - 1) \ 2) = Val("&H" & Mid$(Hexsj1, i1, 2))
        Next
        ' The port is closed first and given 5 ms so the Open below starts from a closed state.
        If MainForm.ComSP1.IsOpen = True Then MainForm.ComSP1.Close()
        System.Threading.Thread.Sleep(5)
        My.Application.DoEvents()
        '以上是找任务的 
        MainForm.ComSP1.Open()
        ' Any other byte count opens the port without sending anything.
        If Hd1.Length = 7 Then MainForm.ComSP1.Write(Hd1, 0, Hd1.Length) '找位置

        Return (PcomEX)
' Every failure after the On Error line lands here and returns "".
k9:
        Return ("")
    End Function

    ''' <summary>
    ''' Walks every serial port name, sends the 7-byte probe on each port that opens, waits, then
    ''' closes it. The progress bar tracks the port index.
    ''' </summary>
    Public Function LED_Find_Com() As String
        Dim LED_Data_Out, comstr, i11 As String
        LED_Data_Out = ""
        comstr = ""
        If LED_COM_GDT_Ture = True Then
            MainForm.Jindu1.Visible = True
        Else
            MainForm.Jindu1.Visible = False
        End If
        System.Threading.Thread.Sleep(100)
        My.Application.DoEvents()
        '首先将进度条归零
        MainForm.Jindu1.Minimum = 0
        ' One progress step per port; Value is set to index + 1, so the last port fills the bar.
        MainForm.Jindu1.Maximum = My.Computer.Ports.SerialPortNames.Count
        FindCOM.ListBox1.Items.Clear()
        Dim COM_i As Integer
        Dim data1 As String
        LED_COM_Ture_Ci = 0 '是第几个字符在搜索时记数器
        For COM_i = 0 To My.Computer.Ports.SerialPortNames.Count - 1
            strDataS = ""
            comstr = My.Computer.Ports.SerialPortNames(COM_i)
            '以上是得到所有的COM 
            MainForm.ComSP1.PortName = comstr
            MainForm.Jindu1.Value = COM_i + 1
            ' COM_Ture returns False when Open succeeds. The port is then open already, and PcomFS
            ' closes and reopens it before writing.
            If COM_Ture() = False Then
                data1 = PcomFS("7EF2000000F27E")
                If data1 <> "" Then
                    ' After a successful send, the code pauses 100 ms and pumps messages before
                    ' the port is closed.
                    System.Threading.Thread.Sleep(100)
                    My.Application.DoEvents()
                End If
                ' Closing here leaves the port free for the next PortName.
                If MainForm.ComSP1.IsOpen = True Then MainForm.ComSP1.Close()

            End If
            '用它来定位已知发送的指令  
        Next
        MainForm.Jindu1.Visible = False
        If MainForm.ComSP1.IsOpen = True Then MainForm.ComSP1.Close()
        Return (LED_Data_Out)
    End Function

    ''' <summary>
    ''' Tries to open ComSP1. Returns False when the port opens, leaving it open, and True when Open
    ''' throws.
    ''' </summary>
    Public Function COM_Ture() As Boolean
        On Error GoTo COM_Ture_O
        Dim Ty1 As Boolean = False
        MainForm.ComSP1.Open()
        Return (Ty1)
COM_Ture_O:
        Return True
    End Function

    ''' <summary>
    ''' Example reply "ABC64Z-COM3(9)": type is all before the first "-" ("ABC64Z"), port runs from
    ''' after the first "-" to "(" ("COM3"), LED_X is the text from the 4th character up to two before
    ''' "-" (64), and "9" from inside the parentheses is returned.
    ''' </summary>
    Public Function FindCom_data(ByVal comstr As String) As String
        Dim Y As String
        Dim Yt As Short
        Dim Yc As Short

        Dim C_i As Short
        ' InStr returns 0 when "-", "(" or ")" is missing. A Mid length then goes negative and
        ' throws, and this function has no handler, so the reply must contain all three.
        C_i = InStr(comstr, "-")
        Yt = InStr(comstr, "-") + 1 '已经获得了返回的参数
        Yc = InStr(comstr, "(")
        ' Besides returning the parenthesised value, this updates the toolbar, Com_Nuber, the type
        ' label, LED_Y, LED_X and Find_Com_ID_data, so calling it switches the active port
        ' settings.
        MainForm.ComTool1.Image = MainForm.SysI.Images.Item(0)
        MainForm.ComTool1.Text = Mid(comstr, Yt, Yc - Yt)
        Com_Nuber = Mid(comstr, Yt, Yc - Yt)
        MainForm.Type1.Text = " Type:" & Mid(comstr, 1, C_i - 1)
        Y = Mid(comstr, 2, C_i - 2)
        LED_Y = 16 '固定位16点
        LED_X = Mid(Y, 3, C_i - 5)
        ' C_i is reused here for the position of "(".
        C_i = InStr(comstr, "(")
        Dim Yz As Short = InStr(comstr, ")")
        Find_Com_ID_data = comstr
        Y = Mid(comstr, C_i + 1, Yz - C_i - 1)

        Return (Y)
    End Function

    ''' <summary>
    ''' Linear search of FindCOM's list for an entry equal to comstr; returns True on the first
    ''' match.
    ''' </summary>
    Public Function FindCom_OK(ByVal comstr As String) As Boolean
        Dim Fb1_i As Short
        Dim Fb1 As Boolean = False
        For Fb1_i = 0 To FindCOM.ListBox1.Items.Count - 1
            If FindCOM.ListBox1.Items.Item(Fb1_i) = comstr Then
                Fb1 = True
                ' Setting the counter to Count makes Next step past the last index, which ends the
                ' loop after a match.
                Fb1_i = FindCOM.ListBox1.Items.Count
            End If
        Next
        Return (Fb1)
    End Function
    ''' <summary>
    ''' Maps a 1-based frame number to an F resource one lower: 1 gives F0 and 15 gives F14. Any
    ''' other value gives _0.
    ''' </summary>
    Public Function MyFRes(ByVal i As Short) As Bitmap
        Select Case i
            Case 1
                Return (My.Resources.F0)
            Case 2
                Return (My.Resources.F1)
            Case 3
                Return (My.Resources.F2)
            Case 4
                Return (My.Resources.F3)
            Case 5
                Return (My.Resources.F4)
            Case 6
                Return (My.Resources.F5)
            Case 7
                Return (My.Resources.F6)
            Case 8
                Return (My.Resources.F7)
            Case 9
                Return (My.Resources.F8)
            Case 10
                Return (My.Resources.F9)
            Case 11
                Return (My.Resources.F10)
            Case 12
                Return (My.Resources.F11)
            Case 13
                Return (My.Resources.F12)
            Case 14
                Return (My.Resources.F13)
            Case 15
                Return (My.Resources.F14)
            Case Else
                Return (My.Resources._0)
        End Select
    End Function
    ''' <summary>
    ''' Frames 1 to 12 map to C1 to C12 by the same number; out-of-range values fall back to C1.
    ''' </summary>
    Public Function MyCRes(ByVal i As Short) As Bitmap
        Select Case i
            Case 1
                Return (My.Resources.C1)
            Case 2
                Return (My.Resources.C2)
            Case 3
                Return (My.Resources.C3)
            Case 4
                Return (My.Resources.C4)
            Case 5
                Return (My.Resources.C5)
            Case 6
                Return (My.Resources.C6)
            Case 7
                Return (My.Resources.C7)
            Case 8
                Return (My.Resources.C8)
            Case 9
                Return (My.Resources.C9)
            Case 10
                Return (My.Resources.C10)
            Case 11
                Return (My.Resources.C11)
            Case 12
                Return (My.Resources.C12)

            Case Else
                Return (My.Resources.C1)
        End Select
    End Function
    ''' <summary>
    ''' Frames 1 to 15 map to H1 to H15; out-of-range values fall back to H1.
    ''' </summary>
    Public Function MyHRes(ByVal i As Short) As Bitmap
        Select Case i
            Case 1
                Return (My.Resources.H1)
            Case 2
                Return (My.Resources.H2)
            Case 3
                Return (My.Resources.H3)
            Case 4
                Return (My.Resources.H4)
            Case 5
                Return (My.Resources.H5)
            Case 6
                Return (My.Resources.H6)
            Case 7
                Return (My.Resources.H7)
            Case 8
                Return (My.Resources.H8)
            Case 9
                Return (My.Resources.H9)
            Case 10
                Return (My.Resources.H10)
            Case 11
                Return (My.Resources.H11)
            Case 12
                Return (My.Resources.H12)
            Case 13
                Return (My.Resources.H13)
            Case 14
                Return (My.Resources.H14)
            Case 15
                Return (My.Resources.H15)
            Case Else
                Return (My.Resources.H1)
        End Select
    End Function
    ''' <summary>
    ''' Frames 1 to 14 map to D1 to D14; out-of-range values fall back to D1.
    ''' </summary>
    Public Function MyDRes(ByVal i As Short) As Bitmap
        Select Case i
            Case 1
                Return (My.Resources.D1)
            Case 2
                Return (My.Resources.D2)
            Case 3
                Return (My.Resources.D3)
            Case 4
                Return (My.Resources.D4)
            Case 5
                Return (My.Resources.D5)
            Case 6
                Return (My.Resources.D6)
            Case 7
                Return (My.Resources.D7)
            Case 8
                Return (My.Resources.D8)
            Case 9
                Return (My.Resources.D9)
            Case 10
                Return (My.Resources.D10)
            Case 11
                Return (My.Resources.D11)
            Case 12
                Return (My.Resources.D12)
            Case 13
                Return (My.Resources.D13)
            Case 14
                Return (My.Resources.D14)
            Case Else
                Return (My.Resources.D1)
        End Select
    End Function
    ''' <summary>
    ''' Frames 1 to 22 map one lower, to L0 to L21; other values give L0.
    ''' </summary>
    Public Function MyLRes(ByVal i As Short) As Bitmap
        Select Case i
            Case 1
                Return (My.Resources.L0)
            Case 2
                Return (My.Resources.L1)
            Case 3
                Return (My.Resources.L2)
            Case 4
                Return (My.Resources.L3)
            Case 5
                Return (My.Resources.L4)
            Case 6
                Return (My.Resources.L5)
            Case 7
                Return (My.Resources.L6)
            Case 8
                Return (My.Resources.L7)
            Case 9
                Return (My.Resources.L8)
            Case 10
                Return (My.Resources.L9)
            Case 11
                Return (My.Resources.L10)
            Case 12
                Return (My.Resources.L11)
            Case 13
                Return (My.Resources.L12)
            Case 14
                Return (My.Resources.L13)
            Case 15
                Return (My.Resources.L14)
            Case 16
                Return (My.Resources.L15)
            Case 17
                Return (My.Resources.L16)
            Case 18
                Return (My.Resources.L17)
            Case 19
                Return (My.Resources.L18)
            Case 20
                Return (My.Resources.L19)
            Case 21
                Return (My.Resources.L20)
            Case 22
                Return (My.Resources.L21)
            Case Else
                Return (My.Resources.L0)
        End Select
    End Function
    ''' <summary>
    ''' Frames 1 to 11 map to J0 to J10; other values give J1, not J0.
    ''' </summary>
    Public Function MyJRes(ByVal i As Short) As Bitmap
        Select Case i
            Case 1
                Return (My.Resources.J0)
            Case 2
                Return (My.Resources.J1)
            Case 3
                Return (My.Resources.J2)
            Case 4
                Return (My.Resources.J3)
            Case 5
                Return (My.Resources.J4)
            Case 6
                Return (My.Resources.J5)
            Case 7
                Return (My.Resources.J6)
            Case 8
                Return (My.Resources.J7)
            Case 9
                Return (My.Resources.J8)
            Case 10
                Return (My.Resources.J9)
            Case 11
                Return (My.Resources.J10)
            Case Else
                Return (My.Resources.J1)
        End Select
    End Function
    ''' <summary>
    ''' Frame 1 gives R15, frames 2 to 15 give R1 to R14, and any other value gives R0.
    ''' </summary>
    Public Function MyRRes(ByVal i As Short) As Bitmap
        Select Case i
            Case 1
                Return (My.Resources.R15)
            Case 2
                Return (My.Resources.R1)
            Case 3
                Return (My.Resources.R2)
            Case 4
                Return (My.Resources.R3)
            Case 5
                Return (My.Resources.R4)
            Case 6
                Return (My.Resources.R5)
            Case 7
                Return (My.Resources.R6)
            Case 8
                Return (My.Resources.R7)
            Case 9
                Return (My.Resources.R8)
            Case 10
                Return (My.Resources.R9)
            Case 11
                Return (My.Resources.R10)
            Case 12
                Return (My.Resources.R11)
            Case 13
                Return (My.Resources.R12)
            Case 14
                Return (My.Resources.R13)
            Case 15
                Return (My.Resources.R14)
            Case Else
                Return (My.Resources.R0)
        End Select
    End Function
    ''' <summary>
    ''' Picks frame Gif_Ci of animation family My_Res, tiles it every 16 pixels across bmp2 in place
    ''' and returns bmp2. On any error it returns a new all-black bitmap instead.
    ''' </summary>
    Public Function Txt_Gif_Data(ByVal My_Res As Short, ByVal bmp2 As Bitmap, ByVal Gif_Ci As Short) As Bitmap
        On Error GoTo Txt_Gif_Data_Error
        ' This blank 18x18 bitmap is what gets tiled when My_Res is outside 0 to 6.
        Dim bmp As Bitmap = New Bitmap(18, 18)
        Select Case My_Res
            Case 0
                ' Counts past the last frame play the animation backwards: Gif_Ci 16 gives frame
                ' 14 and 20 gives 10. The same mirroring applies around 12, 22 and 11 below;
                ' families 1 and 2 just fall back to their first frame.
                If Gif_Ci > 15 Then
                    bmp = MyFRes(15 - (Gif_Ci - 15))
                Else
                    bmp = MyFRes(Gif_Ci)
                End If
            Case 1
                bmp = MyHRes(Gif_Ci)
            Case 2
                bmp = MyDRes(Gif_Ci)
            Case 3
                If Gif_Ci > 12 Then
                    bmp = MyCRes(12 - (Gif_Ci - 12))
                Else
                    bmp = MyCRes(Gif_Ci)
                End If
            Case 4
                If Gif_Ci > 22 Then
                    bmp = MyLRes(22 - (Gif_Ci - 22))
                Else
                    bmp = MyLRes(Gif_Ci)
                End If
            Case 5
                If Gif_Ci > 11 Then
                    bmp = MyJRes(11 - (Gif_Ci - 11))
                Else
                    bmp = MyJRes(Gif_Ci)
                End If
            Case 6
                If Gif_Ci > 15 Then
                    bmp = MyRRes(15 - (Gif_Ci - 15))
                Else
                    bmp = MyRRes(Gif_Ci)
                End If
        End Select

        '下面画图 
        Dim g As Graphics
        g = Graphics.FromImage(bmp2)
        Dim pii As Short
        ' One copy per 16 columns at y = 0. LED_X = 64 draws four copies at x = 0, 16, 32 and 48;
        ' a remainder under 16 columns is left untouched.
        For pii = 0 To (LED_X \ 16) - 1
            g.DrawImage(bmp, pii * 16, 0)  '先画在内存的图片上
        Next
        g.Dispose()
        bmp.Dispose()

        Return (bmp2)
Txt_Gif_Data_Error:
        ' Fallback canvas is two pixels larger than LED_X by LED_Y and cleared to black.
        bmp2 = New Bitmap(LED_X + 2, LED_Y + 2)
        g = Graphics.FromImage(bmp2)
        g.Clear(Color.Black)
        g.Dispose()
        Return (bmp2) '  强行清一个表的黑色
    End Function

    ''' <summary>
    ''' Selects ZKstr in the font box, else "Arial", else the first item; any error also selects the
    ''' first item. No path assigns the function's value, so it returns 0.
    ''' </summary>
    Public Function FONT_Find_NEW(ByVal COMB1 As ComboBox, ByVal ZKstr As String) As Integer
        On Error GoTo GXLexit
        COMB1.Text = ZKstr
        ' An empty Text after the assignment means the name did not stick, so fallbacks are tried
        ' in order.
        If COMB1.Text = "" Then
            COMB1.Text = "Arial"
            If COMB1.Text = "" Then COMB1.SelectedIndex = 0
        End If
        Exit Function
GXLexit:
        ' Falls back to the first entry, which needs the box to contain at least one item.
        COMB1.SelectedIndex = 0
    End Function
End Module
