' Builds the byte image that is downloaded to the USB LED sign, and renders text entries into
' screen bitmaps for it. Data_Send_HID walks every program slot and has either an encoder or the
' text pipeline fill Seng_Datas and PingShu. It then writes one 20-byte header entry per slot,
' appends the slot data, and leaves the whole image as hex text in SendRTF. Text always goes
' through the same order: Txt_RTF or Txt_ZK draws into the shared Txt_Strip and fills Txt_Ends,
' Txt_Frames cuts screens with Txt_Cut, and Txt_HID encodes them. La_Text separately numbers the
' ten slot labels for the current page.
Imports System.Drawing.Imaging

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    '-----------------HEX 数据

    Sub La_Text()
        Dim labstr As String
        labstr = ""
        ' Labels stay three characters wide: page 0 pads single digits with two spaces, and later
        ' pages pad two-digit numbers with one, e.g. page 3 shows " 31" to " 40"; page 9 ends on
        ' "100", which needs no pad.
        If LED_Page = 0 Then
            labstr = "  "
            La1.Text = labstr + "1"
            La2.Text = labstr + "2"
            La3.Text = labstr + "3"
            La4.Text = labstr + "4"
            La5.Text = labstr + "5"
            La6.Text = labstr + "6"
            La7.Text = labstr + "7"
            La8.Text = labstr + "8"
            La9.Text = labstr + "9"
            La10.Text = " 10"
        Else
            labstr = " "
            La1.Text = labstr + CStr(LED_Page * 10 + 1)
            La2.Text = labstr + CStr(LED_Page * 10 + 2)
            La3.Text = labstr + CStr(LED_Page * 10 + 3)
            La4.Text = labstr + CStr(LED_Page * 10 + 4)
            La5.Text = labstr + CStr(LED_Page * 10 + 5)
            La6.Text = labstr + CStr(LED_Page * 10 + 6)
            La7.Text = labstr + CStr(LED_Page * 10 + 7)
            La8.Text = labstr + CStr(LED_Page * 10 + 8)
            La9.Text = labstr + CStr(LED_Page * 10 + 9)
            If LED_Page = 9 Then
                La10.Text = "100"
            Else
                La10.Text = labstr + CStr(LED_Page * 10 + 10)
            End If

        End If
    End Sub

    '======================================================数据下载
    Public Function Data_Send_HID() As Int16    '

        ' Returns 1 when at least one slot produced data and SendRTF holds the image, and 0 when
        ' no slot was encodable, in which case SendRTF is emptied and SendLEDTool is enabled
        ' again.
        Dim HEX_Str As String
        Dim Hex_Str2 As String
        Dim Send_long As Int32   '发送字节数
        Dim DataSendLED As String
        Dim DataSend_long As Int16
        Dim New_Help_Ture As Boolean = False
        '-----------------------------第一步 将数据存入HEX文件
        DataSend_long = 1
        ' Both send tools stay disabled on the success path; only the empty path at the end
        ' re-enables SendLEDTool.
        SendLEDTool.Enabled = False
        SendledTool2.Enabled = False
        ' SendData_DF_Turn decides whether status text goes to the FindCOM form or to this form;
        ' the same choice is made again at the end.
        If SendData_DF_Turn = True Then
            FindCOM.ZktextTool.Text = GetINI("COMtext", "COM_Text6", "", LanguageFile)
        Else
            ZktextTool.Text = GetINI("COMtext", "COM_Text6", "", LanguageFile)
        End If
        Dim i As Int16
        Dim ST_Long As Int16
        Dim LED_Numbers As Int16
        Dim PingShu_Val As Int16
        Pzdata = ""
        Palydata = ""
        Flashdata = ""
        ' All 100 Hexdata entries are cleared so no block from an earlier run is appended to this
        ' image.
        For i = 0 To 99
            Hexdata(i) = ""
        Next
        LED_B_C_F_long = 1
        Flash_Ture = False
        New_Help_Ture = False
        ' Send_long starts at the header size, 20 bytes per slot: 100 slots give 2000 and 10 give
        ' 200. The first data block therefore begins right after the header, and each later offset
        ' is this value plus the bytes already stored.
        If LED_Type = "F" Then
            LED_Numbers = 100
            Send_long = 2000
        Else
            LED_Numbers = 10
            Send_long = 200
        End If
        Send_ALL_Ture = True
        DataSendLED = ""
        For ST_Long = 1 To LED_Numbers
            HEX_Str = ""
            Flashdata = ""
            Data_RTF_Load(ST_Long)
            LED_Ypian = 0
            ' A slot is used only when its record starts with a type digit from 1 to 8 and its 9th
            ' character is non-zero; other slots take the filler branches below.
            If DataRTF_Data <> "" And Val(Mid(DataRTF_Data, 1, 1)) < 9 And Val(Mid(DataRTF_Data, 1, 1)) <> 0 Then

                PingShu_Val = Val(Mid(DataRTF_Data, 9, 1))
                If PingShu_Val <> 0 Then
                    ' PingShu is reset so that each branch sets this slot's frame count: text
                    ' through Txt_HID, the other types from TDW_ci.
                    PingShu = 0
                    New_Help_Ture = True
                    Dim Data_type As Int16    'rtf的 数据类型
                    Dim LED_ZB As Int16    '坐标 
                    Dim LED_Str As String
                    Dim New_Seng_Datas As String
                    Dim Data_Pixel As String
                    Dim Data_QL As String   '清晰度
                    Dim Data_LX As Int16    '文字类型
                    Dim Data_DF As Int16
                    Data_Type = Val(Mid(DataRTF_Data, 1, 1))
                    LED_ZB = 0
                    Data_Pixel = ""
                    New_Seng_Datas = ""
                    Data_QL = "00"
                    LED_JM_DQ = 0
                    Data_DF = 0
                    LED_Str = "000000"
                    ' Twelve zero hex digits, which are the first six bytes of the header entry.
                    LED_Str = LED_Str + "000000"
                    '   
                    If Data_Type = 1 Then 'rtf文本 
                        ' Vertical offset for Txt_RTF: the two digits at character 19 minus 8, so
                        ' "08" draws glyphs from row 1.
                        LED_Ypian = Val(Mid(DataRTF_Data, 19, 2)) - 8
                        ' The flags are checked right, centre, then left, so when several are set
                        ' the last check wins: character 13 (left, 0) beats 14 (centre, 1), which
                        ' beats 15 (right, 2).
                        LED_ZB = Val(Mid(DataRTF_Data, 15, 1))
                        If LED_ZB = 1 Then LED_JM_DQ = 2
                        LED_ZB = Val(Mid(DataRTF_Data, 14, 1))
                        If LED_ZB = 1 Then LED_JM_DQ = 1
                        LED_ZB = Val(Mid(DataRTF_Data, 13, 1))
                        If LED_ZB = 1 Then LED_JM_DQ = 0
                        If Val(Mid(DataRTF_Data, 16, 1)) = 1 Then LED_DaoLi = True Else LED_DaoLi = False

                        Data_Pixel = Data_RTF_Find(DataRTF_Data, "[RTF]")
                        Data_LX = Val(Mid(DataRTF_Data, 2, 2))
                        Seng_Datas = ""
                        ' Line types 2 and 3 scroll, with the strip cut every LED_X columns; other
                        ' line types page whole glyphs using the alignment in LED_JM_DQ.
                        If Data_LX = 2 Or Data_LX = 3 Then
                            TXT_ZY_PIC(Data_Pixel)
                        Else

                            TEXT_PIC(Data_Pixel)  '
                        End If
                        ' The text renderers leave their encoded frames in the shared Seng_Datas
                        ' and the frame count in PingShu.
                        New_Seng_Datas = Seng_Datas
                    ElseIf Data_Type = 2 Then
                        LED_JM_DQ = 0
                        ' These are the same left, centre and right flags as type 1, here at
                        ' characters 10 to 12, again with the left flag winning.
                        LED_ZB = Val(Mid(DataRTF_Data, 12, 1))
                        If LED_ZB = 1 Then LED_JM_DQ = 2
                        LED_ZB = Val(Mid(DataRTF_Data, 11, 1))
                        If LED_ZB = 1 Then LED_JM_DQ = 1
                        LED_ZB = Val(Mid(DataRTF_Data, 10, 1))
                        If LED_ZB = 1 Then LED_JM_DQ = 0

                        Data_Pixel = Data_RTF_Find(DataRTF_Data, "[TEXT]")
                        Seng_Datas = ""
                        Data_LX = Val(Mid(DataRTF_Data, 2, 2))
                        If Data_LX = 2 Or Data_LX = 3 Then
                            TXT_ZY_PIC1_ZK(Data_Pixel)
                        Else
                            TXT_PIC1_HID(Data_Pixel, LED_JM_DQ)
                        End If

                        New_Seng_Datas = Seng_Datas
                        ' Data_QL is one hex digit from character 19 prefixed with "0", e.g. 7
                        ' gives "07".
                        If Data_Type = 2 Then Data_QL = "0" & (Hex(Val(Mid(DataRTF_Data, 19, 1))))

                    ElseIf Data_Type = 3 Then '图片
                        New_Seng_Datas = Pic_data(ST_Long)
                        PingShu = TDW_ci
                    ElseIf Data_Type = 4 Then '动画
                        New_Seng_Datas = Gif_data(ST_Long)
                        PingShu = TDW_ci

                    ElseIf Data_Type = 5 Then '多图片
                        New_Seng_Datas = Timer_data(ST_Long)
                        PingShu = TDW_ci
                        Data_QL = "0" & (Hex(Val(Mid(DataRTF_Data, 21, 1))))
                        If Val(Mid(DataRTF_Data, 19, 2)) < 16 Then
                            Data_Pixel = "0" & (Hex(Val(Mid(DataRTF_Data, 19, 2))))
                        Else
                            Data_Pixel = (Hex(Val(Mid(DataRTF_Data, 19, 2))))
                        End If
                    ElseIf Data_Type = 6 Then '多动画
                        ' Character 46 chooses the encoder; the DTimer_dataDS path always reports
                        ' one frame, because TDW_ci is set after that call.
                        If Val(Mid(DataRTF_Data, 46, 1)) = 0 Then
                            New_Seng_Datas = DTimer_data(ST_Long)
                        Else
                            New_Seng_Datas = DTimer_dataDS(ST_Long)
                            TDW_ci = 1
                        End If
                        PingShu = TDW_ci
                        Data_QL = "0" & (Hex(Val(Mid(DataRTF_Data, 45, 1))))
                        If Val(Mid(DataRTF_Data, 43, 2)) < 16 Then
                            Data_Pixel = "0" & (Hex(Val(Mid(DataRTF_Data, 43, 2))))
                        Else
                            Data_Pixel = (Hex(Val(Mid(DataRTF_Data, 43, 2))))
                        End If
                    ElseIf Data_Type = 7 Then '特护
                        New_Seng_Datas = TeHu__data(ST_Long)
                        PingShu = TDW_ci
                        Data_QL = "0" & (Hex(Val(Mid(DataRTF_Data, 14, 1))))
                        If Val(Mid(DataRTF_Data, 12, 2)) < 16 Then
                            Data_Pixel = "0" & (Hex(Val(Mid(DataRTF_Data, 12, 2))))
                        Else
                            Data_Pixel = (Hex(Val(Mid(DataRTF_Data, 12, 2))))
                        End If
                    ElseIf Data_Type = 8 Then
                        New_Seng_Datas = TxTGif_data(ST_Long)
                        PingShu = TDW_ci
                    End If

                    Dim LX_type As String  '类型
                    Dim LED_X As String
                    Dim LED_LX As String   '排数
                    LX_type = ""
                    LED_X = ""
                    LED_LX = ""
                    Data_LX = Val(Mid(DataRTF_Data, 2, 2))
                    ' Type 8 is sent with type 4's code and line type 1, the same as type 4.
                    If Data_Type = 4 Or Data_Type = 8 Then
                        Data_LX = 1
                        Data_Type = 4
                    End If

                    ' For types 5 to 7 the line type only tells one frame from several: 98 for one
                    ' frame, 99 otherwise.
                    If Data_Type = 5 Or Data_Type = 6 Or Data_Type = 7 Then
                        If PingShu = 1 Then
                            Data_LX = 98
                        Else
                            Data_LX = 99
                        End If

                    End If
                    ' Line types 18, 20 and 21 are sent as 9, 10 and 11.
                    If Data_LX = 18 Then Data_LX = 9
                    If Data_LX = 20 Then Data_LX = 10
                    If Data_LX = 21 Then Data_LX = 11
                    If Data_LX < 16 Then
                        LX_type = "0" & (Hex(Data_LX))
                    Else
                        LX_type = (Hex(Data_LX))
                    End If
                    LED_ZB = Val(Mid(DataRTF_Data, 4, 2))
                    If LED_ZB < 16 Then
                        LED_X = "0" & (Hex(LED_ZB))
                    Else
                        LED_X = (Hex(LED_ZB))
                    End If
                    ' Types 5 to 7 already took Data_Pixel from their own record positions; all
                    ' other types take it from characters 6 and 7, replacing the text that types 1
                    ' and 2 rendered from it.
                    If Data_Type <> 5 And Data_Type <> 6 And Data_Type <> 7 Then
                        If Val(Mid(DataRTF_Data, 6, 2)) < 16 Then
                            Data_Pixel = "0" & (Hex(Val(Mid(DataRTF_Data, 6, 2))))
                        Else
                            Data_Pixel = (Hex(Val(Mid(DataRTF_Data, 6, 2))))
                        End If
                    End If

                    LED_LX = "0" & Hex(Val(Mid(DataRTF_Data, 8, 1)))
                    ' Header entry layout: 6 zero bytes, Data_QL, type, line type, LED_X,
                    ' Data_Pixel, LED_LX, frame count, 3 zero bytes and the 4-byte data offset, 20
                    ' bytes in all.
                    HEX_Str = LED_Str + Data_QL + "0" + Hex(Data_Type) + LX_type + LED_X + Data_Pixel + LED_LX
                    Hex_Str2 = ""
                    If PingShu < 16 Then
                        Hex_Str2 = "0" + Hex(PingShu)
                    Else
                        Hex_Str2 = Hex(PingShu)
                    End If

                    HEX_Str = HEX_Str + Hex_Str2

                    HEX_Str = HEX_Str + "000000" + HEX_4W(Send_long)
                    DataSendLED = DataSendLED + HEX_Str
                    HEX_Str = ""
                    ' With nothing in Flashdata, one zero byte per frame is written.
                    If Flashdata = "" Then
                        For i = 1 To PingShu
                            Flashdata = Flashdata + "00"
                        Next
                    End If
                    HEX_Str = HEX_Str + Flashdata    '文本数据

                    HEX_Str = HEX_Str + New_Seng_Datas    '文本数据
                    Dim Hex_order As Int16 = 0

                    ' F signs store used slots packed from index 0 in the order they are found;
                    ' other signs keep each slot at its own index, so the 10 header entries line
                    ' up with the data.
                    If LED_Type = "F" Then
                        Hex_order = LED_B_C_F_long - 1
                    Else
                        Hex_order = ST_Long - 1
                    End If
                    Hexdata(Hex_order) = HEX_Str
                    LED_B_C_F_long = LED_B_C_F_long + 1
                    ' The offset advances by the byte count, which is half the hex length, e.g.
                    ' 300 hex characters add 150.
                    Send_long = Send_long + Hexdata(Hex_order).Length \ 2    '累加数据长度
                Else
                    ' On F signs an unused slot is simply dropped; on other signs it gets a
                    ' 20-byte FF entry and is marked in Usa_Ci.
                    If LED_Type <> "F" Then
                        Usa_Ci(ST_Long - 1) = 1
                        Hexdata(ST_Long - 1) = ""
                        DataSendLED = DataSendLED + "FFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFF"
                    End If

                End If
            Else
                If LED_Type <> "F" Then
                    Usa_Ci(ST_Long - 1) = 1
                    Hexdata(ST_Long - 1) = ""
                    DataSendLED = DataSendLED + "FFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFF"
                End If
            End If
        Next
        Send_ALL_Ture = False

        ' An F sign gets one FF entry right after the last used slot, e.g. 3 used slots put it at
        ' index 3. It is added only while LED_B_C_F_long is below 100, so none is added once 99 or
        ' more slots are used.
        If LED_Type = "F" Then  '
            If LED_B_C_F_long < 100 Then
                Usa_Ci(LED_B_C_F_long - 1) = 1
                Hexdata(LED_B_C_F_long - 1) = ""
                DataSendLED = DataSendLED + "FFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFF"
            End If
        End If
        If New_Help_Ture = True Then  '
            Dim long_B As Integer
            If LED_Type = "F" Then
                long_B = LED_B_C_F_long - 1
            Else
                long_B = 9
            End If

            SendRTF.Text = DataSendLED
            ' Data blocks follow the header in index order; empty entries, such as the FF slots,
            ' add nothing.
            For ST_Long = 0 To long_B
                If Hexdata(ST_Long) <> "" Then
                    SendRTF.Text = SendRTF.Text + Hexdata(ST_Long)
                End If
            Next
            Dim long_F As Long
            long_F = DataSendLED.Length
            HEX_Str = ""
            long_F = SendRTF.TextLength
            ' The image is padded with "0" characters to a multiple of 128 hex digits (64 bytes),
            ' e.g. 300 characters get 84 zeros and become 384.
            If long_F Mod 128 <> 0 Then
                Dim long_F2 As Long
                long_F2 = 128 - long_F Mod 128
                For ST_Long = 1 To long_F2
                    HEX_Str = HEX_Str + "0"
                Next
            End If
            SendRTF.Text = SendRTF.Text + HEX_Str
        Else
            ' Nothing to send: an image left from an earlier send must not go out again.
            SendRTF.Text = ""
            If SendData_DF_Turn = True Then
                FindCOM.ZktextTool.Text = GetINI("COMtext", "COM_Text14", "", LanguageFile)
            Else
                ZktextTool.Text = GetINI("COMtext", "COM_Text14", "", LanguageFile)
            End If
            SendLEDTool.Enabled = True
            DataSend_long = 0
        End If
        Data_Send_HID = DataSend_long
    End Function

