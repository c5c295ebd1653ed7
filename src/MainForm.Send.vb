' Turns the stored program records into byte images and sends them to the sign, either over a
' serial port or, in the button handler, over USB HID. Data_Send loads each record, builds a
' header and frame data per program type, and pads each slot in Hexdata to whole 512-hex-character
' blocks, counting them in Usa_Ci. It then frames only slot 0's first block into Hexsj, calls
' fsong and enables Timer4. The HID path gets the sign's type and width from a query reply, has
' Data_Send_HID run, then sends SendRTF as acknowledged 64-byte packets through
' ReadAndWriteToDevice. Text programs reach Seng_Datas through Txt_Font, Txt_Frames and Txt_HID.
Imports System.Threading
Imports System.IO.Ports
Imports System.Resources

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds every slot before opening the port, so a failing record builder never leaves a
    ''' half-open port; the function name is never assigned, so it returns 0 on every path.
    ''' </summary>
    Public Function Data_Send(ByVal comm As String) As Short
        Dim bc As Boolean = False
        Dim TXT_PIC_Long As Short
        Dim zon1 As Short = 1
        ' The buttons stay disabled only when a send starts; every other exit, Errzx included,
        ' turns them back on.
        SendLEDTool.Enabled = False
        SendledTool2.Enabled = False
        ' "Com0" is the value the HID handler stores in Com_Nuber when no sign answers; here it
        ' means no port, and only the status text changes.
        If comm <> "Com0" Then
            ' SendData_DF_Turn chooses whether status and progress appear on FindCOM or on this
            ' form.
            If SendData_DF_Turn = True Then
                FindCOM.ZktextTool.Text = GetINI("COMtext", "COM_Text6", "", LanguageFile)
            Else
                ZktextTool.Text = GetINI("COMtext", "COM_Text6", "", LanguageFile)
            End If

            SerialPort1.PortName = comm
            ' 清变量  
            Pzdata = ""
            Palydata = ""
            Flashdata = ""
            For zon As Short = 0 To 99
                Hexdata(zon) = ""
            Next
            ' LED_B_C_F_long is the 1-based number of the next packed slot, used only when
            ' LED_Type is "F".
            LED_B_C_F_long = 1   '下载的整屏数
            Flash_Ture = False
            bc = False
            ' TXT_PIC_Long is how many records are scanned: 100 for type "F", 10 otherwise, which
            ' matches the 10 fixed slots the non-F path keeps.
            If LED_Type = "F" Then '控制屏数、FLASH存储空间的大小
                TXT_PIC_Long = 100
            Else
                TXT_PIC_Long = 10 '用于缩短控屏传送时间
            End If

            Send_ALL_Ture = True
            Dim gg As String = ""
            For yq As Short = 1 To TXT_PIC_Long      ''控制屏数、FLASH存储空间的大小

                Dim DB As String = ""
                Flashdata = ""
                ' HEX Data 05
                Data_RTF_Load(yq)
                LED_Ypian = 0

                ' Val of a non-digit gives 0, so a record counts only if its first character is a
                ' digit from 1 to 8, which becomes LED_Yz.
                If DataRTF_Data <> "" And Val(Mid(DataRTF_Data, 1, 1)) < 9 And Val(Mid(DataRTF_Data, 1, 1)) <> 0 Then

                    ' A 0 in character 9 marks a record without program content; it is handled
                    ' like an empty record.
                    Dim jiemu As Short = Val(Mid(DataRTF_Data, 9, 1))
                    If jiemu <> 0 Then
                        PingShu = 0
                        bc = True   ''有节目数据


                        Dim LED_Yz As Short = Val(Mid(DataRTF_Data, 1, 1))

                        Dim K As Short
                        Dim H As Short = 0
                        Dim J As String = ""
                        Dim S_L_Type As String = ""
                        Dim DR As String = "00"
                        LED_JM_DQ = 0
                        Dim Data_Font As Short = 0
                        DB = "000000"
                        DB = DB & "000000"
                        ' Types 1 and 2 draw text into Seng_Datas between Fa_LEDclear and
                        ' Fa_LEDSave. The other types take their builder's string and frame count
                        ' from TDW_ci.
                        Select Case LED_Yz
                            Case 1 '文本
                                ' Characters 19–20 minus 8 give the vertical offset, e.g. "10"
                                ' gives 2.
                                LED_Ypian = Val(Mid(DataRTF_Data, 19, 2)) - 8
                                ' Flags are read as 15, 14, 13, so a later "1" overrides an
                                ' earlier one: with 15 and 13 both set, LED_JM_DQ ends as 0.
                                H = Val(Mid(DataRTF_Data, 15, 1))
                                If H = 1 Then LED_JM_DQ = 2  '警灯
                                H = Val(Mid(DataRTF_Data, 14, 1))
                                If H = 1 Then LED_JM_DQ = 1    '进门
                                H = Val(Mid(DataRTF_Data, 13, 1))
                                If H = 1 Then LED_JM_DQ = 0    '单亮
                                If Val(Mid(DataRTF_Data, 16, 1)) = 1 Then   'SD开光灯
                                    LED_DaoLi = True
                                Else
                                    LED_DaoLi = False
                                End If
                                J = Data_RTF_Find(DataRTF_Data, "[RTF]")
                                Fa_LEDclear()  ' LED显示背景 黑
                                ' Characters 2–3 choose the drawing routine: 2 or 3 take the
                                ' TXT_ZY_PIC path.
                                Data_Font = Val(Mid(DataRTF_Data, 2, 2))
                                If Data_Font = 2 Or Data_Font = 3 Then
                                    TXT_ZY_PIC(J)
                                Else
                                    TEXT_PIC(J)
                                End If
                                K = 0
                                S_L_Type = Fa_LEDSave()  '跟正常 写入1屏数据
                            Case 2 '单行文本
                                Dim TextX As Short = 0
                                ' Characters 13–14 minus 8 give the X start, and it is shifted 3
                                ' more pixels left when drawn: "15" gives 7, then 4.
                                TextX = Val(Mid(DataRTF_Data, 13, 2)) - 8
                                LED_Ypian = Val(Mid(DataRTF_Data, 15, 2)) - 8  ' 垂直居中
                                LED_JM_DQ = 0
                                H = Val(Mid(DataRTF_Data, 12, 1))
                                If H = 1 Then LED_JM_DQ = 2  '警灯
                                H = Val(Mid(DataRTF_Data, 11, 1))
                                If H = 1 Then LED_JM_DQ = 1    '进门
                                H = Val(Mid(DataRTF_Data, 10, 1))
                                If H = 1 Then LED_JM_DQ = 0    '单亮
                                Dim xx15 As Font = New Font(FONT_Find(Data_RTF_Find(DataRTF_Data, "[TFONT]")), Val(Mid(DataRTF_Data, 17, 2)) + 6) ' font name 
                                J = Data_RTF_Find(DataRTF_Data, "[TEXT]")
                                Fa_LEDclear()
                                Data_Font = Val(Mid(DataRTF_Data, 2, 2))
                                If Data_Font = 2 Or Data_Font = 3 Then
                                    Me.TXT_ZY_PIC1(J, xx15, Color_Data_TXT(Val(Mid(DataRTF_Data, 19, 1))), New Point(TextX - 3, LED_Ypian))
                                Else
                                    Me.TXT_PIC1(J, xx15, Color_Data_TXT(Val(Mid(DataRTF_Data, 19, 1))), New Point(TextX - 3, LED_Ypian), LED_JM_DQ)
                                End If
                                xx15.Dispose()
                                K = 0
                                S_L_Type = Fa_LEDSave()  '跟正常 写入1屏数据
                                ' The digit in character 19 sets both the text colour and DR,
                                ' written as "0" plus one hex digit.
                                If LED_Yz = 2 Then DR = "0" & Hex(Val(Mid(DataRTF_Data, 19, 1))) ' 读取背景颜色 二行背景颜色
                            Case 3 '图片
                                S_L_Type = Pic_data(yq)
                                PingShu = TDW_ci
                            Case 4
                                S_L_Type = Gif_data(yq)
                                PingShu = TDW_ci
                            Case 5
                                S_L_Type = Timer_data(yq)
                                PingShu = TDW_ci
                                DR = "0" & Hex(Val(Mid(DataRTF_Data, 21, 1)))

                                ' The value is padded to two hex digits: 12 gives "0C", 20 gives
                                ' "14".
                                If Val(Mid(DataRTF_Data, 19, 2)) < 16 Then
                                    gg = "0" & Hex(Val(Mid(DataRTF_Data, 19, 2)))
                                Else
                                    gg = Hex(Val(Mid(DataRTF_Data, 19, 2)))
                                End If
                            Case 6
                                If Val(Mid(DataRTF_Data, 46, 1)) = 0 Then
                                    S_L_Type = DTimer_data(yq)
                                Else
                                    S_L_Type = DTimer_dataDS(yq)
                                    ' The DS variant forces one frame, so PingShu is 1 and H later
                                    ' becomes 98.
                                    TDW_ci = 1
                                End If

                                PingShu = TDW_ci
                                DR = "0" & Hex(Val(Mid(DataRTF_Data, 45, 1)))

                                If Val(Mid(DataRTF_Data, 43, 2)) < 16 Then
                                    gg = "0" & Hex(Val(Mid(DataRTF_Data, 43, 2)))
                                Else
                                    gg = Hex(Val(Mid(DataRTF_Data, 43, 2)))
                                End If
                            Case 7
                                S_L_Type = TeHu__data(yq)
                                PingShu = TDW_ci

                                DR = "0" & Hex(Val(Mid(DataRTF_Data, 14, 1)))   ' HEX Data 18
                                If Val(Mid(DataRTF_Data, 12, 2)) < 16 Then
                                    gg = "0" & Hex(Val(Mid(DataRTF_Data, 12, 2)))
                                Else
                                    gg = Hex(Val(Mid(DataRTF_Data, 12, 2)))
                                End If
                            Case 8
                                S_L_Type = TxTGif_data(yq)
                                PingShu = TDW_ci
                            Case Else

                        End Select

                        Dim SJ3 As String = "" '时
                        Dim SJ As String = ""  '数
                        Dim SJ1 As String = ""

                        ' H defaults to characters 2–3. Types 4 and 8 use 1 and both report type
                        ' 4, and types 5, 6 and 7 use 98 for one frame and 99 for several.
                        H = Val(Mid(DataRTF_Data, 2, 2))
                        If LED_Yz = 4 Or LED_Yz = 8 Then H = 1 : LED_Yz = 4
                        If LED_Yz = 5 Or LED_Yz = 6 Or LED_Yz = 7 Then
                            If PingShu = 1 Then
                                H = 98
                            Else
                                H = 99
                            End If
                        End If


                        If H < 16 Then
                            SJ3 = "0" & Hex(H)
                        Else
                            SJ3 = Hex(H)
                        End If

                        K = Val(Mid(DataRTF_Data, 4, 2))
                        If K < 16 Then
                            SJ1 = "0" & Hex(K)
                        Else
                            SJ1 = Hex(K)
                        End If
                        ' For types 5, 6 and 7, gg was already set inside their case; gg is
                        ' declared outside the loop, so it is always overwritten before use.
                        If LED_Yz <> 5 And LED_Yz <> 6 And LED_Yz <> 7 Then
                            If Val(Mid(DataRTF_Data, 6, 2)) < 16 Then
                                gg = "0" & Hex(Val(Mid(DataRTF_Data, 6, 2)))
                            Else
                                gg = Hex(Val(Mid(DataRTF_Data, 6, 2)))
                            End If
                        End If
                        ' Only one character is read, so SJ ranges from "00" to "09".
                        SJ = "0" & Hex(Val(Mid(DataRTF_Data, 8, 1)))

                        ' The control field is DR, the type, SJ3, SJ1, gg and SJ, one byte each;
                        ' PHz, Flashdata and the frame data follow.
                        DB = DB & DR & "0" & Hex(LED_Yz) & SJ3 & SJ1 & gg & SJ '控制代码0D

                        Dim PHz As String = ""
                        If PingShu < 16 Then
                            PHz = "0" & Hex(PingShu)
                        Else
                            PHz = Hex(PingShu)
                        End If

                        DB = DB & PHz '帧序号

                        If Flashdata = "" Then
                            For H = 1 To PingShu
                                Flashdata = Flashdata & "00"
                            Next
                        End If

                        DB = DB & Flashdata
                        DB = DB & S_L_Type
                        Dim LED_BCF As Short = 0
                        ' Type "F" packs non-empty records into consecutive slots; otherwise
                        ' record yq always lands in slot yq-1, so empty records leave gaps.
                        If LED_Type = "F" Then
                            LED_BCF = LED_B_C_F_long - 1
                        Else
                            LED_BCF = yq - 1
                        End If

                        Hexdata(LED_BCF) = DB   ''控制屏数、FLASH存储空间的大小
                        ' The slot is padded with "0" to a multiple of 512 characters: a length of
                        ' 1030 leaves 6, so 506 zeros bring it to 1536 and Usa_Ci becomes 3.
                        If Hexdata(LED_BCF).Length Mod 512 <> 0 Then
                            For H = 1 To 512 - Hexdata(LED_BCF).Length Mod 512
                                Hexdata(LED_BCF) = Hexdata(LED_BCF) & "0"
                            Next
                        End If
                        Usa_Ci(LED_BCF) = Hexdata(LED_BCF).Length \ 512
                        LED_B_C_F_long = LED_B_C_F_long + 1

                    Else

                        ' An empty non-F slot still counts as one block, so the progress total and
                        ' the sending order keep every one of the 10 slots.
                        If LED_Type <> "F" Then
                            Usa_Ci(yq - 1) = 1
                            Hexdata(yq - 1) = ""
                        End If

                    End If

                Else

                    If LED_Type <> "F" Then
                        Usa_Ci(yq - 1) = 1
                        Hexdata(yq - 1) = ""
                    End If

                End If


            Next
            Send_ALL_Ture = False

            ' After the last packed slot, one empty slot with one block is added as a terminator
            ' when the count stays within 100.
            If LED_Type = "F" Then
                If LED_B_C_F_long <= 100 Then
                    Usa_Ci(LED_B_C_F_long - 1) = 1
                    Hexdata(LED_B_C_F_long - 1) = ""
                End If
            End If

            If bc = True Then
                Dim ZF As Integer = Hexdata.Length / 2
                Dim Fnber As Short
                Dim eixt1 As Short = 0
                Eixt = 3
                ' From here on, a runtime error such as a failed port open jumps to Errzx.
                On Error GoTo Errzx
                If SerialPort1.IsOpen = False Then SerialPort1.Open()
                ' The maximum is 1, plus every slot's block count, plus 1: slots of 3 and 1 blocks
                ' give 6. For "F", the loop reaches the terminator slot too.
                Jindu1.Maximum = 1
                Dim LedBCF As Short
                If LED_Type = "F" Then
                    LedBCF = LED_B_C_F_long
                Else
                    LedBCF = 10
                End If
                For LedK As Short = 0 To LedBCF - 1
                    Jindu1.Maximum = Jindu1.Maximum + Usa_Ci(LedK)
                Next
                Jindu1.Maximum = Jindu1.Maximum + 1
                Jindu1.Minimum = 0
                Jindu1.Value = 0
                Gund = 0
                If SendData_DF_Turn = True Then
                    FindCOM.Jindu1.Maximum = Jindu1.Maximum
                    FindCOM.Jindu1.Minimum = 0
                    FindCOM.Jindu1.Value = 0

                Else
                    Jindu1.Visible = True
                End If

                ' Usa_Cii and Usa_JS are reset to 0 before the first frame goes out.
                Usa_Cii = 0
                Usa_JS = 0
                Dim DFG As String = ""

                ' An empty slot 0 sends a fixed frame. Otherwise the frame holds command DD,
                ' "0000" and slot 0's first 256 bytes.
                If Hexdata(0) = "" Then

                    Hexsj = "7ECD000000CD7E"
                Else


                    Usa_Char = "DD"
                    ' Escaping is applied before the checksum, so JYda sums the escaped bytes,
                    ' including DD and 0000.
                    DFG = Usa_Char & "0000" & Me.Usa_Zy(Mid(Hexdata(0), 1, 512))
                    Hexsj = "7E" & DFG & JYda(DFG) & "7E"
                End If

                ' fsong is called with Hexsj already set; only this first frame is built here.
                fsong()

                If SendData_DF_Turn = True Then
                    FindCOM.ZktextTool.Text = GetINI("COMtext", "COM_Text1", "", LanguageFile)
                Else
                    ZktextTool.Text = GetINI("COMtext", "COM_Text1", "", LanguageFile)
                End If
                ' Timer4 runs only on this path; Errzx switches it off.
                Timer4.Enabled = True

            Else
                If SendData_DF_Turn = True Then
                    FindCOM.ZktextTool.Text = GetINI("COMtext", "COM_Text14", "", LanguageFile)
                Else
                    ZktextTool.Text = GetINI("COMtext", "COM_Text14", "", LanguageFile)
                End If

                SendLEDTool.Enabled = True
                SendledTool2.Enabled = True
            End If


        Else

            SendLEDTool.Enabled = True
            SendledTool2.Enabled = True
            ZktextTool.Text = GetINI("COMtext", "COM_Text15", "", LanguageFile)

        End If

        ' This stops a normal run from falling into the Errzx handler below.
        Exit Function


