' Holds the shared state of an LED sign program and turns message text into dot-matrix bitmaps.
' HAN_ZF first filters text down to the characters the font tables cover. ASCII glyphs take
' variable widths and column bytes from ZK_LED_Data, and Cyrillic glyphs are drawn 6 wide from the
' bit rows in ZK_LED_Data_RN. TXT_ZK_BMP draws one or two lines into a 353×16 image glyph by
' glyph, and the glyph functions report each width through LED_X_Zk so the pen can advance.
' Find_Lins_Data wraps text into lines narrower than LED_X with Find_String_Lins and the width
' functions, filling TXT_ZK_String. Delay_USB_HID polls HID_HM_Str for a 128-character reply.
Imports System.IO.Ports
Imports System.IO.MemoryStream
Imports Microsoft.VisualBasic
Imports System.Runtime.InteropServices


Imports System.Runtime.InteropServices.Marshal



Partial Module Module1

    Public BanBengV As String = "USB HID V10.2"
    Public WZXX_ZCB_Ture As String = "0"

    ''' <summary>
    ''' LED_X_Zk is the width of the glyph drawn last. TxT_ZK_Bit1 and TxT_ZK_Bit1_RN set it, and
    ''' TXT_ZK_BMP reads it right after each call to move its pen, so a glyph call and that read
    ''' must stay paired.
    ''' </summary>
    Public LED_Page, LED_Y_ID, LED_X_Zk, LED_ID As Integer

    ''' <summary>
    ''' Slot 30 holds the line count that Find_Lins_Data writes, so it keeps at most 30 lines.
    ''' </summary>
    Public TXT_ZK_String(31) As String

    Public LED_ON_Type_ini As String = ""
    Public LED_Com_Str_Type As String = ""
    Public LED_Data_ini As Boolean = False
    Public LED_DaoLi, LED_Gif_Action As Boolean

    Public LED_COM_Ture_Ci As Short = 0
    Public LED_COM_GDT_Ture, LED_ini_Ture As Boolean
    Public DTH_Text_Long As Short = 0
    Public Com_Nuber As String = "Com0"
    Public SendData_DF_Turn As Boolean = False

    Public SendData_END_Turn(100) As String
    Public Find_Com_ID_data As String = ""
    Public Com_Text_XS As Boolean = False
    Public D_Ppp As Boolean = False

    Public Ima1 As New Bitmap(352, 17)
    Public Gr1 As Graphics = Graphics.FromImage(Ima1)

    Public On_ini, Text_Judge, Timer_Judge As Boolean

    Public Font_CoBx As New ToolStripComboBox
    Public Gif_path1 As String = My.Application.Info.DirectoryPath & "\WorkData\Gif\"
    Public DataFile As String = My.Application.Info.DirectoryPath & "\WorkData\Data1.LEDF"

    Public Colorim(10) As Image
    Public Send_ALL_Ture As Boolean = False

    Public ICT_L As Short = 0
    Public DataRTF_Data As String = ""
    Public ZKpath As String = My.Application.Info.DirectoryPath & "\LZCKY.dll"

    Public TDW_ci, TDW_color, TDW_Acton, TDW_StopTimer As Short
    Public YULAN_Pic(11) As PictureBox

    Public strDataS As String = ""
    ''' <summary>
    ''' ZK_LED_Data holds the ASCII font as text. Its first 512 characters are 256 two-digit decimal
    ''' widths, one per code. From character 513, each code has a 12-character slot of hex column
    ''' bytes, two digits per column, which allows six columns.
    ''' </summary>
    Public ZK_LED_Data As String = ""

    Public ZK_LED_Data_RN As String = "" ' 點陣屏點陣數據庫

    Public TR_TR(11), TA_TA(11), TS_TS(11), TT_TT(11), TF_TF(11), TZ_TZ(11) As ToolStripButton
    Public DayP As Short = 0
    Public FontNew As Font
    Public Font_Str() As String

    Private HexDatab(), HexData_HZ(), HexData_unc() As Byte
    Private Zk_Data32(32) As Byte
    Public Seng_Datas As String = ""
    ''' <summary>
    ''' Delay_USB_HID treats this reply string as complete once it holds exactly 128 characters.
    ''' </summary>
    Public HID_HM_Str As String = ""


    ''' <summary>
    ''' LED_X is the pixel width that Find_Lins_Data and ZK_String_Long_L wrap against; TXT_ZK_BMP
    ''' also sizes TextBox1 from it when it finishes.
    ''' </summary>
    Public LED_X, LED_Y, Plic As Integer


    Public LED_Type, LED_Color As String
    Public Win_Hi As Integer

    Public RTF_TXT As String
    Public IcomID1 As Image

    ' HID数据交换
    Public Function Delay_USB_HID() As Short

        Dim i As Short = 0

        ' Waits up to 201 rounds of 5 ms, about one second, calling DoEvents each round so window
        ' messages are processed meanwhile. Setting i past 200 ends the loop early. No value is
        ' assigned to the result, so it is 0 either way, and only HID_HM_Str shows whether the
        ' reply came.
        For i = 0 To 200

            Threading.Thread.Sleep(5)
            My.Application.DoEvents()

            If HID_HM_Str.Length = 128 Then i = 10001

        Next

    End Function

    Public LED_No As Integer
    ''' <summary>
    ''' Keeps codes 1–127, Ё, ё and U+0410–U+044F, drops everything else, and turns each LF into
    ''' vbCrLf. Example: "A" &amp; vbLf &amp; "Ж" gives "A" &amp; vbCrLf &amp; "Ж". CR lies in the
    ''' kept ASCII range, so a vbCrLf pair comes out as CR, CR, LF.
    ''' </summary>
    Public Function HAN_ZF(ByVal Str As String) As String

        ' 删除汉字点阵字库里没有的汉字
        Dim STR1 As String = ""
        Dim Str2 As String
        For i = 1 To Str.Length 'Chr(13) & Chr(10) 換行
            Str2 = Mid(Str, i, 1)

            If Asc(Str2) = 10 Then
                STR1 += vbCrLf
                Continue For
            End If

            ' ASCII is matched with Asc and Cyrillic with AscW, the same two tests TXT_ZK_BMP uses
            ' to choose TxT_ZK_Bit1 or TxT_ZK_Bit1_RN, so the filter and the drawing agree on
            ' which glyph set a character uses.
            If Asc(Str2) < 128 And Asc(Str2) > 0 Then  'asc =0-127是ASCii 4*5半角英數

            ElseIf Str2 = "Ё" Or Str2 = "ё" Or (AscW(Str2) < 1104 And AscW(Str2) > 1039) Then 'leds6*8全角

            Else
                Continue For
            End If

            STR1 += Str2
        Next

        Return STR1
    End Function


    Public Function TXT_ZK_BMP(ByVal Str As String, ByVal Clor As Color, ByVal LED_Al As Integer) As Bitmap

        Dim ssStr(100) As String
        Dim reLines As Integer
        Dim sString As String
        Dim sStrint As Integer
        Dim VVX As Integer = 0
        Dim VVY As Integer = 0
        Dim XZXZ As Integer = 0
        Dim hi_d As Integer = 0

        ' 点阵图片
        Dim bmp2 As Bitmap = New Bitmap(353, 16)
        Dim g2 As Graphics = Graphics.FromImage(bmp2)
        Dim bmp5 As Bitmap = New Bitmap(353, 8)
        Dim g5 As Graphics = Graphics.FromImage(bmp5)

        g5.Clear(Color.Black)
        g2.Clear(Color.Black)

        Dim FangFC As String = ""

        LED_X_Zk = 0
        Dim strXX As Integer = 0 '字体宽度

        Dim gx As Integer = 0

        Dim LED_Hight As Integer = 0
        Dim gi As Integer
        Dim STR1 As String
        Dim Str2 As String

        Dim Byte_Text(16), Byte_Text1 As Integer

        ' TextBox1 gets this font and width before the text goes in, because the line count and
        ' the lines are read back from it through TXTForm.
        MainForm.TextBox1.Font = New Font("MS Shell Dlg 2", 8)
        MainForm.TextBox1.Width = 383

        MainForm.TextBox1.Text = HAN_ZF(Str)

        LED_Hight = TXTForm.GetLines
        Dim ii, n1 As Short
        Dim Text_Sp As Integer = 0

        Dim LedzK_BMP As Bitmap
        Dim g3 As Graphics
        n1 = 0
        Byte_Text1 = 0
        STR1 = ""

        If LED_Hight < 2 Then

            FangFC = MainForm.TextBox1.Text

            g5.Clear(Color.Black)

            Dim gHH As Integer = 0
            Byte_Text1 = FangFC.Length
            ' Each glyph lands at VVX, which then grows by the width the glyph call left in
            ' LED_X_Zk. A character that neither test accepts draws nothing but still advances by
            ' the width left from the glyph before it.
            For gHH = 1 To Byte_Text1

                Str2 = Mid(FangFC, gHH, 1)

                If Asc(Str2) < 128 And Asc(Str2) > 0 Then  'asc =0-127是ASCii 4*5半角英數
                    g5.DrawImage(TxT_ZK_Bit1(CChar(Str2), Clor), VVX, 0)
                ElseIf Str2 = "Ё" Or Str2 = "ё" Or (AscW(Str2) < 1104 And AscW(Str2) > 1039) Then 'leds6*8全角
                    g5.DrawImage(TxT_ZK_Bit1_RN(CChar(Str2), Clor), VVX, 0)
                Else

                End If

                VVX += LED_X_Zk '加上字体的宽度
            Next

            ' The offset comes from the width GDI measures for the string in this Windows font,
            ' not from the summed glyph widths. Example: a measured width of 100 gives VVY 124
            ' when centred and 248 when right-aligned. A width of 348 or more leaves VVY at 0.
            Dim LED_Size As Size = MainForm.GetStringSize(FangFC, New Font("MS Shell Dlg 2", 8))

            If LED_Al = 1 And LED_Size.Width < 348 Then
                VVY = (348 - LED_Size.Width) \ 2
            ElseIf LED_Al = 2 And LED_Size.Width < 348 Then
                VVY = (348 - LED_Size.Width)
            End If

            ' bmp5 is 8 rows high, so y 4 places the single line in the middle of the 16-row
            ' image.
            g2.DrawImage(bmp5, VVY, 4)

        Else

            g5.Clear(Color.Black)

            VVX = 0
            FangFC = TXTForm.GetLine(MainForm.TextBox1, 0)

            Byte_Text1 = FangFC.Length
            For gHH = 1 To Byte_Text1
                Str2 = Mid(FangFC, gHH, 1)

                If Asc(Str2) < 128 And Asc(Str2) > 0 Then  'asc =0-127是ASCii 4*5半角英數
                    g5.DrawImage(TxT_ZK_Bit1(CChar(Str2), Clor), VVX, 0)
                ElseIf Str2 = "Ё" Or Str2 = "ё" Or (AscW(Str2) < 1104 And AscW(Str2) > 1039) Then 'leds6*8全角
                    g5.DrawImage(TxT_ZK_Bit1_RN(CChar(Str2), Clor), VVX, 0)
                Else

                End If

                VVX += LED_X_Zk '加上字体的宽度
            Next

            Dim LED_Size As Size = MainForm.GetStringSize(FangFC, New Font("MS Shell Dlg 2", 8))

            If LED_Al = 1 And LED_Size.Width < 348 Then
                VVY = (348 - LED_Size.Width) \ 2
            ElseIf LED_Al = 2 And LED_Size.Width < 348 Then
                VVY = (348 - LED_Size.Width)
            End If

            g2.DrawImage(bmp5, VVY, 0)

            g5.Clear(Color.Black)

            ' bmp5 is cleared and VVX reset so the second line is laid out from x 0 on the same
            ' strip.
            VVX = 0
            FangFC = TXTForm.GetLine(MainForm.TextBox1, 1)

            Byte_Text1 = FangFC.Length
            For gHH = 1 To Byte_Text1
                Str2 = Mid(FangFC, gHH, 1)

                If Asc(Str2) < 128 And Asc(Str2) > 0 Then  'asc =0-127是ASCii 4*5半角英數
                    g5.DrawImage(TxT_ZK_Bit1(CChar(Str2), Clor), VVX, 0)
                ElseIf Str2 = "Ё" Or Str2 = "ё" Or (AscW(Str2) < 1104 And AscW(Str2) > 1039) Then 'leds6*8全角
                    g5.DrawImage(TxT_ZK_Bit1_RN(CChar(Str2), Clor), VVX, 0)
                Else

                End If

                VVX += LED_X_Zk '加上字体的宽度
            Next

            Dim ZKd As Integer = 0
            ' The second line is measured on its own text, so each line is aligned separately with
            ' its own offset.
            Dim LED_Size_ As Size = MainForm.GetStringSize(FangFC, New Font("MS Shell Dlg 2", 8))

            If LED_Al = 1 And LED_Size_.Width < 348 Then
                ZKd = (348 - LED_Size_.Width) \ 2
            ElseIf LED_Al = 2 And LED_Size_.Width < 348 Then
                ZKd = (348 - LED_Size_.Width)
            End If

            g2.DrawImage(bmp5, ZKd, 8)

        End If

        ' Only the Graphics objects are released here; bmp2 is returned and belongs to the caller.
        g5.Dispose()
        g2.Dispose()

        MainForm.TextBox1.Text = ""
        MainForm.TextBox1.Width = 30 + LED_X

        Return bmp2

    End Function

    ''' <summary>
    ''' Draws one ASCII glyph into a 6×8 bitmap from ZK_LED_Data and stores its width in LED_X_Zk.
    ''' Each column is one hex byte whose bits, most significant first, light rows 0 to 7: the byte
    ''' "7E" becomes "01111110" and lights rows 1–6. Example: "A" (65) reads its width from
    ''' characters 131–132 and its columns from character 1293 on.
    ''' </summary>
    Public Function TxT_ZK_Bit1(ByVal str As Char, ByVal color1 As Color) As Bitmap
        '   制作字模的点阵结果，相当于led程序接受16进制的结果

        ' 点阵图片
        Dim bmp2 As Bitmap = New Bitmap(6, 8)
        ' Any error, such as a width field CInt cannot read, jumps to L0 and yields a blank 6×8
        ' image. If the failure comes before LED_X_Zk is set, LED_X_Zk keeps its earlier value.
        On Error GoTo L0


        Dim bmp40 As Bitmap = New Bitmap(6, 8)
        Dim g40 As Graphics = Graphics.FromImage(bmp2)
        Dim g44 As Graphics = Graphics.FromImage(bmp40)
        g40.Clear(Color.Black)
        g44.Clear(Color.Black)

        Dim pencolor As New Pen(Color.Red)

        Dim ZK_LED As Integer
        Dim yj1 As Integer
        Dim tecu As String = ""

        ZK_LED = CInt(Mid(ZK_LED_Data, Asc(str) * 2 + 1, 2))
        LED_X_Zk = ZK_LED ' 获得宽度
        tecu = Mid(ZK_LED_Data, 513 + Asc(str) * 12, ZK_LED * 2)

        Dim kgif As Integer = 0
        Dim DAGIF As String
        Dim KTESU As Integer
        g44.Clear(Color.Black)
        For DAYGIF = 0 To ZK_LED - 1

            ' The column's byte becomes eight '0'/'1' characters. A short or invalid field yields
            ' fewer characters, and the rows it does not reach stay dark.
            DAGIF = HEX_to_BIN(Mid(tecu, DAYGIF * 2 + 1, 2))

            For KTESU = 0 To 7

                If Mid(DAGIF, KTESU + 1, 1) = "1" Then

                    ' Red, yellow and lime are drawn flat. Any other colour gets ColPen with 0, 5
                    ' or 10 by row band: rows 0–1, 2–4 and 5–7.
                    If color1 = Color.Red Or color1 = Color.Yellow Or color1 = Color.Lime Then
                        pencolor = New Pen(color1)

                    Else
                        If KTESU >= 0 And KTESU < 2 Then
                            pencolor = ColPen(color1, 0)
                        ElseIf KTESU >= 2 And KTESU < 5 Then
                            pencolor = ColPen(color1, 5)

                        Else
                            pencolor = ColPen(color1, 10)
                        End If

                    End If

                    pencolor.DashStyle = Drawing2D.DashStyle.Dot
                    pencolor.Width = 1
                    g44.FillRectangle(pencolor.Brush, DAYGIF, KTESU, 1, 1)
                End If

            Next

        Next

        Return bmp40


' The error path builds a fresh blank bitmap rather than returning whatever was partly drawn.
L0:
        bmp40 = New Bitmap(6, 8)
        Dim g4 As Graphics = Graphics.FromImage(bmp40)

        g4.Clear(Color.Black)

        Return bmp40

    End Function


    ''' <summary>
    ''' Draws one Cyrillic glyph at a fixed width of 6. ZK_LED_Data_RN holds 64 '0'/'1' characters
    ''' per code from U+0410, as eight rows of eight, and only the first six columns are drawn.
    ''' Example: U+0411 starts at char 65. Ё, which comes before U+0410, takes the slot of U+0450,
    ''' between я and ё.
    ''' </summary>
    Public Function TxT_ZK_Bit1_RN(ByVal str As Char, ByVal color1 As Color) As Bitmap
        '   制作字模的点阵结果，相当于led程序接受16进制的结果

        ' 点阵图片
        Dim bmp2 As Bitmap = New Bitmap(6, 8)
        On Error GoTo L0


        Dim bmp40 As Bitmap = New Bitmap(6, 8)
        Dim g40 As Graphics = Graphics.FromImage(bmp2)
        Dim g44 As Graphics = Graphics.FromImage(bmp40)
        g40.Clear(Color.Black)
        g44.Clear(Color.Black)

        Dim pencolor As New Pen(Color.Red)

        Dim ZK_LED As Integer
        Dim yj1 As Integer
        Dim tecu As String = ""

        ZK_LED = 6
        LED_X_Zk = 6 ' 获得宽度
        ' Unlike ZK_LED_Data, where each hex byte is a column, each 8-character group here is a
        ' row, so below DAYGIF is the row and KTESU the column.
        tecu = Mid(ZK_LED_Data_RN, (IIf(str = "Ё", 1104, AscW(str)) - 1040) * 64 + 1, 64)

        Dim kgif As Integer = 0
        Dim DAGIF As String
        Dim KTESU As Integer
        g44.Clear(Color.Black)
        For DAYGIF = 0 To 7
            DAGIF = Mid(tecu, DAYGIF * 8 + 1, 8)
            For KTESU = 0 To 5

                If Mid(DAGIF, KTESU + 1, 1) = "1" Then

                    If color1 = Color.Red Or color1 = Color.Yellow Or color1 = Color.Lime Then
                        pencolor = New Pen(color1)

                    Else
                        ' The colour bands follow the row, as in TxT_ZK_Bit1, so both glyph sets
                        ' shade alike.
                        If DAYGIF >= 0 And DAYGIF < 2 Then
                            pencolor = ColPen(color1, 0)
                        ElseIf DAYGIF >= 2 And DAYGIF < 5 Then
                            pencolor = ColPen(color1, 5)

                        Else
                            pencolor = ColPen(color1, 10)
                        End If

                    End If

                    pencolor.DashStyle = Drawing2D.DashStyle.Dot
                    pencolor.Width = 1
                    g44.FillRectangle(pencolor.Brush, KTESU, DAYGIF, 1, 1)
                End If

            Next

        Next

        Return bmp40

' Any other character below U+0410 gives Mid a start below 1, which it rejects, so it lands here
' with a blank glyph while LED_X_Zk is already 6.
L0:

        bmp40 = New Bitmap(6, 8)
        Dim g4 As Graphics = Graphics.FromImage(bmp40)

        g4.Clear(Color.Black)

        Return bmp40

    End Function


    ''' <summary>
    ''' Sums the pixel width Str would take when drawn: table widths for codes 1–127, 6 for anything
    ''' else, and nothing for CR or LF. Example: with table widths 5 for "a" and 2 for "i", "ai"
    ''' &amp; vbCrLf &amp; "Ж" gives 5 + 2 + 6 = 13.
    ''' </summary>
    Public Function ZK_String_Long(ByVal Str As String) As Integer
        ' 获取字符串的长度
        Dim strXX As Integer = 0
        Dim ThaN As String = ""

        For j = 1 To Str.Length
            ThaN = Mid(Str, j, 1)

            If Asc(ThaN) = 13 Or Asc(ThaN) = 10 Then
            Else

                If Asc(ThaN) < 128 And Asc(ThaN) > 0 Then
                    strXX += CInt(Mid(ZK_LED_Data, Asc(ThaN) * 2 + 1, 2))
                Else

                    strXX += 6
                End If


            End If

        Next

        Return strXX

    End Function


    ''' <summary>
    ''' Returns the longest prefix whose summed table widths stay within LED_X, and the first
    ''' overflowing character ends the scan. As in ZK_String_Long, a character outside 1–127
    ''' counts 6. Example: LED_X 20 with widths 6, 6, 6, 6 keeps three characters (18).
    ''' </summary>
    Public Function ZK_String_Long_L(ByVal Str As String) As String
        ' 获取字符串的长度
        Dim ThN As String
        Dim ThaN As String = ""
        Dim strXX As Integer = 0

        For j = 1 To Str.Length
            ThN = Mid(Str, j, 1)


            ' 多出一個寬度
            If Asc(ThN) < 128 And Asc(ThN) > 0 Then
                strXX += CInt(Mid(ZK_LED_Data, Asc(ThN) * 2 + 1, 2))
            Else
                strXX += 6
            End If

            ' Moving j past the end stops the For, so nothing after the first overflow is kept,
            ' not even a narrower character.
            If strXX > LED_X Then
                j = Str.Length + 1
            Else
                ThaN += Mid(Str, j, 1)
            End If

        Next

        Return ThaN

    End Function


    ''' <summary>
    ''' Returns the single word starting at position X. It takes characters up to and including the
    ''' next space, or to the end of Str. An LF ends the word as a trailing vbCr. Characters other
    ''' than printable ASCII and Cyrillic, CR among them, are skipped but still stepped over.
    ''' Example: "ab cd" from X 1 gives "ab ", and "ab" &amp; vbCrLf &amp; "cd" gives "ab" &amp;
    ''' vbCr. An X past the end gives "".
    ''' </summary>
    Public Function Find_String_Lins(ByVal Str As String, ByVal X As Integer) As String
        ' 找出每行的字符串
        Dim THA As String = ""
        Dim ThaN As String = ""

        ' The For runs one pass only: i is set to Str.Length before leaving the Do, so Next steps
        ' past the end.
        For i As Integer = X To Str.Length

            Do
                ThaN = Mid(Str, i, 1)
                If Asc(ThaN) = 10 Then
                    THA += vbCr

                    i = Str.Length
                    Exit Do

                ElseIf Asc(ThaN) >= 32 And Asc(ThaN) < 128 Then

                    THA += ThaN
                ElseIf ThaN = "Ё" Or ThaN = "ё" Or (AscW(ThaN) < 1104 And AscW(ThaN) > 1039) Then


                    THA += ThaN

                End If

                ' The space has already been appended, so the word keeps its trailing space and
                ' that space counts toward the line width.
                If ThaN = " " Or i = Str.Length Then
                    i = Str.Length
                    Exit Do
                Else
                    i += 1
                End If
            Loop

        Next

        Return THA

    End Function

    ' 判断每行的数据
    Public Function Find_Lins_Data(ByVal TExt As String) As Integer
        ' X行的字符串 长度，数量，总共长度*********
        Dim STRint As Integer '总长度
        ' Breaks TExt into display lines for an LED_X-wide screen, storing them in TXT_ZK_String
        ' from slot 0 with an empty slot after the last. STRint is never assigned, so the result
        ' is 0 and the lines come back only through TXT_ZK_String.
        Dim INi As Integer
        Dim THD As String = ""
        Dim ssStr As String = ""
        Dim numStr As Integer = 0
        Dim sstr As String = ""
        Dim HHH As Integer = 0
        Dim Tet As Short = 0

        ' Each pass of the For builds one line by adding whole words from position i until the
        ' next word would bring the width to LED_X or more, and leaves i on the first character
        ' the line did not take.
        For i As Integer = 1 To TExt.Length

            sstr = ""
            numStr = 0

            Dim Tiaoz As Boolean

            Do
                THD = Find_String_Lins(TExt, i)
                Tet = CShort(ZK_String_Long(THD))
                numStr += Tet

                If InStr(THD, vbCr) <> 0 Then '取得最后一个自己

                    ' A word at least LED_X wide that opens a line cannot be pushed down, so it is
                    ' cut to the prefix that fits and the rest opens the next line. Example: with
                    ' LED_X 20 and a 30-wide first word, ZK_String_Long_L keeps what fits in 20
                    ' and i moves past it.
                    If Tet >= LED_X And numStr = Tet Then
                        sstr = ZK_String_Long_L(THD)
                        i += sstr.Length
                        Exit Do
                    ElseIf numStr >= LED_X Or i > TExt.Length Then
                        Exit Do
                    Else
                        sstr += THD
                        ' THD ends in the vbCr that stands for the LF. The 1 or 2 below, chosen by
                        ' ICT_L, steps over the whole line break in the source instead.
                        i += THD.Length - 1
                        If ICT_L = 1 Then
                            i += 1
                        Else
                            i += 2
                        End If

                        Exit Do
                    End If
                Else
                    If Tet >= LED_X And numStr = Tet Then '修改单个文字个数为一屏时，不完整问题
                        sstr = ZK_String_Long_L(THD)
                        i += sstr.Length
                        Exit Do
                    ElseIf numStr >= LED_X Or i > TExt.Length Then
                        Exit Do
                    Else
                        sstr += THD
                        ' The next word starts after the space that ended this one, counting the
                        ' characters Find_String_Lins dropped.
                        i = If(InStr(i, TExt, " ") = 0, TExt.Length, InStr(i, TExt, " ")) + 1
                    End If
                End If

            Loop


            TXT_ZK_String(HHH) = sstr
            HHH += 1
            ' Slot 30 is reserved for the count, so wrapping stops after 30 lines even if text
            ' remains.
            If HHH = 30 Then Exit For
            ' Next adds one, so stepping back here makes the next line start exactly where this
            ' one stopped.
            i = i - 1

        Next

        ' With 30 lines this empty marker falls in slot 30, which the count then overwrites.
        TXT_ZK_String(HHH) = ""

        TXT_ZK_String(30) = CStr(HHH)


        Return STRint
    End Function

    ''' <summary>
    ''' Expands each hex digit to four bits, most significant first, ignoring case, so "7e" gives
    ''' "01111110". A character that is not a hex digit adds nothing, which makes the result shorter
    ''' than four times the input; empty input gives "".
    ''' </summary>
    Public Function HEX_to_BIN(ByVal Hex As String) As String
        Dim Num As Long
        Dim i As Long
        Dim T As String
        Dim X As Long

        HEX_to_BIN = ""
        Hex = UCase(Hex) 'Use uppercase
        Num = Len(Hex) 'Length in characters

        'Loop to translate string's characters to binary characters
        For i = 1 To Num

            T = Mid$(Hex, i, 1) 'Obtain one character
            If T = "0" Then
                HEX_to_BIN = HEX_to_BIN & "0000" 'Zero
            ElseIf T = "1" Then
                HEX_to_BIN = HEX_to_BIN & "0001" 'One
            ElseIf T = "2" Then
                HEX_to_BIN = HEX_to_BIN & "0010"
            ElseIf T = "3" Then
                HEX_to_BIN = HEX_to_BIN & "0011"
            ElseIf T = "4" Then
                HEX_to_BIN = HEX_to_BIN & "0100"
            ElseIf T = "5" Then
                HEX_to_BIN = HEX_to_BIN & "0101"
            ElseIf T = "6" Then
                HEX_to_BIN = HEX_to_BIN & "0110"
            ElseIf T = "7" Then
                HEX_to_BIN = HEX_to_BIN & "0111"
            ElseIf T = "8" Then
                HEX_to_BIN = HEX_to_BIN & "1000"
            ElseIf T = "9" Then
                HEX_to_BIN = HEX_to_BIN & "1001"
            ElseIf T = "A" Then
                HEX_to_BIN = HEX_to_BIN & "1010"
            ElseIf T = "B" Then
                HEX_to_BIN = HEX_to_BIN & "1011"
            ElseIf T = "C" Then
                HEX_to_BIN = HEX_to_BIN & "1100"
            ElseIf T = "D" Then
                HEX_to_BIN = HEX_to_BIN & "1101"
            ElseIf T = "E" Then
                HEX_to_BIN = HEX_to_BIN & "1110"
            ElseIf T = "F" Then
                HEX_to_BIN = HEX_to_BIN & "1111"
            End If
        Next i

    End Function


    Public Function ReduceMemory() As Short
        ' On a platform other than Win32NT the function returns at once. Otherwise it sets the
        ' current process's minimum working set to 5 twice, each time through a new Process
        ' object. The result is never assigned, so it is 0.
        If Environment.OSVersion.Platform <> PlatformID.Win32NT Then Exit Function
        With System.Diagnostics.Process.GetCurrentProcess()
            .MinWorkingSet = New IntPtr(5)
        End With

        With System.Diagnostics.Process.GetCurrentProcess()
            .MinWorkingSet = New IntPtr(5)
        End With

    End Function

    ''' <summary>
    ''' Shows a freshly drawn preview in box and lets go of the image it replaces.
    ''' </summary>
    Public Sub Preview_Set(ByVal box As PictureBox, ByVal img As Image)
        ' The old image is taken before the swap and disposed only after box shows img, so box
        ' never holds a disposed image. img must not be the image already in box, or the image
        ' just shown would be disposed.
        Dim old As Image = box.Image
        box.Image = img
        If old IsNot Nothing Then old.Dispose()
    End Sub

    Public LanguageFile As String ' 語言包

End Module
