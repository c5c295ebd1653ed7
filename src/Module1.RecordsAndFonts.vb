' Keeps per-screen text records inside the main form's rich text box, each wrapped between two
' copies of an "[ID...]" tag, and turns strings into red-on-black LED bitmaps built from two
' binary dot-matrix font files. Data_RTF_Load copies a record into the shared DataRTF_Data string
' and Data_RTF_Save writes that string back, so a caller loads, edits DataRTF_Data, then saves.
' TXT_ZK_BMP first loads both font files into the shared byte arrays HexDatab and HexData_HZ. For
' each character it then picks the 8-by-11 or the 11-by-11 glyph builder, which read those arrays
' through Hex_Ritext_EN and Hex_Ritext_ZW.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.math
Partial Module Module1
    ''' <summary>
    ''' Returns the font name the combo box ends up holding for ZKstr, so callers get a name the
    ''' list accepts rather than necessarily the one asked for.
    ''' </summary>
    Function FONT_Find(ByVal ZKstr As String) As String
        On Error GoTo OCERR
        ' A name the list does not take leaves the last one found, so that one is let go first.
        Font_CoBx.SelectedIndex = -1
        Font_CoBx.Text = ZKstr  '设置要查找的字体名称
        ' An empty read-back means the name was not taken, so the fallback is Arial (the font
        ' standing in for it where Arial is not installed) and then the first entry, as on any error.
        If Font_CoBx.Text = "" Then
            Font_CoBx.Text = New Font("Arial", 9).Name
            If Font_CoBx.Text = "" Then
                Font_CoBx.SelectedIndex = 0
            End If
        End If
        FONT_Find = Font_CoBx.Text
        Exit Function
