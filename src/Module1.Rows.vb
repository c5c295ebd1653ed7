' Renders the text, inline icons, still images and GIF frames of an LED display, LED_X by LED_Y
' pixels, into bitmaps and packs lit pixels into hex strings, alongside helpers that switch the
' per-ID property controls on or off and route previews. Pil_TXT_BMP and Pic_DText draw text onto
' 352x16 canvases, while Pic_data and Gif_data draw each frame onto a padded canvas and pass it to
' TDW_Data_HID. Fixed character positions of the shared string DataRTF_Data pick alignment, frame
' count and whether clearing runs. Pic_data and Gif_data must empty Seng_Datas before the
' per-frame encoding appends to it, and TDW_ci counts the frames encoded.
Imports System.IO.Ports
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Partial Module Module1
#Region "===========临时变量==========="

#End Region
#Region "===========RTF转化IMage==========="
    '==============================================================================================

    Public Function Pil_TXT_BMP(ByVal Rtfstr As String, ByVal font1 As Font, ByVal TXT_Color As Color, ByVal Po As Point, ByVal LED_Al As Short) As Bitmap
        ' The function draws only when TXT_Color is yellow, red or lime. For any other colour it
        ' returns the black canvas, aligned when the text is narrow.
        Dim MeTxt As String, MePo_X As Integer, Ass As String, AssCode As Integer
        Dim Bittmp As New Bitmap(352, 16), Bittmpz As New Bitmap(352, 16), Bit_Me As Bitmap
        Dim g As Graphics
        Bit_Me = Bittmp
        g = Graphics.FromImage(Bit_Me)
        g.Clear(Color.Black)
        ' Width of a lone "D" is subtracted from later measurements of "D"+text, which cancels
        ' TextRenderer's fixed side padding and leaves only the text width.
        Dim s As Size = TextRenderer.MeasureText(g, "D", font1)
        If TXT_Color = Color.Yellow Or TXT_Color = Color.Red Or TXT_Color = Color.Lime Then
            ' "~" followed by a character with code 49 to 76 is an inline icon marker. Any other
            ' "~" is kept as ordinary text.
            If InStr(Rtfstr, "~") <> 0 Then
                MeTxt = ""
                For MePo_X = 1 To Rtfstr.Length
                    Ass = Mid(Rtfstr, MePo_X, 1)
                    If Ass <> "~" Then
                        MeTxt += Ass

                    Else
                        If MePo_X + 1 <= Rtfstr.Length Then
                            AssCode = Asc(Mid(Rtfstr, MePo_X + 1, 1))
                            ' Example: "~3" gives code 51, so image index 51-49 = 2 of
                            ' TXTForm.BMPIma1 is drawn. "~B" (code 66) adds a 1-pixel gap and
                            ' draws no image.
                            If AssCode > 48 And AssCode < 77 Then

                                '===============显示文字

                                If MeTxt <> "" Then
                                    ' Pending text is flushed before the icon so both keep their
                                    ' left-to-right order, and the pen moves right by the text
                                    ' width plus 3 pixels.
                                    TextRenderer.DrawText(g, MeTxt, font1, Po, TXT_Color)
                                    Dim ss As Size = TextRenderer.MeasureText(g, "D" + MeTxt, font1)
                                    Po.X = Po.X + (ss.Width - s.Width + 3)
                                End If
                                If AssCode = 66 Then
                                    Po.X += 1
                                Else

                                    g.DrawImage(TXTForm.BMPIma1.Images.Item(AssCode - 49), Po.X, 3)
                                    '=======图片宽11
                                    Po.X += 11
                                End If
                                MeTxt = ""
                                ' Drawing stops once the pen passes the 352-pixel canvas, because
                                ' nothing further would be visible.
                                If Po.X > Bittmp.Width Then Exit For
                                ' Changing the loop variable skips the marker's code character so
                                ' it is not added to the text.
                                MePo_X += 1
                            Else
                                MeTxt += Ass
                            End If
                        Else
                            MeTxt += Ass
                        End If
                    End If
                Next
                ' Text after the last marker is drawn here, because the loop flushes text only
                ' when it meets a marker.
                If MeTxt <> "" Then
                    TextRenderer.DrawText(g, MeTxt, font1, Po, TXT_Color)
                    Dim ss As Size = TextRenderer.MeasureText(g, "D" + MeTxt, font1)
                    Po.X += (ss.Width - s.Width)
                End If
            Else
                TextRenderer.DrawText(g, Rtfstr, font1, Po, TXT_Color)
            End If
        End If
        ' Both names now refer to the same rendered bitmap. The 352x16 bitmap created for Bittmpz
        ' earlier is no longer referenced.
        Bittmpz = Bittmp
        '/插入文本
        Dim RRR As Integer
        Dim ff As Size = MainForm.GetStringSize(Rtfstr, font1)
        RRR = ff.Width
        ' Alignment applies only when the measured width is under 348. Example: width 100 gives Pi
        ' = 248, so centring draws at x 124 and right alignment draws at x 248.
        If RRR < 348 Then
            Dim Bitma1 As New Bitmap(352, 16), g1 As Graphics
            g1 = Graphics.FromImage(Bitma1)
            g1.Clear(Color.Black)
            Dim Pi As Integer = 348 - RRR
            ' Character 11 of DataRTF_Data set to 1 selects centring, and character 12 selects
            ' right alignment. Centring is checked first, and with neither set the left-aligned
            ' render is returned.
            If Val(Mid(DataRTF_Data, 11, 1)) = 1 Then
                g1.DrawImage(Bittmpz, Pi \ 2, 0)
                Bit_Me = Bitma1
            ElseIf Val(Mid(DataRTF_Data, 12, 1)) = 1 Then
                g1.DrawImage(Bittmpz, Pi, 0)
                Bit_Me = Bitma1
            Else
                Bit_Me = Bittmpz
            End If
            g1.Dispose()
        Else
            Bit_Me = Bittmpz
        End If
        g.Dispose()
        Return Bit_Me
    End Function
    '========================================================================================================
    Public Function Txt_Bmp(ByVal bmp1 As Bitmap, ByVal color1 As Color) As Bitmap
        ' W1 is a Short, so the source width must fit that type.
        Dim W1 As Short
        W1 = bmp1.Width
        ' Any failure, such as a source with fewer than 16 rows making GetPixel throw, jumps to L0
        ' and returns a blank black LED_X x 16 bitmap instead.
        On Error GoTo L0
        '创建图像
        Txt_Bmp = New Bitmap(W1, 16)
        Dim g As Graphics
        g = Graphics.FromImage(Txt_Bmp)
        Dim c As Color, bbr As Integer = 0
        g.Clear(Color.Black)
        Dim Pen1 As Pen = New Pen(Color.Red)
        For y = 0 To 15
            For x = 0 To W1 - 1
                c = bmp1.GetPixel(x, y)
                bbr = c.ToArgb
                ' Opaque black has ARGB -16777216. Any other opaque colour, and any pixel with
                ' alpha below 255, compares greater and is treated as lit.
                If bbr > -16777216 Then
                    ' Rows are split into three bands (0-4, 5-9, 10-15), and ColPen gets the
                    ' band's starting row, so a colour can vary from top to bottom.
                    If y >= 0 And y < 5 Then
                        Pen1 = ColPen(color1, 0)
                    ElseIf y >= 5 And y < 10 Then
                        Pen1 = ColPen(color1, 5)
                    Else
                        Pen1 = ColPen(color1, 10)
                    End If
                    Pen1.DashStyle = DashStyle.Dot
                    Pen1.Width = 1
                    ' A one-pixel square at (x, y) marks just this pixel.
                    g.FillRectangle(Pen1.Brush, x, y, 1, 1)
                End If
            Next
        Next
        Exit Function