#Region " Windows 窗体设计器生成的代码 "

#End Region


    Public Function HEX_4W(ByVal n As Integer) As String
        ' Four bytes, e.g. 200 gives "000000C8", so a header entry is 20 bytes like its FF filler.
        Return Hex(n).PadLeft(8, "0"c)
    End Function

    ' 文本转屏: the renderers below draw the text into Txt_Strip (LED_Y + 2 rows) and note in
    ' Txt_Ends where each glyph ends; Txt_Frames cuts that into screens for an encoder.
    Private Txt_Strip As Bitmap, Txt_Ends As New List(Of Integer)

    ''' <summary>
    ''' Scrolling rich text: the strip is cut into fixed LED_X windows, so a glyph may be split
    ''' across screens, and no alignment is applied.
    ''' </summary>
    Public Sub TXT_ZY_PIC(ByVal rtf As String)
        Txt_RTF(rtf)
        Txt_HID(Txt_Frames(True, 0))
    End Sub

    ''' <summary>
    ''' Paged rich text, aligned by LED_JM_DQ, which Data_Send_HID sets before calling.
    ''' </summary>
    Public Sub TEXT_PIC(ByVal rtf As String)
        Txt_RTF(rtf)
        Txt_HID(Txt_Frames(False, LED_JM_DQ))
    End Sub

    ''' <summary>
    ''' Scrolling text in the dot-matrix font, cut into fixed LED_X windows like TXT_ZY_PIC.
    ''' </summary>
    Public Sub TXT_ZY_PIC1_ZK(ByVal text As String)
        Txt_ZK(text)
        Txt_HID(Txt_Frames(True, 0))
    End Sub

    ''' <summary>
    ''' Paged dot-matrix text; align is passed to Txt_Cut for every screen.
    ''' </summary>
    Public Sub TXT_PIC1_HID(ByVal text As String, ByVal align As Integer)
        Txt_ZK(text)
        Txt_HID(Txt_Frames(False, align))
    End Sub

    ' Rich text as Pic_Text previews it: each character in its font (size + 3 px) and colour from
    ' row LED_Ypian + 1, icons "&nnn&" 16 wide; with LED_DaoLi wide characters, digits and "V"
    ' are turned 270 degrees.
    Public Sub Txt_RTF(ByVal rtf As String)
        PilText.Rtf = rtf
        ' Up to 48 columns are reserved per character, and the strip has two rows beyond LED_Y to
        ' match the screen height Txt_Cut makes.
        Txt_Strip = New Bitmap(PilText.TextLength * 48 + 1, LED_Y + 2)
        Txt_Ends.Clear()
        Dim g As Graphics = Graphics.FromImage(Txt_Strip), x As Integer = 0, i As Integer = 0
        g.Clear(Color.Black)
        Do While i < PilText.TextLength
            PilText.Select(i, 1)
            ' Mono reads RTF colours back unnamed; the known colour makes the comparisons below hold, as in Pic_Text.
            Dim c As String = PilText.SelectedText, col As Color = ColorTranslator.FromOle(ColorTranslator.ToOle(PilText.SelectionColor)), y As Integer = LED_Ypian + 1
            Dim f As New Font(PilText.SelectionFont.Name, PilText.SelectionFont.Size + 3, PilText.SelectionFont.Style, GraphicsUnit.Pixel)
            If col = Color.White Then col = Color.Yellow
            ' i is 0-based, so Mid(…, i + 2, 4) reads the four characters after the "&", and an
            ' icon needs the fourth of them to be "&". Red icons come from Ac_f and other colours
            ' from Picflash. i then skips the 4 extra characters, so each icon gets one Txt_Ends
            ' entry.
            If c = "&" And InStr(Mid(PilText.Text, i + 2, 4), "&") = 4 Then
                Dim n As Integer = Val(Mid(PilText.Text, i + 2, 3))
                g.DrawImage(If(col = Color.Red, Ac_f.Images(n), Picflash(col, n, False)), x, 0)
                x += 16
                i += 4
            Else
                ' The width is the difference between measuring "D" plus c and measuring "D"
                ' alone, which removes the padding TextRenderer adds around any single string.
                Dim w As Integer = TextRenderer.MeasureText(g, "D" & c, f).Width - TextRenderer.MeasureText(g, "D", f).Width
                Dim b As New Bitmap(18, 18)
                If col = Color.Red Or col = Color.Lime Or col = Color.Yellow Then
                    ' These descender letters are drawn at row -1 instead of at LED_Ypian + 1.
                    If InStr("yjgpq", c) > 0 Then y = -1
                    TextRenderer.DrawText(Graphics.FromImage(b), c, f, New Point(-2, 0), col)
                Else
                    b = TxeBit1(w, f, c, col)
                End If
                ' A negative Asc marks a double-byte character; only rotated digits and "V" gain 8
                ' columns, while wide characters keep their measured width.
                If LED_DaoLi And (Asc(c) < 0 Or InStr("0123456789V", c) > 0) Then
                    b.RotateFlip(RotateFlipType.Rotate270FlipNone)
                    If Asc(c) > 0 Then w += 8
                End If
                g.DrawImage(b, x, y)
                x += w
            End If
            ' Txt_Ends receives the right edge after each glyph or icon; besides the strip, it is
            ' the only input Txt_Frames uses.
            Txt_Ends.Add(x)
            i += 1
        Loop
        g.Dispose()
    End Sub

    ' Text in the sign's dot-matrix font (TXT_ZK_BMP): a character is 8 columns, a wide character
    ' or "~" symbol 11, "~B" 1.
    Public Sub Txt_ZK(ByVal text As String)
        ' Twelve columns per character cover the widest case of 11.
        Txt_Strip = TXT_ZK_BMP(text, text.Length * 12 + 1, LED_Y + 2, 0, 0)
        Txt_Ends.Clear()
        Dim x As Integer = 0, i As Integer = 1
        Do While i <= text.Length
            ' c is the code of the character after a "~" when one follows, otherwise 0; the If
            ' operator evaluates Asc only in that case. Codes 49 to 76 ("1" to "L") form a
            ' two-character symbol that gets a single Txt_Ends entry.
            Dim c As Integer = If(i < text.Length And Mid(text, i, 1) = "~", Asc(Mid(text, i + 1, 1)), 0)
            If c > 48 And c < 77 Then
                x += If(c = 66, 1, 11)
                i += 1
            Else
                x += If(Asc(Mid(text, i, 1)) < 0, 11, 8)
            End If
            Txt_Ends.Add(x)
            i += 1
        Loop
    End Sub

    ' Screens of LED_X + 2 by LED_Y + 2: for a scroll the strip cut every LED_X columns, otherwise
    ' as many whole glyphs as fit in LED_X, placed by align (0 left, 1 centre, 2 right).
    Public Function Txt_Frames(ByVal scroll As Boolean, ByVal align As Integer) As List(Of Bitmap)
        Dim frames As New List(Of Bitmap), x0 As Integer = 0, x1 As Integer = 0
        For Each e As Integer In Txt_Ends
            If scroll Then
                ' Scroll: whole LED_X windows are cut while the glyph ending at e reaches past the
                ' window. For example, with LED_X 32 and ends 8, 16, 24, 32, 40, the window 0-32
                ' is cut at e = 40 and 32-40 is left for the end.
                Do While e - x0 > LED_X
                    frames.Add(Txt_Cut(x0, x0 + LED_X, 0))
                    x0 += LED_X
                Loop
            ElseIf e - x0 > LED_X And x1 > x0 Then
                frames.Add(Txt_Cut(x0, x1, align))
                x0 = x1
            End If
            x1 = e
        Next
        ' The remainder becomes the last screen, and empty input still yields one black screen, so
        ' text never gives PingShu 0.
        If x1 > x0 Or frames.Count = 0 Then frames.Add(Txt_Cut(x0, x1, align))
        Return frames
    End Function

    Private Function Txt_Cut(ByVal x0 As Integer, ByVal x1 As Integer, ByVal align As Integer) As Bitmap
        Dim f As New Bitmap(LED_X + 2, LED_Y + 2), w As Integer = x1 - x0
        Dim g As Graphics = Graphics.FromImage(f)
        g.Clear(Color.Black)
        ' The slack LED_X - w is split by align: 0 places the text at column 0, 1 at half the
        ' slack and 2 at all of it. For example, LED_X 32 and w 20 give 0, 6 or 12; with no slack
        ' the text starts at 0.
        g.DrawImage(Txt_Strip, New Rectangle(Math.Max(LED_X - w, 0) * align \ 2, 0, w, LED_Y + 2), New Rectangle(x0, 0, w, LED_Y + 2), GraphicsUnit.Pixel)
        g.Dispose()
        Return f
    End Function

    ' Encodes each screen for the USB sign into Seng_Datas; PingShu is their count.
    Private Sub Txt_HID(ByVal frames As List(Of Bitmap))
        ' Seng_Datas is emptied first and TDW_Data_HID is called once per screen in order, so the
        ' result reflects only these frames.
        Seng_Datas = ""
        For Each f As Bitmap In frames
            TDW_Data_HID(f)
        Next
        PingShu = frames.Count
    End Sub
End Class
