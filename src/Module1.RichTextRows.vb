' Renders one line of rich text from MainForm.PilText into a 351×16 LED row image. Pic_Text walks
' the text one character at a time and keeps a running X position. Single-colour glyphs are drawn
' with TextRenderer. Multi-colour glyphs go through TxeBit1, which draws the glyph in red and
' repaints each lit pixel in a colour ColPen picks for its five-row band. A "&NNN&" sequence
' inserts a 16×16 picture, recoloured by Picflash with the same band scheme. The module-level
' flags On_ini, D_Ppp and LED_DaoLi, plus DataRTF_Data, steer this work. The finished row goes to
' IP1_Imt when LED_Type is "A" and to the YULAN_Pic preview otherwise.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.io
Imports System.io.ports
Imports Microsoft.VisualBasic.Compatibility
Imports System.Data.OleDb
Imports System.ComponentModel.LicenseProviderAttribute
Imports newstm32.MainForm
Imports Microsoft.VisualBasic
Partial Module Module1
#Region "屏显制作处理"
    '汉字 文字 时间 图片 Bmp
    Public Function Pic_Text(ByVal LED_No As Short, ByVal Rtfstr As String, ByVal LED_Ypian As Short) As Long
        ' Draws Rtfstr for display LED_No, with LED_Ypian moving every glyph vertically. Nothing
        ' is drawn unless On_ini is True. POint1.X is the running pen position: each branch below
        ' draws at it and then advances it, and the final alignment reads it.
        If On_ini = True Then
            
            Dim D_Wz, D_Num As Boolean, P_image, P_image1 As Bitmap   '屏幕字符处理信息
            Dim Led_Ht, Led_Hc As Bitmap, LED_g, LED_gc As Graphics     '图片合成准备 
            Dim Ls_Bit, LData_Bit As Bitmap, Lgata As Graphics
            Dim i As Short, POint1 As Point, Lengthx As Short
            Dim gString As String, CsString As String, Font1 As Font, Xy1 As Point, size1 As Size, size2 As Size
            ' The canvas is 351 wide, but the layout stops once X passes 348, and alignment
            ' measures the free space against 348.
            Led_Ht = New Bitmap(351, 16) '合成图片 先黑底  
            LED_g = Graphics.FromImage(Led_Ht)
            ' This is a square scratch cell for rotated glyphs, so a 270° turn keeps its 18×18
            ' size.
            LData_Bit = New Bitmap(18, 18)
            Lgata = Graphics.FromImage(LData_Bit)
            ' ColPen reads D_Ppp, so white multi-colour pixels drawn by this routine come out
            ' yellow.
            D_Ppp = True'屏幕画线和点 

            D_Wz = False

            With MainForm
                .PilText.Rtf = Rtfstr
                LED_g.Clear(Color.Black)
                ' Y starts at LED_Ypian + 1. Every glyph offset below is relative to this row.
                POint1.X = 0 : POint1.Y = LED_Ypian + 1
                Lengthx = MainForm.PilText.TextLength               '显示数据 准备颜色字体
                Dim j1 As Short = MainForm.PilText.TextLength - 1
                ' Each character is selected on its own so that SelectionFont and SelectionColor
                ' give that character's own formatting.
                For i = 0 To j1
                    .PilText.SelectionStart = i
                    .PilText.SelectionLength = 1
                    ' Mono reads RTF colours back unnamed; the known colour makes the comparisons below hold.
                    .PilText.SelectionColor = ColorTranslator.FromOle(ColorTranslator.ToOle(.PilText.SelectionColor))
                    If Asc(MainForm.PilText.SelectedText) <> 13 And Asc(MainForm.PilText.SelectedText) <> 10 Then   '如果不选到中 
                        ' The pixel-unit font is 3 larger than the RTF size and is disposed at the
                        ' end of each character.
                        Font1 = New Font(MainForm.PilText.SelectionFont.Name, MainForm.PilText.SelectionFont.Size + 3, MainForm.PilText.SelectionFont.Style, GraphicsUnit.Pixel)
                        Xy1 = New Point(POint1.X, POint1.Y)
                        CsString = MainForm.PilText.SelectedText
                        D_Num = False
                        ' D_Num marks characters that LED_DaoLi turns sideways. These are
                        ' characters whose Asc is negative (double-byte characters under a DBCS
                        ' code page), the digits 0–9, and "V".
                        If Asc(CsString) < 0 Then
                            D_Num = True
                        ElseIf (Asc(CsString) >= 48 And Asc(CsString) <= 57) Or CsString = "V" Then
                            D_Num = True
                        Else
                            D_Num = False
                        End If
                        If MainForm.PilText.SelectedText <> "&" Then


                            ' The glyph's advance is the width of "D"+char minus the width of "D",
                            ' which cancels TextRenderer's fixed padding. For example, if "D" is
                            ' 12 and "Dx" is 19, x advances 7.
                            size2 = TextRenderer.MeasureText(LED_g, "D", Font1)
                            size1 = TextRenderer.MeasureText(LED_g, "D" & MainForm.PilText.SelectedText, Font1)

                            ' Only these four colours are drawn in one colour directly. Any other
                            ' colour takes the banded multi-colour path through TxeBit1.
                            If MainForm.PilText.SelectionColor = Color.Red Or MainForm.PilText.SelectionColor = Color.Lime Or MainForm.PilText.SelectionColor = Color.Yellow Or MainForm.PilText.SelectionColor = Color.White Then
                                ' White is rewritten to Yellow in the RichTextBox itself, so it is
                                ' drawn and passed on as yellow.
                                If MainForm.PilText.SelectionColor = Color.White Then MainForm.PilText.SelectionColor = Color.Yellow
                                ' Descender letters sit two rows higher, at -1 when LED_Ypian is 0.
                                If MainForm.PilText.SelectedText = "y" Or MainForm.PilText.SelectedText = "j" Or MainForm.PilText.SelectedText = "g" Or MainForm.PilText.SelectedText = "p" Or MainForm.PilText.SelectedText = "q" Then Xy1.Y = POint1.Y - 2
                                gString = MainForm.PilText.SelectedText
                                ' "j" is nudged one pixel right both where it is drawn and in the
                                ' running X, so the following glyph moves too.
                                If MainForm.PilText.SelectedText = "j" Then
                                    Xy1.X = Xy1.X + 1
                                    POint1.X = POint1.X + 1
                                End If
                                D_Wz = False
                                ' Both branches shift the drawing point 2 pixels left, which
                                ' matches the -2 offset TxeBit1 uses.
                                If POint1.X = 0 Then
                                    Xy1.X = Xy1.X - 2
                                Else
                                    Xy1.X = Xy1.X - 2
                                End If
                                If gString = "v" Or gString = "V" Or gString = "w" Or gString = "W" Or gString = "x" Or gString = "X" Or gString = "y" Or gString = "Y" Or gString = "A" Then POint1.X = POint1.X + 1
                                ' When LED_DaoLi is set, digits, "V" and double-byte characters
                                ' are drawn at (0,0) in the scratch cell, turned 270°, and copied
                                ' into the row.
                                If LED_DaoLi = True And D_Num = True Then               '选择部分画线画点
                                    
                                    Lgata.Clear(Color.Black)
                                    TextRenderer.DrawText(Lgata, MainForm.PilText.SelectedText, Font1, New Point(0, 0), MainForm.PilText.SelectionColor)
                                    LData_Bit.RotateFlip(RotateFlipType.Rotate270FlipNone)
                                    ' Rotated digits and "V" sit 3 rows up and take 8 extra pixels
                                    ' on top of their measured advance. Double-byte glyphs sit 1
                                    ' row up and take no extra pixels.
                                    If (Asc(CsString) >= 48 And Asc(CsString) <= 57) Or CsString = "V" Then
                                        LED_g.DrawImage(LData_Bit, POint1.X, POint1.Y - 3)  '画字 
                                        POint1.X = POint1.X + 8
                                    Else
                                        
                                        LED_g.DrawImage(LData_Bit, POint1.X, POint1.Y - 1)
                                    End If
                                Else
                                    ' The unrotated glyph is drawn at Xy1, which already includes
                                    ' the 2-pixel left shift and the descender lift.
                                    TextRenderer.DrawText(LED_g, MainForm.PilText.SelectedText, Font1, Xy1, MainForm.PilText.SelectionColor)   '画字 
                                End If
                            Else
                                ' The width passed to TxeBit1 is the measured advance, and wide
                                ' letters get one extra column. If the width is zero or negative,
                                ' TxeBit1 falls back to a blank 15-wide cell.
                                If MainForm.PilText.SelectedText = "v" Or MainForm.PilText.SelectedText = "V" Or MainForm.PilText.SelectedText = "w" Or MainForm.PilText.SelectedText = "W" Or MainForm.PilText.SelectedText = "x" Or MainForm.PilText.SelectedText = "X" Or MainForm.PilText.SelectedText = "y" Or MainForm.PilText.SelectedText = "Y" Or MainForm.PilText.SelectedText = "A" Then   '宽1像素 下移一个像素
                                    Ls_Bit = TxeBit1(size1.Width - size2.Width + 1, Font1, MainForm.PilText.SelectedText, MainForm.PilText.SelectionColor)
                                Else
                                    Ls_Bit = TxeBit1(size1.Width - size2.Width, Font1, MainForm.PilText.SelectedText, MainForm.PilText.SelectionColor)
                                End If
                                gString = MainForm.PilText.SelectedText
                                ' The two branches differ only in the "j" nudge, which applies
                                ' only when the glyph is not at the start of the row.
                                If POint1.X <> 0 Then
                                    If gString = "j" Then
                                        POint1.X = POint1.X + 1
                                    End If
                                    If LED_DaoLi = True And D_Num = True Then
                                        Ls_Bit.RotateFlip(RotateFlipType.Rotate270FlipNone)
                                        If (Asc(CsString) >= 48 And Asc(CsString) <= 57) Or CsString = "V" Then
                                            ' Rotated multi-colour digits are drawn 5 rows down,
                                            ' unlike the single-colour path, and also add 8
                                            ' pixels.
                                            LED_g.DrawImage(Ls_Bit, POint1.X, POint1.Y + 5)
                                            POint1.X = POint1.X + 8
                                        Else
                                            LED_g.DrawImage(Ls_Bit, POint1.X, POint1.Y)
                                        End If

                                    Else
                                        LED_g.DrawImage(Ls_Bit, POint1.X, POint1.Y)
                                    End If
                                Else
                                    If LED_DaoLi = True And D_Num = True Then
                                        Ls_Bit.RotateFlip(RotateFlipType.Rotate270FlipNone)
                                        If (Asc(CsString) >= 48 And Asc(CsString) <= 57) Or CsString = "V" Then
                                            LED_g.DrawImage(Ls_Bit, POint1.X, POint1.Y + 5)
                                            POint1.X = POint1.X + 8
                                        Else
                                            LED_g.DrawImage(Ls_Bit, POint1.X, POint1.Y)
                                        End If

                                    Else
                                        LED_g.DrawImage(Ls_Bit, POint1.X, POint1.Y)
                                    End If
                                End If
                                ' The wide letters v, w, x, y, A and their capitals take one more
                                ' pixel of spacing after drawing.
                                If gString = "v" Or gString = "V" Or gString = "w" Or gString = "W" Or gString = "x" Or gString = "X" Or gString = "y" Or gString = "Y" Or gString = "A" Then POint1.X = POint1.X + 1
                                D_Wz = True
                            End If
                            ' The measured advance is applied in both colour paths, after any
                            ' extra pixels added above.
                            POint1.X = POint1.X + (size1.Width - size2.Width)

                        Else
                            Dim iii As Integer
                            ' Text is 0-based here and Mid is 1-based, so Mid(text, i+2, 4) reads
                            ' the four characters after the "&". For "&007&", the result is
                            ' "007&", InStr returns 4, and Val gives picture 7.
                            iii = InStr(Mid(MainForm.PilText.Text, i + 2, 4), "&", CompareMethod.Binary)
                            If iii = 4 Then
                                iii = Val(Mid(MainForm.PilText.Text, i + 2, 3))
                                ' Red uses the image-list pictures as they are. Any other colour
                                ' recolours them band by band through Picflash.
                                If MainForm.PilText.SelectionColor <> Color.Red Then
                                    P_image = Picflash(MainForm.PilText.SelectionColor, iii, False)    '边框 动态时钟 
                                    P_image1 = Picflash(MainForm.PilText.SelectionColor, iii, True)                  '字符 
                                Else
                                    P_image = CType(MainForm.Ac_f.Images(iii), Bitmap)
                                    P_image1 = CType(MainForm.Ac_f1.Images(iii), Bitmap)
                                End If
                                ' When the picture is not at the start of the row, it is drawn one
                                ' pixel right, and that pixel is added to X.
                                If POint1.X <> 0 Then
                                    If LED_DaoLi = True Then P_image.RotateFlip(RotateFlipType.Rotate270FlipNone)
                                    If POint1.X = 0 Then
                                        LED_g.DrawImage(P_image, POint1.X, 0)
                                    Else
                                        LED_g.DrawImage(P_image, POint1.X + 1, 0)  '画字 
                                        POint1.X = POint1.X + 1
                                    End If


                                Else
                                    If LED_DaoLi = True Then P_image.RotateFlip(RotateFlipType.Rotate270FlipNone)
                                    LED_g.DrawImage(P_image, 0, 0)
                                End If

                                ' A picture takes 16 pixels. Adding 4 to i, plus the loop's own
                                ' step, skips "NNN&".
                                POint1.X = POint1.X + 16
                                i = i + 4
                            Else                                                          '延时 
                                ' A "&" that does not start the picture pattern is drawn
                                ' literally. It advances by the "DD"−"D" width plus one pixel.
                                Dim lsBrush As SolidBrush
                                lsBrush = New SolidBrush(MainForm.PilText.SelectionColor)
                                size1 = TextRenderer.MeasureText(LED_g, "DD", Font1)
                                size2 = TextRenderer.MeasureText(LED_g, "D", Font1)
                                LED_g.DrawString(MainForm.PilText.SelectedText, Font1, lsBrush, POint1.X + 1, POint1.Y)
                                POint1.X = POint1.X + (size1.Width - size2.Width + 1)
                            End If
                        End If
                        Font1.Dispose()

                    End If
                    ' Pushing i past the end stops the loop once the row is full, so any remaining
                    ' text is dropped.
                    If POint1.X > 348 Then i = .PilText.TextLength + 2                  '第一行屏幕夯住
                Next

            End With
            '调整一行 1是组合的 而且只有组合的才用得上 因为是居中的 所以宽度是350 调整后多余的用黑动补足到350
            If LED_Type = "A" Then           '最终处理图片 自己
                ' The free width is 348 − X. With X = 200, the row is shifted 74 pixels to centre
                ' it or 148 pixels to right-align it.
                If POint1.X < 348 Then
                    Led_Hc = New Bitmap(351, 16) '合成位图      
                    LED_gc = Graphics.FromImage(Led_Hc)
                    Lengthx = 348 - POint1.X
                    ' Character 14 of DataRTF_Data set to 1 selects centring. Otherwise character
                    ' 15 set to 1 selects right alignment.
                    If Val(Mid(DataRTF_Data, 14, 1)) = 1 Then
                        LED_gc.DrawImage(Led_Ht, Lengthx \ 2, 0)
                        IP1_Imt(LED_No, Led_Hc)
                    ElseIf Val(Mid(DataRTF_Data, 15, 1)) = 1 Then
                        LED_gc.DrawImage(Led_Ht, Lengthx, 0)
                        IP1_Imt(LED_No, Led_Hc)
                    Else
                        ' With neither flag set, the row stays left-aligned on the unpadded
                        ' canvas.
                        IP1_Imt(LED_No, Led_Ht)
                    End If
                Else
                    IP1_Imt(LED_No, Led_Ht)
                End If
            Else
                ' These are the same alignment rules as above, but the result goes to the preview
                ' picture for LED_No.
                If POint1.X < 348 Then
                    Led_Hc = New Bitmap(351, 16) '合成位图      
                    LED_gc = Graphics.FromImage(Led_Hc)
                    Lengthx = 348 - POint1.X
                    If Val(Mid(DataRTF_Data, 14, 1)) = 1 Then
                        LED_gc.DrawImage(Led_Ht, Lengthx \ 2, 0)
                        YULAN_Pic(LED_No).Image = Led_Hc
                    ElseIf Val(Mid(DataRTF_Data, 15, 1)) = 1 Then
                        LED_gc.DrawImage(Led_Ht, Lengthx, 0)
                        YULAN_Pic(LED_No).Image = Led_Hc
                    Else
                        YULAN_Pic(LED_No).Image = Led_Ht
                    End If
                Else
                    YULAN_Pic(LED_No).Image = Led_Ht
                End If
            End If



            ' Only the Graphics objects are released here. The bitmaps live on in IP1_Imt or in
            ' the preview.
            LED_g.Dispose()
            Lgata.Dispose()
            If LED_gc IsNot Nothing Then LED_gc.Dispose()
        End If
    End Function
    ' 图片 闪 
    Public Function Picflash(ByVal color1 As Color, ByVal Id As Short, ByVal PilC As Boolean) As Bitmap            '图片1色处理 带边框
        ' Returns a 16×16 black image with picture Id's opaque non-black pixels repainted in
        ' color1's band colours. PilC picks the second image set. Ids below 115 come from the
        ' image lists. Higher Ids are read from "Tu"/"Tu1" bitmap files under Gif_path1, and if
        ' that file is missing, the blank 16×16 source gives an all-black result.
        Dim Led_Swap As Bitmap, Led_Swa As Bitmap
        Dim k, j, c1 As Integer
        Dim c As Byte
        Led_Swap = New Bitmap(16, 16)
        Led_Swa = New Bitmap(16, 16)
        Dim Led_gt As Graphics = Graphics.FromImage(Led_Swa)
        c = 0
        Led_gt.Clear(Color.Black)
        If PilC = False Then
            If Id < 115 Then
                Led_Swap = MainForm.Ac_f.Images(Id)
            ElseIf Dir(Gif_path1 & "Tu" & Id & ".bmp") <> "" Then
                Led_Swap = Bitmap.FromFile(Gif_path1 & "Tu" & Id & ".bmp")
            End If
        Else
            If Id < 115 Then
                Led_Swap = MainForm.Ac_f1.Images(Id)
            ElseIf Dir(Gif_path1 & "Tu1" & Id & ".bmp") <> "" Then
                Led_Swap = Bitmap.FromFile(Gif_path1 & "Tu1" & Id & ".bmp")
            End If
        End If

        Dim NewPen As Pen = New Pen(Color.Red)
        Dim Col21 As Color
        ' Rows 0–4, 5–9 and 10–15 map to ColPen bands 0, 5 and 10.
        For k = 0 To 15
            For j = 0 To 15
                Col21 = Led_Swap.GetPixel(j, k)
                c1 = Col21.ToArgb
                ' &HFF000000 is the signed Integer for opaque black. Every opaque non-black pixel
                ' is redrawn; transparent pixels stay black.
                If c1 > &HFF000000 And Col21.A = 255 Then                                               '画边框线
                    If k >= 0 And k < 5 Then
                        NewPen = ColPen(color1, 0)
                    ElseIf k >= 5 And k < 10 Then
                        NewPen = ColPen(color1, 5)
                    Else
                        NewPen = ColPen(color1, 10)
                    End If
                    NewPen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
                    NewPen.Width = 1
                    Led_gt.FillRectangle(NewPen.Brush, j, k, 1, 1)
                End If
            Next
        Next
        ' Only a bitmap loaded from a file is disposed here. Image-list bitmaps are left alone.
        If Id >= 115 Then Led_Swap.Dispose()
        Led_gt.Dispose()
        Picflash = Led_Swa

    End Function
   
    '文字处理 使用小于方形 大于三角体留黑 窄小1/2像素 
    Public Function TxeBit1(ByVal X As Short, ByVal font As Font, ByVal str As String, ByVal color1 As Color) As Bitmap
        ' Draws str in red at pixel size into an (X+1)×16 work bitmap. It returns an X×16 black
        ' bitmap in which every non-black work pixel is repainted in the ColPen colour for its
        ' band. Any error, such as a width of zero or less, jumps to Line1.
        On Error GoTo Line1
        Dim Led_Swap As Bitmap, Led_ZSwap As Bitmap
        Dim i, j, c As Integer
        Dim g, g2 As Graphics
        ' The work bitmap is one column wider so the scan can read column X. Pixels painted there
        ' fall outside the X-wide result and are clipped.
        Led_Swap = New Bitmap(X + 1, 16)
        Led_ZSwap = New Bitmap(X, 16)
        g = Graphics.FromImage(Led_Swap)    ' G2 字体使用
        g2 = Graphics.FromImage(Led_ZSwap)
        Dim POint1 As Size
        ' The glyph is drawn 2 pixels left, matching the -2 shift Pic_Text applies to
        ' single-colour glyphs.
        POint1 = New Size(-2, 0)
        Dim NewPen As Pen = New Pen(Color.Red)
        Dim Col21 As Color
        c = 0
        g.Clear(Color.Black)
        g2.Clear(Color.Black)  '背景黑
        If Asc(str) > 0 Then  '英文字母 
            POint1.Height = 0
        End If                                                   '对一个字的下部引索处理                                看不到的 下移一个像素
        ' "y" is tested on str, but the other descender letters are read from the RichTextBox
        ' selection. When the caller is Pic_Text, that selection is the same character.
        If str = "y" Or MainForm.PilText.SelectedText = "j" Or MainForm.PilText.SelectedText = "g" Or MainForm.PilText.SelectedText = "p" Or MainForm.PilText.SelectedText = "q" Then POint1.Height = -1
        TextRenderer.DrawText(g, str, font, POint1, Color.Red)   '画字
        For j = 0 To 15
            For i = 0 To X
                Col21 = Led_Swap.GetPixel(i, j)
                c = Col21.ToArgb
                ' The work bitmap was cleared to opaque black, so every pixel is opaque. Any trace
                ' of the red glyph, including anti-aliased edges, counts as lit.
                If c > &HFF000000 Then                                               '画边框线
                    If j >= 0 And j < 5 Then
                        NewPen = ColPen(color1, 0)
                    ElseIf j >= 5 And j < 10 Then
                        NewPen = ColPen(color1, 5)
                    Else
                        NewPen = ColPen(color1, 10)
                    End If
                    NewPen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
                    NewPen.Width = 1
                    g2.FillRectangle(NewPen.Brush, i, j, 1, 1)
                End If
            Next
        Next

        g.Dispose()
        g2.Dispose()
        TxeBit1 = Led_ZSwap
        Exit Function