' Errzx also re-enables the form and hides the progress bar, undoing a send that was left half
' started.
Errzx:
        Jindu1.Visible = False
        SendLEDTool.Enabled = True
        SendledTool2.Enabled = True
        Me.Enabled = True

        Timer4.Enabled = False
        ZktextTool.Text = GetINI("COMtext", "COM_Text15", "", LanguageFile)

    End Function


#Region " Patch SendLEDTool, SendledTool2 "
    ''' <summary>
    ''' Handles both send buttons. It queries the sign over HID, checks its type, builds the data
    ''' and sends it in packets, falling back to Errorzxz when the sign does not answer properly.
    ''' </summary>
    Private Sub ToolStripButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendLEDTool.Click, SendledTool2.Click
        Com_Text_XS = False
        SendLEDTool.Enabled = False
        SendledTool2.Enabled = False
        LED_COM_GDT_Ture = False
        strData = ""
        ZktextTool.Text = GetINI("COMtext", "COM_Text6", "", LanguageFile)
        HID_HM_Str = ""
        ' The 24-character command becomes a 6-byte report, zero-filled to 64 bytes.
        Me.ReadAndWriteToDevice("4C4359F20000000000000000")
        ' HID_HM_Str was cleared just above, so a leftover reply cannot pass this length check.
        Delay_USB_HID()  ' 短延时
        If HID_HM_Str.Length = 128 Then
            strDataS = HID_HM_Str
            SendLEDTool.Enabled = True
            ' The reply must start with CC, and its second byte, read as a character, must equal
            ' LED_Type; e.g. "46" gives "F".
            If Mid(strDataS, 1, 2) = "CC" Then
                Dim type12 As String = Chr(HexToDec(Mid(strDataS, 3, 2)))
                If type12 = LED_Type Then

                    ComTool1.Image = SysI.Images(0)
                    Dim xx As Short = Val(HexToDec(Mid(strDataS, 5, 2)))
                    ' Bytes 5–6 form a big-endian width: "00","22" gives 34, which selects B1133.
                    ' Any other width selects B1144.
                    Dim LED_CHANGDU As Short = HexToDec(Mid(strDataS, 9, 2)) * 256 + HexToDec(Mid(strDataS, 11, 2))
                    Dim xxd As Short = HexToDec(Mid(strDataS, 13, 2))
                    Dim LED_XY As String = ""
                    ' Only the single hex character at position 16 is read: 0 selects "S" and
                    ' turns on LED_Gif_Action.
                    Dim xy As Integer = Val(Mid(strDataS, 16, 1))
                    If xy = 0 Then
                        LED_XY = "S"
                        LED_Gif_Action = True
                    Else
                        LED_XY = "D"
                        LED_Gif_Action = False
                    End If
                    LED_Y = 11
                    LED_X = LED_CHANGDU

                    TextBox1.Width = 24 + LED_X

                    ComTool1.Text = " Auto HID"
                    If LED_X = 34 Then
                        Type1.Text = " Type:B1133"
                    Else
                        Type1.Text = " Type:B1144"
                    End If
                    ZktextTool.Text = GetINI("COMtext", "COM_Text9", "", LanguageFile)

                    Data_Send_HID()

                    ' SendRTF holds hex text, so half its length is the byte count, which must be
                    ' between 40 and 32768.
                    Dim len As Long = SendRTF.TextLength \ 2
                    If len <= 32768 And len >= 40 Then
                        HID_HM_Str = ""
                        Me.ReadAndWriteToDevice("4C4359DD0000000000000000")  '擦除扇区中的参数
                        Delay_USB_HID()   '延时 
                        If HID_HM_Str.Length = 128 Then
                            ' b counts whole 128-character packets of 64 bytes; the progress
                            ' maximum adds 2 to it.
                            Dim b As Integer = SendRTF.TextLength \ 128
                            Jindu1.Maximum = b + 2
                            Jindu1.Value = 0
                            Jindu1.Visible = True
                            Dim i As Integer
                            For i = 0 To b - 1
                                HID_HM_Str = ""
                                Dim strd As String = Mid(SendRTF.Text, i * 128 + 1, 128)
                                Me.ReadAndWriteToDevice(strd)
                                Delay_USB_HID()   '延时
                                If HID_HM_Str.Length = 128 Then
                                    ' Each packet must be answered with a reply that starts with
                                    ' this acknowledgement prefix.
                                    If Not Mid(HID_HM_Str, 1, 16) = "4C43592020202020" Then
                                        ' Setting i to b+1 ends the loop; after Next, i is b+2.
                                        i = b + 1
                                        ZktextTool.Text = GetINI("COMtext", "COM_Text2", "", LanguageFile)
                                    Else
                                        ZktextTool.Text = GetINI("COMtext", "COM_Text3", "", LanguageFile) & CType(i + 1, String) & "(Total:" & CType(b, String) & "Packet Data)>>>"
                                    End If
                                Else
                                    i = b + 1
                                    ZktextTool.Text = GetINI("COMtext", "COM_Text2", "", LanguageFile)
                                End If

                                Jindu1.Value = i + 1
                            Next
                            ' i equals b only after every packet was acknowledged, so the closing
                            ' 99 command is sent only then.
                            If i <= b Then
                                HID_HM_Str = ""
                                ReadAndWriteToDevice("4C4359990000000000000000")
                                Delay_USB_HID()   '延时 
                                If Not Mid(HID_HM_Str, 1, 16) = "4C43592020202020" Then
                                    ZktextTool.Text = GetINI("COMtext", "COM_Text2", "", LanguageFile)
                                    i = b + 1
                                Else
                                    ZktextTool.Text = GetINI("COMtext", "COM_Text3", "", LanguageFile) & CType(i + 1, String) & "(Total:" & CType(b, String) & "Packet Data)>>>"
                                End If
                            End If

                        End If
                    Else
                        ' A length under 40 also gets the first message; the second message is
                        ' reached only for more than 32768 bytes.
                        If len < 60 Then
                            ZktextTool.Text = GetINI("COMtext", "COM_Text14", "", LanguageFile)
                        Else
                            ZktextTool.Text = GetINI("COMtext", "COM_Text2", "", LanguageFile) & GetINI("Setup", "Setup32", "", LanguageFile)
                        End If

                    End If
                    SendLEDTool.Enabled = True
                    SendledTool2.Enabled = True
                    Jindu1.Visible = False
                Else
                    GoTo Errorzxz
                End If
            Else
                GoTo Errorzxz
            End If
        Else