' Any error in the steps above falls back to the first list entry.
OCERR:
        Font_CoBx.SelectedIndex = 0
        FONT_Find = Font_CoBx.Text
    End Function
    '将指定的节目第Fi01屏内容读入数组
    Public Function Data_RTF_Load(ByVal LED_No1 As Int32) As Int32
        ' The record ID is the screen number plus ten per page: LED_No1 3 on LED_Page 2 gives ID
        ' 23, while in send-all mode the page is not added. The result is left in DataRTF_Data,
        ' which stays empty when the tag is missing.
        Dim AX, BX As Long
        DataRTF_Data = ""
        If Send_ALL_Ture = True Then
            AX = InStr(MainForm.RTF1.Text, "[ID" + Str_3(LED_No1) + "]")
            BX = InStrRev(MainForm.RTF1.Text, "[ID" + Str_3(LED_No1) + "]")
        Else
            AX = InStr(MainForm.RTF1.Text, "[ID" + Str_3(LED_No1 + LED_Page * 10) + "]")
            BX = InStrRev(MainForm.RTF1.Text, "[ID" + Str_3(LED_No1 + LED_Page * 10) + "]")
        End If
        ' InStr gives the first tag and InStrRev the last, both 1-based, so the record is
        ' everything between them and the offsets assume a 7-character tag. Example: tags at 1 and
        ' 20 give SelectionStart 7 and length 12, which selects characters 8 to 19.
        If AX <> 0 And BX <> 0 Then
            MainForm.RTF1.SelectionStart = AX + 7 - 1
            MainForm.RTF1.SelectionLength = BX - AX - 7
            DataRTF_Data = MainForm.RTF1.SelectedText

        End If
    End Function
    '将指定的节目第Fi01屏内容保存到节目单内容中
    Public Function Data_RTF_Save(ByVal LED_No1 As Int32) As Int32
        Dim AX, BX As Long

        AX = InStr(MainForm.RTF1.Text, "[ID" + Str_3(LED_No1 + LED_Page * 10) + "]")
        BX = InStrRev(MainForm.RTF1.Text, "[ID" + Str_3(LED_No1 + LED_Page * 10) + "]")
        ' With both tags present, only the text between them is replaced. Otherwise a new tagged
        ' record is appended at the end of the box.
        If AX <> 0 And BX <> 0 Then
            MainForm.RTF1.SelectionStart = AX + 7 - 1
            MainForm.RTF1.SelectionLength = BX - AX - 7
            MainForm.RTF1.SelectedText = DataRTF_Data
        Else
            MainForm.RTF1.SelectionStart = MainForm.RTF1.TextLength
            MainForm.RTF1.SelectedText = "[ID" + Str_3(LED_No1 + LED_Page * 10) + "]" + DataRTF_Data + "[ID" + Str_3(LED_No1 + LED_Page * 10) + "]"
        End If
    End Function
    '将节目单指定的第Fi01屏内容删除
    Public Function Data_RTF_Del(ByVal LED_No1 As Int32) As Int32
        Dim AX, BX As Long
        AX = InStr(MainForm.RTF1.Text, "[ID" + Str_3(LED_No1 + LED_Page * 10) + "]")
        BX = InStrRev(MainForm.RTF1.Text, "[ID" + Str_3(LED_No1 + LED_Page * 10) + "]")
        ' Here the selection starts on the first tag and runs 7 characters past the start of the
        ' last tag, so both tags are removed along with the content.
        If AX <> 0 And BX <> 0 Then
            MainForm.RTF1.SelectionStart = AX - 1
            MainForm.RTF1.SelectionLength = BX - AX + 7
            MainForm.RTF1.SelectedText = ""
        End If
    End Function
    ''' <summary>
    ''' Returns the text between the first and last occurrence of ZTStr in RTF2, and a single
    ''' occurrence fails the BX - AX &gt;= LL check and gives "". Example: "&lt;a&gt;xy&lt;a&gt;"
    ''' with "&lt;a&gt;" gives AX 1, BX 6 and LL 3, so Mid reads from 4 for 2 characters and returns
    ''' "xy".
    ''' </summary>
    Public Function Data_RTF_Find(ByVal RTF2 As String, ByVal ZTStr As String) As String
        Dim AX, BX As Long
        Dim LL As Int32
        Data_RTF_Find = ""
        AX = InStr(RTF2, ZTStr)
        BX = InStrRev(RTF2, ZTStr)
        LL = ZTStr.Length
        If AX <> 0 And BX <> 0 And BX - AX >= LL Then
            Data_RTF_Find = Mid(RTF2, AX + LL, BX - AX - LL)
        End If
    End Function
    ''' <summary>
    ''' Removes the span from the start of the first Zy to the end of the last Zy, tags included, by
    ''' replacing that span with nothing. When Zy is absent the result is "" rather than Strin.
    ''' </summary>
    Public Function Data_RTF_Del_ZY(ByVal Strin As String, ByVal Zy As String) As String
        Dim AX, BX As Integer
        Dim LL As Integer
        Dim CCS As String
        Data_RTF_Del_ZY = ""
        AX = InStr(Strin, Zy)
        BX = InStrRev(Strin, Zy)
        LL = Zy.Length
        If AX <> 0 And BX <> 0 Then
            CCS = Mid(Strin, AX, BX - AX + LL)
            Data_RTF_Del_ZY = Replace(Strin, CCS, "")
        End If
    End Function
    ''' <summary>
    ''' Tyu selects between two panel sizes. True shows and enables the tools, sets LED_X by LED_Y
    ''' to 64 by 16 and offers font sizes 6 to 14, while False hides them, sets 48 by 12 and offers
    ''' 6 to 10.
    ''' </summary>
    Public Function A12_Ture_Flase(ByVal Tyu As Boolean) As Int32
        MainForm.TxTGifTool.Visible = Tyu
        MainForm.TimeTool.Visible = Tyu
        MainForm.DTTool.Visible = Tyu
        MainForm.THTool.Visible = Tyu
        MainForm.JiaoshiLED.Enabled = Tyu
        MainForm.JiaoShiLED2.Enabled = Tyu
        MainForm.BDTTool1.Enabled = Tyu
        MainForm.LED_Sys1.Enabled = Tyu
        MainForm.Tool5.Enabled = Tyu

        RTFForm.PicButton1.Enabled = Tyu

        RTFForm.FontSize1.Items.Clear()
        Dim Fg1, Fg2 As Int32
        Fg2 = 10
        If Tyu = True Then
            Fg2 = 14
            LED_Y = 16
            LED_X = 64
        Else
            LED_Y = 12
            LED_X = 48
        End If
        For Fg1 = 6 To Fg2
            RTFForm.FontSize1.Items.Add(Fg1)
        Next
    End Function
    ''' <summary>
    ''' Builds a new TextBox whose text is str with each line feed (code 10) turned into CR LF, and
    ''' a CR already before it is kept, giving CR CR LF.
    ''' </summary>
    Public Function Text_HC(ByVal str As String) As TextBox
        Dim x As Int16
        Dim TextBox1 As New TextBox
        Dim XCs As String
        For x = 1 To str.Length
            XCs = VB.Mid(str, x, 1)

            If Asc(XCs) = 10 Then
                TextBox1.Text = TextBox1.Text + vbCrLf
            Else
                TextBox1.Text = TextBox1.Text + XCs
            End If
        Next
        Text_HC = TextBox1
    End Function
    Public Function Colord(ByVal y As Int16) As System.Drawing.Color
        ' 0, 1 and any code outside 2 to 9 give yellow.
        Colord = Color.Yellow
        Select Case y
            Case 0, 1
                Colord = System.Drawing.Color.Yellow
            Case 2
                Colord = System.Drawing.Color.Red
            Case 3
                Colord = Color.Lime
            Case 4
                Colord = System.Drawing.Color.OliveDrab
            Case 5
                Colord = Color.Fuchsia
            Case 6
                Colord = System.Drawing.Color.BlueViolet
            Case 7
                Colord = System.Drawing.Color.Aqua
            Case 8
                Colord = System.Drawing.Color.LightSalmon
            Case 9
                Colord = System.Drawing.Color.Blue
        End Select
    End Function
    ''' <summary>
    ''' Reads the whole file into HexDatab, replacing its previous contents, and Hex_Ritext_EN then
    ''' indexes into that array.
    ''' </summary>
    Public Function HexData_EW(ByVal fileHex As String) As Int16
        Dim filenum As Integer
        Dim datalen As Long
        filenum = FreeFile()
        FileOpen(filenum, fileHex, OpenMode.Binary, OpenAccess.Read, OpenShare.Shared)
        datalen = LOF(filenum)
        ReDim HexDatab(datalen - 1)
        FileGet(filenum, HexDatab)
        FileClose(filenum)
    End Function
    ''' <summary>
    ''' Returns 12 bytes from offset ix as 24 upper-case hex digits, padding bytes below 16 with a
    ''' leading zero so each byte takes exactly two characters. TxT_ZK_Bit1_EN relies on that fixed
    ''' width.
    ''' </summary>
    Public Function Hex_Ritext_EN(ByVal ix As Int64) As String
        Dim DST1 As String
        Dim btmp As Int64
        DST1 = ""
        For btmp = ix To ix + 11
            If HexDatab(btmp) < 16 Then
                DST1 = DST1 & "0" & Hex(HexDatab(btmp))
            Else
                DST1 = DST1 & Hex(HexDatab(btmp))
            End If
        Next
        Hex_Ritext_EN = DST1
    End Function
    ''' <summary>
    ''' Loads the file the same way as HexData_EW but into HexData_HZ, which Hex_Ritext_ZW reads.
    ''' </summary>
    Public Function HexData_ZW(ByVal fileHex As String) As Int16
        Dim filenum As Integer
        Dim datalen As Long
        filenum = FreeFile()
        FileOpen(filenum, fileHex, OpenMode.Binary, OpenAccess.Read, OpenShare.Shared)
        datalen = LOF(filenum)
        ReDim HexData_HZ(datalen - 1)
        FileGet(filenum, HexData_HZ)
        FileClose(filenum)
    End Function
    ''' <summary>
    ''' Works like Hex_Ritext_EN but reads 22 bytes, giving 44 hex digits.
    ''' </summary>
    Public Function Hex_Ritext_ZW(ByVal ix As Int64) As String
        Dim DST1 As String
        Dim btmp As Int64
        DST1 = ""
        For btmp = ix To ix + 21
            If HexData_HZ(btmp) < 16 Then
                DST1 = DST1 & "0" & Hex(HexData_HZ(btmp))
            Else
                DST1 = DST1 & Hex(HexData_HZ(btmp))
            End If
        Next
        Hex_Ritext_ZW = DST1
    End Function
    '将指定的文本成生字库数组提供给LED显示
    Public Function TxT_ZK_Bit1_EN(ByVal str As Char) As Bitmap
        On Error GoTo QQS

        Dim bmp As Bitmap
        Dim gr, gr1 As Graphics
        Dim Pen11 As Pen
        Dim H, L As Int32
        Dim ZK1_ZK As String

        bmp = New Bitmap(8, 11)

        gr = Graphics.FromImage(bmp)
        gr.Clear(System.Drawing.Color.Black)
        Pen11 = New Pen(System.Drawing.Color.Red)

        Dim Zk_c As String = ""
        ' Each glyph takes 12 bytes, so the character code times 12 is its offset: "A" (65) starts
        ' at byte 780. Only the first 11 bytes are used, one row of 8 columns per byte.
        Zk_c = Hex_Ritext_EN(Asc(str) * 12)
        gr.Clear(System.Drawing.Color.Black)
        Dim i As Int32 = 0

        For L = 0 To 10
            ZK1_ZK = HEX_to_BIN(Mid(Zk_c, L * 2 + 1, 2))
            For H = 0 To 7
                If Mid(ZK1_ZK, H + 1, 1) = "1" Then
                    ' The pen only supplies the red colour, since the pixel itself is set
                    ' directly.
                    Pen11.Dispose()
                    Pen11 = New Pen(System.Drawing.Color.Red)
                    Pen11.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
                    Pen11.Width = 1
                    ' Lights the cell at column H, row L (a dotted DrawLine stays blank under libgdiplus).
                    bmp.SetPixel(H, L, Pen11.Color)
                End If
            Next
        Next
        Pen11.Dispose()
        gr.Dispose()
        TxT_ZK_Bit1_EN = bmp
        Exit Function