' The fallback is a blank 15×16 cell, so the caller still has something to draw.
Line1:
        Led_ZSwap = New Bitmap(15, 16)
        Dim Led_gtz As Graphics = Graphics.FromImage(Led_ZSwap) '画字
        Led_gtz.Clear(Color.Black)
        TxeBit1 = Led_ZSwap
    End Function
    ''' <summary>
    ''' Maps a colour and a band (0, 5 or 10) to a pen. White, Lime and Yellow give one colour for
    ''' all bands, with White becoming Yellow while D_Ppp is True. Any colour not listed, Red
    ''' included, gives the default red pen.
    ''' </summary>
    Public Function ColPen(ByVal color As Color, ByVal y As Short) As Pen
        Dim NewPen As Pen = New Pen(Color.Red)
        ' Case matching uses Color equality, which also compares the colour's name, so the colours
        ' must arrive as named known colours.
        Select Case color
            Case Color.White
                If D_Ppp = True Then        '除通道方式外
                    NewPen = New Pen(Color.Yellow)
                Else
                    NewPen = New Pen(Color.White)
                End If
            Case Color.Lime
                NewPen = New Pen(Color.Lime)
            Case Color.Yellow
                NewPen = New Pen(Color.Yellow)
            ' Each multi-colour name sets a top, middle and bottom colour. For example, Fuchsia
            ' gives red rows 0–4, lime rows 5–9 and yellow rows 10–15. A band value other than 0,
            ' 5 or 10 keeps the red pen.
            Case Color.Fuchsia
                Select Case y
                    Case 0
                        NewPen = New Pen(Color.Red)
                    Case 5
                        NewPen = New Pen(Color.Lime)
                    Case 10
                        NewPen = New Pen(Color.Yellow)
                End Select
            Case Color.LightSalmon
                Select Case y
                    Case 0
                        NewPen = New Pen(Color.Red)
                    Case 5
                        NewPen = New Pen(Color.Yellow)
                    Case 10
                        NewPen = New Pen(Color.Lime)
                End Select
            Case Color.OliveDrab
                Select Case y
                    Case 0
                        NewPen = New Pen(Color.Lime)
                    Case 5
                        NewPen = New Pen(Color.Yellow)
                    Case 10
                        NewPen = New Pen(Color.Red)
                End Select
            Case Color.BlueViolet
                Select Case y
                    Case 0
                        NewPen = New Pen(Color.Lime)
                    Case 5
                        NewPen = New Pen(Color.Red)
                    Case 10
                        NewPen = New Pen(Color.Yellow)
                End Select
            Case Color.Blue
                Select Case y
                    Case 0
                        NewPen = New Pen(Color.Yellow)
                    Case 5
                        NewPen = New Pen(Color.Lime)
                    Case 10
                        NewPen = New Pen(Color.Red)
                End Select
            Case Color.Aqua
                Select Case y
                    Case 0
                        NewPen = New Pen(Color.Yellow)
                    Case 5
                        NewPen = New Pen(Color.Red)
                    Case 10
                        NewPen = New Pen(Color.Lime)
                End Select
        End Select
        ColPen = NewPen
    End Function

#End Region


End Module