' This point is reached when the reply is missing, does not start with CC, or has the wrong type.
' Com_Nuber "Com0" then makes Data_Send report no port.
Errorzxz:
            ComTool1.Image = SysI.Images(10)

            Find_Com_ID_data = ""
            Com_Nuber = "Com0"
            ComTool1.Text = "Auto HID"
            ZktextTool.Text = GetINI("COMtext", "COM_Text9", "", LanguageFile)
            SendLEDTool.Enabled = True
            SendledTool2.Enabled = True
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Checksum for a frame: adds every byte of the hex string and keeps the low byte as two hex
    ''' digits. An empty string gives "00".
    ''' </summary>
    Public Function JYda(ByVal strda As String) As String
        JYda = ""
        Dim Hex_Cha As Long
        Dim DataHEX As String
        Hex_Cha = 0
        DataHEX = ""

        For i As Integer = 1 To strda.Length Step 2
            Hex_Cha = Hex_Cha + HexToDec(Mid(strda, i, 2))

        Next


        ' For DD 00 00 AB, the sum is 0x188, so Hex gives "188" and the last two characters give
        ' "88".
        DataHEX = Hex(Hex_Cha)

        If DataHEX.Length < 2 Then
            JYda = "0" & DataHEX
        Else
            JYda = Mid(DataHEX, DataHEX.Length - 1, 2)
        End If

        ' 7E delimits frames, so a checksum equal to it is sent as 7D instead.
        If JYda = "7E" Then JYda = "7D"


    End Function

    ''' <summary>
    ''' Escapes the frame delimiter bytes pair by pair: "127E7D" becomes "127D017D02". Other bytes
    ''' pass through unchanged.
    ''' </summary>
    Public Function Usa_Zy(ByVal strda As String) As String
        Usa_Zy = ""
        Dim dataHex As String = ""
        Dim Cifu As String = ""
        For i As Short = 1 To strda.Length Step 2
            Cifu = Mid(strda, i, 2)
            If Cifu = "7E" Then
                dataHex = dataHex & "7D01"
            ElseIf Cifu = "7D" Then
                dataHex = dataHex & "7D02"
            Else
                dataHex = dataHex & Cifu
            End If
        Next


        Usa_Zy = dataHex
    End Function


    ' Writes hex as one output report to the sign's HID device and puts its 64-byte input report into
    ' HID_HM_Str as 128 hex characters; HID_HM_Str stays as it was when there is no device or reply.
    Public Sub ReadAndWriteToDevice(ByVal hex As String)
        ' The device is found and opened on every call and closed at the end, so no handle is kept
        ' between calls.
        myDevicePathName = MyDeviceManagement.FindDevice()
        myDeviceDetected = myDevicePathName <> ""
        If myDeviceDetected = False Then Exit Sub
        hidHandle = MyHid.OpenDevice(myDevicePathName)
        If hidHandle.IsInvalid Then Exit Sub
        readHandle = hidHandle
        writeHandle = hidHandle
        ' The report is always 64 bytes: a shorter hex string leaves zeros at the end, and
        ' characters past 128 are ignored.
        Dim report(63) As Byte
        For i As Integer = 0 To Math.Min(hex.Length \ 2, 64) - 1
            report(i) = Convert.ToByte(Mid(hex, i * 2 + 1, 2), 16)
        Next
        If MyHid.SendOutputReport(writeHandle, report) Then
            Dim reply As Byte() = MyHid.GetInputReport(readHandle, 1000)
            If reply IsNot Nothing Then HID_HM_Str = BitConverter.ToString(reply).Replace("-", "")
        End If
        MyHid.CloseDevice(hidHandle)
    End Sub

    ' The serial send's text rows: drawn and cut into screens as for the USB sign (Txt_Frames,
    ' Txt_HID in MainForm.HidData.vb), the screens' data in Seng_Datas and their count in PingShu.
    Public Sub Fa_LEDclear()
        Seng_Datas = ""
    End Sub

    ''' <summary>
    ''' Returns the frames the text routines stored in Seng_Datas since the last Fa_LEDclear.
    ''' </summary>
    Public Function Fa_LEDSave() As String
        Return Seng_Datas
    End Function

    ''' <summary>
    ''' Same as TXT_PIC1, except that Txt_Frames gets True and alignment 0 instead of False and the
    ''' caller's value.
    ''' </summary>
    Public Sub TXT_ZY_PIC1(ByVal text As String, ByVal font As Font, ByVal color As Color, ByVal point As Point)
        Txt_Font(text, font, color, point)
        Txt_HID(Txt_Frames(True, 0))
    End Sub

    ''' <summary>
    ''' Data_Send passes LED_JM_DQ as align.
    ''' </summary>
    Public Sub TXT_PIC1(ByVal text As String, ByVal font As Font, ByVal color As Color, ByVal point As Point, ByVal align As Integer)
        Txt_Font(text, font, color, point)
        Txt_HID(Txt_Frames(False, align))
    End Sub

    ' Text in one font and colour from point, as Pil_TXT_BMP draws it: "~1" to "~L" are the 11-wide
    ' symbols of TXTForm.BMPIma1, "~B" a 1-pixel gap.
    Private Sub Txt_Font(ByVal text As String, ByVal font As Font, ByVal color As Color, ByVal point As Point)
        ' Each character gets up to 48 pixels; the height is LED_Y plus 2 rows, 13 when LED_Y is
        ' 11.
        Txt_Strip = New Bitmap(text.Length * 48 + 1, LED_Y + 2)
        Txt_Ends.Clear()
        Dim g As Graphics = Graphics.FromImage(Txt_Strip), x As Integer = point.X, i As Integer = 1
        g.Clear(Color.Black)
        ' Measuring "D" alone and "D" plus the character lets their difference be the character's
        ' own advance, with padding cancelled out.
        Dim d As Integer = TextRenderer.MeasureText(g, "D", font).Width, lit As Integer = 0
        Do While i <= text.Length
            ' k is set only for a "~" that has a character after it. A trailing "~" is drawn as an
            ' ordinary character.
            Dim c As String = Mid(text, i, 1), k As Integer = If(c = "~" And i < text.Length, Asc(Mid(text, i + 1, 1)), 0)
            ' Codes 49 to 76 are "1" to "L": "1" uses image 0 and "L" uses image 27. "B" (66) only
            ' moves 1 pixel, and i is advanced past the pair.
            If k > 48 And k < 77 Then
                If k <> 66 Then g.DrawImage(TXTForm.BMPIma1.Images(k - 49), x, 3)
                x += If(k = 66, 1, 11)
                i += 1
            Else
                TextRenderer.DrawText(g, c, font, New Point(x, point.Y), color)
                ' DrawText sets the letter right of x by its padding, past the measured advance:
                ' the end takes in the letter's last lit column.
                For cx As Integer = Math.Max(x, 0) To Math.Min(x + 2 * d, Txt_Strip.Width - 1)
                    For cy As Integer = 0 To LED_Y + 1
                        If Txt_Strip.GetPixel(cx, cy).ToArgb() <> Color.Black.ToArgb() Then lit = cx + 1
                    Next
                Next
                x += TextRenderer.MeasureText(g, "D" & c, font).Width - d
            End If
            ' One end is added per drawn character or symbol pair. It is the larger of the
            ' advanced x and the last lit column, and never below 0.
            Txt_Ends.Add(Math.Max(Math.Max(x, lit), 0))
            i += 1
        Loop
        g.Dispose()
    End Sub
End Class