' Any failure, such as an offset past the end of the font data, yields a blank 8-by-11 bitmap so
' the caller can still draw it.
QQS:
        If Pen11 IsNot Nothing Then Pen11.Dispose()
        If gr IsNot Nothing Then gr.Dispose()
        bmp = New Bitmap(8, 11)
        gr1 = Graphics.FromImage(bmp)
        gr1.Clear(System.Drawing.Color.Black)
        gr1.Dispose()
        TxT_ZK_Bit1_EN = bmp
    End Function
    '将指定的文本成生字库数组提供给LED显示
    Public Function TxT_ZK_Bit1_ZW(ByVal str As Char) As Bitmap
        On Error GoTo QQS
        Dim Zk_c As String = ""

        Dim bmp As Bitmap
        Dim gr, gr1 As Graphics
        Dim Pen11 As Pen
        Dim H, L As Int32
        Dim SS1 As Int32 = 0
        Dim zk1 As String
        Dim ZK1_ZK As String
        bmp = New Bitmap(11, 11)
        gr = Graphics.FromImage(bmp)
        gr.Clear(System.Drawing.Color.Black)

        Pen11 = New Pen(System.Drawing.Color.Red)

        Zk_c = ""
        SS1 = 0
        ' Asc gives a negative Integer for a double-byte character, so Hex returns eight digits,
        ' and digits 5-6 and 7-8 are its first and second bytes.
        zk1 = Hex(Asc(str))
        L = Convert.ToUInt16(Mid(zk1, 5, 2), 16)
        H = Convert.ToUInt16("81", 16)
        ' The offset counts 191 slots per first byte starting from &H81 and second bytes from
        ' &H40, at 22 bytes each. Example: bytes &H82 and &H41 give (1 * 191 + 1) * 22 = 4224.
        SS1 = (L - H) * 191

        H = Convert.ToUInt16(Mid(zk1, 7, 2), 16)
        SS1 = SS1 + (H - Convert.ToUInt16("40", 16))
        SS1 = SS1 * 22
        Zk_c = Hex_Ritext_ZW(SS1)

        gr.Clear(System.Drawing.Color.Black)
        Dim i As Int32 = 0

        For H = 0 To 10
            ' Each row is two bytes (four hex digits, 16 bits), of which the first 11 bits fill
            ' columns 0 to 10.
            ZK1_ZK = HEX_to_BIN(Mid(Zk_c, H * 4 + 1, 4))
            For L = 0 To 10
                If Mid(ZK1_ZK, L + 1, 1) = "1" Then
                    Pen11.Dispose()
                    Pen11 = New Pen(System.Drawing.Color.Red)
                    Pen11.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
                    Pen11.Width = 1
                    bmp.SetPixel(L, H, Pen11.Color)
                End If
            Next
        Next
        Pen11.Dispose()
        gr.Dispose()
        TxT_ZK_Bit1_ZW = bmp
        Exit Function