L0:
        Txt_Bmp = New Bitmap(LED_X, 16)
        Dim g1 As Graphics
        g1 = Graphics.FromImage(Txt_Bmp)
        g1.Clear(Color.Black)
    End Function
    '========================================================================================================
    Public Function Color_Data_TXT(ByVal yu As Short) As Color
        ' Yellow is the fallback, so codes outside 0-9 also give yellow.
        Color_Data_TXT = Color.Yellow
        Select Case yu
            Case 0, 1
                Color_Data_TXT = Color.Yellow
            Case 2
                Color_Data_TXT = Color.Red
            Case 3
                Color_Data_TXT = Color.Lime
            Case 4
                Color_Data_TXT = Color.OliveDrab
            Case 5
                Color_Data_TXT = Color.Fuchsia
            Case 6
                Color_Data_TXT = Color.BlueViolet
            Case 7
                Color_Data_TXT = Color.Aqua
            Case 8
                Color_Data_TXT = Color.LightSalmon
            Case 9
                Color_Data_TXT = Color.Blue
        End Select
    End Function
    '============================================
    '============================================

    Public Function Str_3(ByVal ID As Short) As String
        Str_3 = ""
        ' Pads to three digits: 7 gives "007" and 42 gives "042". Values below 0 or above 999
        ' return an empty string.
        If ID < 10 And ID >= 0 Then Str_3 = "00" & ID
        If ID < 100 And ID >= 10 Then Str_3 = "0" & ID
        If ID < 1000 And ID >= 100 Then Str_3 = ID
    End Function

    Public Function HexToDec(ByVal value As String) As Integer
        Dim s As Integer
        HexToDec = 0
        ' s is the power of 16 for the current digit, and value.Length - s - 1 reads characters
        ' from left to right. Example: "1F" gives 1*16 + 15*1 = 31.
        For s = value.Length - 1 To 0 Step -1
            Dim bb As Integer = 0
            Select Case value.Chars(value.Length - s - 1)
                ' Only digits and uppercase A-F count. Lowercase letters or other characters add 0
                ' for their position, and an empty string returns 0.
                Case "0"c To "9"c
                    bb = Val(value.Chars(value.Length - s - 1))
                Case "A"c
                    bb = 10
                Case "B"c
                    bb = 11
                Case "C"c
                    bb = 12
                Case "D"c
                    bb = 13
                Case "E"c
                    bb = 14
                Case "F"c
                    bb = 15
            End Select

            HexToDec += bb * (16 ^ s)
        Next
    End Function

    Public Function LED_JMini(ByVal LED_No As Short) As Integer
        Dim a As Short
        Dim q As Short
        ' Looks for the "[IDnnn]" tag of this display in RTF1's text.
        a = InStr(MainForm.RTF1.Text, "[ID" & Str_3(LED_No) & "]")
        q = InStrRev(MainForm.RTF1.Text, "[ID" & Str_3(LED_No) & "]")
        ' When the tag is absent, a default settings block enclosed by two copies of the tag is
        ' appended at the end of the text.
        If a = 0 Then
            MainForm.RTF1.SelectionStart = MainForm.RTF1.TextLength
            MainForm.RTF1.SelectedText = "[ID" & Str_3(LED_No) & "]" & "000050100000008000060" & "[ID" & Str_3(LED_No) & "]"
        End If
    End Function
    Public Function True_Win(ByVal ID As Short, ByVal r1 As Short, ByVal a1 As Short, ByVal s1 As Short, ByVal t1 As Short, ByVal f1 As Short, ByVal z1 As Short) As String
        True_Win = ""

        Dim MeTOP As String = ""
        ' r1 values 0-8 select the type label shown by TR_Picture, and any other value leaves it
        ' empty.
        Select Case r1
            Case 0
                MeTOP = ""
            Case 1
                MeTOP = "RTF"
            Case 2
                MeTOP = "TXT"
            Case 3
                MeTOP = "Pic"
            Case 4
                MeTOP = "Gif"
            Case 5
                MeTOP = "Time"
            Case 6
                MeTOP = "DTime"
            Case 7
                MeTOP = "TeHu"
            Case 8
                MeTOP = "TxTGif"

        End Select

        MainForm.TR_Picture(ID, MeTOP)
        ' The action and frame numbers are stored from zero but shown from one, so 0 displays as
        ' "1Acton" or "1Frame".
        a1 = a1 + 1
        MeTOP = CStr(a1) & "Acton"
        MainForm.TA_Picture(ID, MeTOP)
        MeTOP = CStr(s1)
        MainForm.TS_Picture(ID, MeTOP)

        MeTOP = CStr(t1) & "s"
        MainForm.TT_Picture(ID, MeTOP)

        MeTOP = CStr(f1 + 1) & "Frame"
        MainForm.TF_Picture(ID, MeTOP)

        ' For z1 values other than 0 or 1, MeTOP still holds the frame label when TZ_Picture is
        ' called.
        Select Case z1
            Case 0
                MeTOP = "0"
            Case 1
                MeTOP = "1"
        End Select
        MainForm.TZ_Picture(ID, MeTOP)
        ' The labels are set first, and then all five controls of this ID are enabled.
        True_WinK(ID)

    End Function
    Public Function True_WinK(ByVal ID As Short) As String
        True_WinK = ""
        ' TA_TA, TS_TS, TT_TT, TF_TF and TZ_TZ are indexed by display ID, so ID must be a valid
        ' index in each.
        TA_TA(ID).Enabled = True
        TS_TS(ID).Enabled = True
        TT_TT(ID).Enabled = True
        TF_TF(ID).Enabled = True
        TZ_TZ(ID).Enabled = True
    End Function
    Public Function False_ATDW(ByVal ID As Short, ByVal y As Boolean, ByVal xh As String) As String
        False_ATDW = ""
        TA_TA(ID).Enabled = False
        TA_TA(ID).ToolTipText = ""
        ' With y True the TT control keeps its enabled state and gets xh as its tooltip. Otherwise
        ' it is disabled and its tooltip cleared. The TA control is disabled in both cases.
        If y = True Then
            TT_TT(ID).ToolTipText = xh
        Else
            TT_TT(ID).Enabled = False
            TT_TT(ID).ToolTipText = ""
        End If
    End Function

    Public Function Flase_Win(ByVal ID As Short) As String
        Flase_Win = ""

        ' The reverse of True_WinK: each of the five controls is disabled and its tooltip cleared,
        ' and the type label is emptied.
        TA_TA(ID).Enabled = False
        TA_TA(ID).ToolTipText = ""

        TS_TS(ID).Enabled = False
        TS_TS(ID).ToolTipText = ""

        TT_TT(ID).Enabled = False
        TT_TT(ID).ToolTipText = ""

        TF_TF(ID).Enabled = False
        TF_TF(ID).ToolTipText = ""
        TZ_TZ(ID).Enabled = False
        TZ_TZ(ID).ToolTipText = ""
        MainForm.TR_Picture(ID, "")
    End Function

    Public Function Cler_bave(ByVal LED_No1 As Short) As String
        Cler_bave = ""
        Dim lo As Integer
        ' Clearing runs only when the first character of DataRTF_Data gives 0.
        lo = Val(Mid(DataRTF_Data, 1, 1))
        Dim Old_Type As String
        If lo = 0 Then
            Data_RTF_Del(LED_No1)
            Flase_Win(LED_No1)

            MainForm.TR_Picture(LED_No1, "")

            ' LED_Type is switched from "A" to "B" during the call so Pic_ID clears the YULAN_Pic
            ' preview instead of calling IP1_Imt, and then it is restored.
            Old_Type = LED_Type
            If Old_Type = "A" Then LED_Type = "B"
            Pic_ID(LED_No1, Nothing)
            If Old_Type = "A" Then LED_Type = "A"

        End If
    End Function
    Public Function Pic_ID(ByVal ID As Short, ByVal Imp As Bitmap) As String
        Pic_ID = ""
        ' Type "A" displays send the image through IP1_Imt, and all others set the YULAN_Pic
        ' preview directly.
        If LED_Type = "A" Then
            IP1_Imt(ID, Imp)
        Else
            YULAN_Pic(ID).Image = Imp
        End If
    End Function
    Public Function Pic_DText(ByVal LED_No As Short, ByVal Rtfstr As String) As Long
        Dim g As Graphics
        Dim MePo_X As Short, Mm As Boolean
        Dim Bittmpz As New Bitmap(352, 16)
        Mm = False
        g = Graphics.FromImage(Bittmpz)
        ' Loading the RTF into PilText and selecting one character at a time lets the loop read
        ' each character's own font and colour.
        MainForm.PilText.Rtf = Rtfstr
        g.Clear(Color.Black)
        Dim Po As New Point
        Po.X = 0 : Po.Y = 2
        Dim PoText As Short
        PoText = MainForm.PilText.TextLength
        For MePo_X = 0 To MainForm.PilText.TextLength - 1
            MainForm.PilText.SelectionStart = MePo_X
            MainForm.PilText.SelectionLength = 1
            Dim FLg As TextFormatFlags

            FLg = TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordBreak
            ' Each character is drawn in its own font, 3 units larger and measured in pixels, and
            ' the font is disposed at the end of the step.
            Dim FF3 As New Font(MainForm.PilText.SelectionFont.Name, MainForm.PilText.SelectionFont.Size + 3, MainForm.PilText.SelectionFont.Style, GraphicsUnit.Pixel)
            Dim Pso As New Point(Po.X, Po.Y)

            If MainForm.PilText.SelectedText <> "&" Then
                ' Letters with descenders are drawn at y 0 instead of y 2 so their tails stay
                ' inside the 16-pixel height.
                If MainForm.PilText.SelectedText = "y" Or MainForm.PilText.SelectedText = "j" Or MainForm.PilText.SelectedText = "g" Or MainForm.PilText.SelectedText = "p" Or MainForm.PilText.SelectedText = "q" Then
                    Pso.Y = 0
                End If
                Dim s As Size = TextRenderer.MeasureText(g, "D", FF3)
                Dim ss As Size = TextRenderer.MeasureText(g, "D" + MainForm.PilText.SelectedText, FF3)

                ' Red, lime and yellow are drawn directly. Other colours are built as bitmaps by
                ' TxeBit1 and drawn with a 2-pixel gap. Mm records that the previous character was
                ' a bitmap, so the next directly drawn character moves back 2 pixels.
                If MainForm.PilText.SelectionColor = Color.Red Or MainForm.PilText.SelectionColor = Color.Lime Or MainForm.PilText.SelectionColor = Color.Yellow Then
                    If Mm = True Then Pso.X = Pso.X - 2
                    Mm = False
                    TextRenderer.DrawText(g, MainForm.PilText.SelectedText, FF3, Pso, MainForm.PilText.SelectionColor)
                Else
                    Dim Bt As Bitmap = TxeBit1(ss.Width - s.Width, FF3, MainForm.PilText.SelectedText, MainForm.PilText.SelectionColor)
                    If Po.X <> 0 Then
                        If Mm = False Then
                            Po.X = Po.X + 2
                            ' The pen wraps to x 0 whenever it passes LED_X, so later characters
                            ' overwrite the left edge.
                            If Po.X > LED_X Then Po.X = 0
                        End If
                        g.DrawImage(Bt, Po.X, 0)
                    Else
                        Po.X = 0
                        g.DrawImage(Bt, Po.X, 0)
                    End If
                    Mm = True
                End If
                Po.X += (ss.Width - s.Width)
                If Po.X > LED_X Then Po.X = 0
            Else
                Dim Mel As Integer
                ' MePo_X is zero-based and Mid is one-based, so MePo_X + 2 is the character after
                ' "&". An icon needs a second "&" at the fourth place of that window. Example:
                ' "&012&" draws icon 12, moves the pen 19 pixels and skips the 4 following
                ' characters.
                Mel = InStr(Mid(MainForm.PilText.Text, MePo_X + 2, 4), "&")
                If Mel = 4 Then
                    Mel = Val(Mid(MainForm.PilText.Text, MePo_X + 2, 3))
                    Dim mtmp As Bitmap
                    ' Red icons come from the Ac_f image list, and other colours are generated by
                    ' Picflash.
                    If MainForm.PilText.SelectionColor <> Color.Red Then
                        mtmp = Picflash(MainForm.PilText.SelectionColor, Mel, False)
                    Else
                        mtmp = MainForm.Ac_f.Images(Mel)
                    End If
                    If Po.X <> 0 Then
                        g.DrawImage(mtmp, Po.X + 3, 0)
                    Else
                        g.DrawImage(mtmp, Po.X, 0)
                    End If
                    '==============================================================
                    Po.X += 19
                    MePo_X = MePo_X + 4
                    If Po.X > LED_X Then Po.X = 0
                Else
                    ' An "&" that does not begin an icon code is drawn as an ordinary character
                    ' with DrawString.
                    Dim bsh As New SolidBrush(MainForm.PilText.SelectionColor)
                    g.DrawString(MainForm.PilText.SelectedText, FF3, bsh, Po.X + 1, Po.Y)
                    bsh.Dispose()
                    Dim ss As Size = TextRenderer.MeasureText(g, "DD", FF3)
                    Dim s As Size = TextRenderer.MeasureText(g, "D", FF3)
                    Po.X += (ss.Width - s.Width + 1)
                    If Po.X > LED_X Then Po.X = 0
                End If
            End If
            FF3.Dispose()
        Next
        g.Dispose()
        ' The preview goes to slot LED_No + 1.
        YULAN_Pic(LED_No + 1).Image = Bittmpz
    End Function

    Public Function TDW_Data_HID(ByVal im1 As Bitmap) As Short

        Dim R As Color
        Dim b As Integer
        Dim zdata As String
        Dim ge As Byte, CCC As Short
        ge = 0
        zdata = ""
        CCC = 0


        ' Columns are read in pairs, so pixel a + 1 must exist. The callers pass canvases two
        ' pixels wider than LED_X.
        For a = 0 To LED_X - 1 Step 2
            For b = 0 To LED_Y - 1

                R = im1.GetPixel(a, b)

                ge <<= 1

                ' A pixel counts as lit when red and green are both at least 132, when green is at
                ' least 158 and red under 60, or when red is at least 158 and green under 60.
                If R.G <= 256 And R.G >= 132 And R.R <= 256 And R.R >= 132 Then
                    ge = ge Or CByte(1)

                ElseIf R.G <= 256 And R.G >= 158 And R.R < 60 Then
                    ge = ge Or CByte(1)
                ElseIf R.R <= 256 And R.R >= 158 And R.G < 60 Then
                    ge = ge Or CByte(1)
                End If
                R = im1.GetPixel(a + 1, b)
                ge <<= 1
                If R.G <= 256 And R.G >= 132 And R.R <= 256 And R.R >= 132 Then
                    ge = ge Or CByte(1)
                ElseIf R.G <= 256 And R.G >= 158 And R.R < 60 Then
                    ge = ge Or CByte(1)
                ElseIf R.R <= 256 And R.R >= 158 And R.G < 60 Then
                    ge = ge Or CByte(1)
                End If


                ' Each row adds two bits, one per column, so every 4 rows fill one byte, which is
                ' written as two uppercase hex digits.
                If (b + 1) Mod 4 = 0 Then
                    Dim zzzz As String
                    If ge < 16 Then
                        zzzz = "0" & Hex(ge)
                    Else
                        zzzz = Hex(ge)
                    End If
                    zdata = zdata & zzzz
                    ge = 0
                End If
            Next

            ' After each column pair the leftover bits are shifted and written as one more byte.
            ' With LED_Y = 16 every row is already flushed, so each pair gives 4 data bytes
            ' followed by "00".
            ge <<= 2
            Dim zzzz1 As String
            If ge < 16 Then
                zzzz1 = "0" & Hex(ge)
            Else
                zzzz1 = Hex(ge)
            End If
            zdata = zdata & zzzz1

            ge = 0
            ' Output is appended to the shared Seng_Datas rather than returned, so callers must
            ' clear it first. The function's own return value is never set.
            Seng_Datas = Seng_Datas & zdata
            zdata = ""

            CCC = CCC + 1

        Next

    End Function

    Public Function Pic_data(ByVal LED_No As Short) As String

        Pic_data = ""
        ' The canvas is two pixels larger than the display to match the paired-column reads in
        ' TDW_Data_HID.
        Dim YY_BMP As New Bitmap(LED_X + 2, LED_Y + 2)
        Dim YY_Graphics As Graphics
        YY_Graphics = Graphics.FromImage(YY_BMP)
        Dim Fifletem As String = ""
        TDW_ci = 0
        If DataRTF_Data <> "" Then
            '分析属性
            Dim i As Integer
            Dim mmp As Integer
            Seng_Datas = ""
            ' Characters 10-11 of DataRTF_Data hold the frame count. Example: "03" gives frames 0
            ' to 2.
            mmp = Val(Mid(DataRTF_Data, 10, 2)) - 1
            For i = 0 To mmp
                YY_Graphics.Clear(Color.Black)
                ' Each frame's image path is looked up under the "[PIi]" key, and a missing file
                ' is skipped and not counted.
                Fifletem = Data_RTF_Find(DataRTF_Data, "[PI" & i & "]")
                If Dir$(Fifletem) <> "" Then
                    Using imgF As Image = Image.FromFile(Fifletem)
                        ' The Using block releases the image file once it has been drawn onto the
                        ' canvas.
                        YY_Graphics.DrawImage(imgF, 0, 0)
                    End Using
                    TDW_Data_HID(YY_BMP)
                    TDW_ci = TDW_ci + 1
                End If
            Next
            Pic_data = Seng_Datas
        End If
        YY_Graphics.Dispose()
    End Function

    Public Function Gif_data(ByVal LED_No) As String
        Gif_data = ""
        Dim Fifletem As String = "", YY_BMP As Bitmap, YY_Graphics As Graphics
        TDW_ci = 0
        YY_BMP = New Bitmap(LED_X + 2, LED_Y + 2)
        YY_Graphics = Graphics.FromImage(YY_BMP)
        If DataRTF_Data <> "" Then '判断是否有数据
            Dim AAB As String
            AAB = ""
            ' The GIF path is stored under the "[GIF00]" key, and nothing is encoded if the file
            ' does not exist.
            AAB = Data_RTF_Find(DataRTF_Data, "[GIF00]")
            Fifletem = AAB
            '======================================
            If Dir$(AAB) <> "" Then
                Dim Bitm As New Bitmap(Fifletem)
                Dim fs As System.Drawing.Imaging.FrameDimension, count As Integer
                Dim guids() As Guid
                guids = Bitm.FrameDimensionsList()
                ' Only the first frame dimension is used to count and select frames.
                fs = New System.Drawing.Imaging.FrameDimension(guids(0))
                count = Bitm.GetFrameCount(fs) '获取图片帧数,以便分开每帧保存
                Seng_Datas = ""
                For na = 0 To count - 1
                    ' The canvas is cleared for each frame so earlier frames do not show through
                    ' transparent areas.
                    YY_Graphics.Clear(Color.Black)
                    Bitm.SelectActiveFrame(fs, na)
                    ' Copying into a new bitmap takes the frame just selected, which is then drawn
                    ' onto the canvas.
                    Dim ima10 As Bitmap = New Bitmap(Bitm, Bitm.Width * 1, Bitm.Height * 1)
                    YY_Graphics.DrawImage(ima10, 0, 0)
                    ima10.Dispose()
                    Dim PIC_ID1 As String = ""
                    ' Each frame's hex output is appended to Seng_Datas in frame order, and TDW_ci
                    ' counts the frames encoded.
                    TDW_Data_HID(YY_BMP)
                    TDW_ci = TDW_ci + 1
                Next
                Bitm.Dispose()
                Gif_data = Seng_Datas
            End If
        End If
        YY_Graphics.Dispose()
    End Function
#End Region
End Module