' Errors give a blank 11-by-11 bitmap, as in TxT_ZK_Bit1_EN.
QQS:
        If Pen11 IsNot Nothing Then Pen11.Dispose()
        If gr IsNot Nothing Then gr.Dispose()
        bmp = New Bitmap(11, 11)
        gr1 = Graphics.FromImage(bmp)
        gr1.Clear(System.Drawing.Color.Black)
        gr1.Dispose()
        TxT_ZK_Bit1_ZW = bmp
    End Function
    '将指定的Str文本串生成位Bitmap给LED
    Public Function TXT_ZK_BMP(ByVal Strs As String, ByVal LED_XXs As Int32, ByVal LED_YYS As Int16, ByVal XXP As Int16, ByVal Type As Int16) As Bitmap
        Dim BMP_Pic As Bitmap
        Dim GR_2 As Graphics
        Dim i, iO As Int32
        Dim zh As String

        iO = 0
        ' The canvas is LED_XXs by LED_YYS, and glyphs are drawn at iO + XXP along the top edge,
        ' so anything beyond the width is clipped.
        BMP_Pic = New Bitmap(LED_XXs, LED_YYS)
        '先将文本转换为位图
        GR_2 = Graphics.FromImage(BMP_Pic)
        GR_2.Clear(System.Drawing.Color.Black)

        zh = ""
        ' Both font files are read again on every call, before any glyph is built.
        HexData_EW(My.Application.Info.DirectoryPath + "\WorkData\FontsData\ASC12")
        HexData_ZW(My.Application.Info.DirectoryPath + "\WorkData\FontsData\HZK11")
        For i = 1 To Strs.Length
            zh = Mid(Strs, i, 1)
            ' A "~" followed by a character coded 49 to 76 is an escape: code 66 only advances one
            ' pixel, the other codes draw image Dii - 49 from TXTForm.BMPIma1, and i is stepped
            ' past the code character. A "~" with no valid code after it is drawn as an ordinary
            ' character.
            If zh = "~" Then
                If i + 1 <= Strs.Length Then
                    Dim Dii As Int32 = Asc(Mid(Strs, i + 1, 1))
                    If Dii > 48 And Dii < (48 + 29) Then
                        If Dii = (48 + 18) Then
                            iO = iO + 1  '预留一个空空
                        Else
                            GR_2.DrawImage(TXTForm.BMPIma1.Images.Item(Dii - 49), iO + XXP, 0)
                            If Type = 1 Then '"1"紧密 
                                iO = iO + 12
                            Else
                                iO = iO + 11
                            End If
                        End If
                        i = i + 1
                        GoTo XCS_1
                    End If
                End If
            End If
            ' Non-negative Asc values take the 8-pixel single-byte glyph. Double-byte characters
            ' take the 11-by-11 glyph and advance 12 pixels when Type is 1, otherwise 11.
            If Asc(zh) >= 0 Then
                ' Using disposes each glyph bitmap once it has been drawn onto the canvas.
                Using glyph As Bitmap = TxT_ZK_Bit1_EN(zh)
                    GR_2.DrawImage(glyph, iO + XXP, 0)
                End Using
                iO = iO + 8
            Else
                Using glyph As Bitmap = TxT_ZK_Bit1_ZW(zh)
                    GR_2.DrawImage(glyph, iO + XXP, 0)
                End Using
                If Type = 1 Then '"1"紧密 
                    iO = iO + 12
                Else
                    iO = iO + 11
                End If
            End If
XCS_1:
        Next
        GR_2.Dispose()
        TXT_ZK_BMP = BMP_Pic
    End Function
End Module
