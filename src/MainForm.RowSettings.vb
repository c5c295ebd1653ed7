' Edits the per-row settings of a page of up to ten rows, each shown as a strip of icon buttons
' (TR, TA, TS, TT, TZ) whose menus open beside the row clicked. A MouseUp handler first sets
' LED_No from the button's digits, and the menu handlers that follow rely on it, so that order
' must hold. Each choice redraws the row's icon through a *_Picture method and overwrites fixed
' offsets in the row's record inside RTF1.Text. A record is found by searching for "[ID" &
' Str_3(LED_No + LED_Page * 10) & "]". Shared flags (TS_ini, Text_Judge1, Flash_Ture, FaIcom,
' Gif_bo) tie the handlers together, and a timer plays a preview while an action item is hovered.
Imports System.Management

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' After a localized Yes/No prompt, deletes the current row's data through Data_RTF_Del and
    ''' puts every icon back to its default: action 1, speed 3, stop 3s, frame 1, centring flag "0".
    ''' </summary>
    Public Sub Del_ini()
        Dim Msgstr As String
        If MessageBox.Show(Me, GetINI("Botext", "TIPSTEXT1", "", LanguageFile), GetINI("Botext", "TIPS1", "", LanguageFile), MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
            Data_RTF_Del(LED_No)
            ' Flash_Ture stays False while the icons and picture are rebuilt and is set back to
            ' True only at the end.
            Text_Judge1 = False
            Flash_Ture = False
            TR_Picture(LED_No, "")      '反显
            TA_Picture(LED_No, "1Acton")       '动作
            TS_Picture(LED_No, "3")       '速度
            TT_Picture(LED_No, "3s")       '停留
            TF_Picture(LED_No, "1Frame")       '帧数
            TZ_Picture(LED_No, "0")    '自动居中
            Flase_Win(LED_No)
            ' Msgstr keeps the original LED_Type, so Pic_ID runs with "B" when the type was "A",
            ' and "A" is put back after the call.
            Msgstr = LED_Type
            If LED_Type = "A" Then
                LED_Type = "B"
            End If
            Pic_ID(LED_No, Nothing)
            If Msgstr = "A" Then
                LED_Type = "A"
            End If
            Flash_Ture = True
        End If
    End Sub
    ''' <summary>
    ''' Turns the six fixed speed items and the custom speed box back on. The Int16 result is never
    ''' assigned, so callers get 0.
    ''' </summary>
    Public Function GIF_Speed_Ture() As Int16
        S1Tool.Enabled = True
        S2Tool.Enabled = True
        S3Tool.Enabled = True
        S4Tool.Enabled = True
        S5Tool.Enabled = True
        S6Tool.Enabled = True
        S7Other.Enabled = True
    End Function
    ''' <summary>
    ''' One handler serves every content-type item, choosing the routine by the sender's Name.
    ''' Delete sets boo, so the row record is not recreated afterwards.
    ''' </summary>
    Private Sub RtfTool_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PiTool.Click, DTTool.Click, TxTGifTool.Click, THTool.Click, TimeTool.Click, GIFTool.Click, RtfTool.Click, TxTTool.Click, DelTool.Click
        Dim boo As Boolean = False
        Dim Cons As String
        Select Case (CType((sender), System.Windows.Forms.ToolStripMenuItem).Name)
            Case RtfTool.Name
                RTF_Picture()
            Case TxTTool.Name
                TXT_Picture()
            Case PiTool.Name
                Pi_Picture()
            Case GIFTool.Name
                Gif_Picture()
            Case TimeTool.Name
                Time_Picture()
            Case DTTool.Name
                DTime_Picture()
            Case THTool.Name
                TeHu_Picture()
            Case DelTool.Name
                boo = True
                Del_ini()
            Case TxTGifTool.Name
                TXTGif_Picture()
        End Select
        If boo = False Then
            GIF_Speed_Ture()
            ' For any choice other than delete, a row that has no "[ID..]" tag in RTF1 yet gets a
            ' default record at the end of the text. For example, row 3 on page 1 is searched as
            ' Str_3(13).
            Dim Po As Integer = InStrRev(RTF1.Text, "[ID" & (Str_3((LED_No + (LED_Page * 10)))) & "]")
            If Po = 0 Then
                RTF1.SelectionStart = RTF1.Text.Length
                ' The default nine-character block sits between an opening tag and a matching
                ' closing tag. Later edits find it by offsets from the tag: Po + 7 (two
                ' characters, action), Po + 9 (two, speed), Po + 11 (two, stop time), Po + 13
                ' (one, frame) and Po + 14 (one, centring).
                Cons = "000230100"
                RTF1.SelectedText = "[ID" & (Str_3((LED_No + (LED_Page * 10)))) & "]" + Cons + "[ID" & (Str_3((LED_No + (LED_Page * 10)))) & "]"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Val reads the leading number of a value such as "3Acton" and uses it both for the INI key
    ''' "Acton3" and for image index 2 in SysA.
    ''' </summary>
    Public Function TA_Picture(ByVal LED_No As Int16, ByVal str As String) As Int16
        Dim Acton_judge As Int16
        Dim Cons As String = ""
        Dim Out_Judge As Int16
        Dim Inx As Int16 = 0
        Out_Judge = Val(str)
        Cons = GetINI("Botext", "Acton" + CStr(Out_Judge), "", LanguageFile)
        Inx = Out_Judge - 1
        ' Rows map onto ten slots, so 13 goes to slot 3 and both 10 and 20 go to slot 10.
        Acton_judge = LED_No Mod 10
        If Acton_judge = 0 Then Acton_judge = 10
        TA_TA(Acton_judge).Image = SysA.Images.Item(Inx)
        TA_TA(Acton_judge).ToolTipText = Cons
    End Function
    ''' <summary>
    ''' Action menu handler. The item name supplies the code, except ATO255, which is stored as
    ''' action 1.
    ''' </summary>
    Private Sub ATO255_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ATO2.Click, ATO255.Click, ATO3.Click, ATO4.Click, ATO5.Click, ATO6.Click, ATO7.Click, ATO8.Click, ATO9.Click, ATO19.Click, ATO21.Click, ATO22.Click
        Dim Po As Integer
        Dim str As Int16
        Dim Acto0 As Integer
        Dim Cons As String = ""
        Text_Judge1 = True          '调色板开始
        Select Case CType((sender), System.Windows.Forms.ToolStripMenuItem).Name
            Case "ATO255"
                Cons = "1Acton"
            Case Else
                ' ATO19 becomes "19Acton", whose Val is 19.
                Cons = Replace(CType((sender), System.Windows.Forms.ToolStripMenuItem).Name, "ATO", "") + "Acton"
        End Select
        Po = InStr(RTF1.Text, "[ID" & (Str_3((LED_No + (LED_Page * 10)))) & "]")
        ' Mid is one-based, so Po + 8 reads the same two characters that SelectionStart Po + 7
        ' selects: the action field currently stored.
        str = Val(Mid(RTF1.Text, Po + 8, 2))
        ' While the stored action code is below 19, choosing a new action also resets the speed
        ' field to "03" and redraws the speed icon.
        If Po <> 0 And Cons <> "" And str < 19 Then
            RTF1.SelectionStart = Po + 9
            RTF1.SelectionLength = 2
            RTF1.SelectedText = "03"
            TS_Picture(LED_No, "3")
        End If
        TA_Picture(LED_No, Cons)

        ' The tag is searched again after the speed edit, and the action is then written as the
        ' item number minus one, zero-padded. ATO9 gives "08", ATO255 gives "00" and ATO22 gives
        ' "21".
        Po = InStr(RTF1.Text, "[ID" & (Str_3((LED_No + (LED_Page * 10)))) & "]")
        If Po Then
            RTF1.SelectionStart = Po + 7
            RTF1.SelectionLength = 2
            Acto0 = Val(Cons)
            If Acto0 <= 10 Then
                RTF1.SelectedText = "0" & (Acto0 - 1)
            Else
                RTF1.SelectedText = Acto0 - 1
            End If
        End If
        ' Choosing an item ends the hover preview and hides its picture box.
        Stoptimer(LED_No + (LED_Page * 10))
        ActPil1.Visible = False
    End Sub
    ''' <summary>
    ''' Speed icon: "3" picks image 2 and the key "Seep3TEXT". Speed 7 is the custom value, so its
    ''' tooltip is the number held in characters 4–5 of DataRTF_Data.
    ''' </summary>
    Public Function TS_Picture(ByVal LED_No As Int16, ByVal str As String) As Int16
        Dim Acton_judge As Int16
        Dim Cons As String = ""
        Dim Out_Judge, Inx As Int16
        Out_Judge = Val(str) - 1
        Cons = "Seep" + CStr(Out_Judge + 1) + "TEXT"
        If Out_Judge = 6 Then
            Cons = Val(Mid(DataRTF_Data, 4, 2))
        Else
            Cons = GetINI("Botext", Cons, "", LanguageFile)
        End If
        Inx = LED_No
        Acton_judge = Inx Mod 10
        If Acton_judge = 0 Then Acton_judge = 10
        TS_TS(Acton_judge).Image = SysS.Images.Item(Out_Judge)
        TS_TS(Acton_judge).ToolTipText = Cons
    End Function
    ''' <summary>
    ''' S1–S6 set a fixed speed. Removing "S" from "S4Tool" leaves "4Tool", whose Val is 4, and "04"
    ''' is written to the speed field.
    ''' </summary>
    Private Sub S1Tool_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles S6Tool.Click, S5Tool.Click, S4Tool.Click, S3Tool.Click, S2Tool.Click, S1Tool.Click
        Dim str As Int16
        Dim Po As Integer
        str = Val(Replace(CType((sender), System.Windows.Forms.ToolStripMenuItem).Name, "S", ""))
        TS_Picture(LED_No, str)
        Po = InStr(RTF1.Text, "[ID" & (Str_3((LED_No + (LED_Page * 10)))) & "]")
        ' InStr is one-based and SelectionStart zero-based, so Po + 9 selects the two speed
        ' characters.
        RTF1.SelectionStart = Po + 9
        RTF1.SelectionLength = 2
        RTF1.SelectedText = "0" & str
        CTS1.Hide()
    End Sub
    ''' <summary>
    ''' Custom speed box. TS_ini is False while TS1_MouseUp fills the box, so a change made there is
    ''' not written back into the record.
    ''' </summary>
    Private Sub ToolStripComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles S7Other.SelectedIndexChanged
        If TS_ini = True Then
            Dim Po As Integer
            Po = InStr(RTF1.Text, "[ID" & (Str_3((LED_No + (LED_Page * 10)))) & "]")
            If Po Then
                TS_Picture(LED_No, 7)
                RTF1.SelectionStart = Po + 9
                RTF1.SelectionLength = 2
                Dim Acto0 As Integer
                Acto0 = Val(S7Other.Text)
                TS_TS(LED_No).ToolTipText = S7Other.Text
                ' Values under 10 are padded to two characters: 8 becomes "08" and 12 stays "12".
                If Acto0 < 10 Then
                    RTF1.SelectedText = "0" & Acto0
                Else
                    RTF1.SelectedText = Acto0
                End If
            End If
            CTS1.Hide()
        End If
    End Sub
    ''' <summary>
    ''' Stop-time icon: "3s" gives Out_Judge 4, the key "StopTime3TEXT" and, after the decrement,
    ''' image 3. "6s" is the custom time, and its tooltip comes from characters 6–7 of DataRTF_Data.
    ''' </summary>
    Public Function TT_Picture(ByVal LED_No As Int16, ByVal str As String) As Int16
        Dim Acton_judge As Int16
        Dim Cons As String = ""
        Dim Out_Judge, Inx As Int16
        Out_Judge = Val(str) + 1
        Cons = "StopTime" & (Out_Judge - 1) & "TEXT"
        If Out_Judge = 7 Then
            Cons = Val(Mid(DataRTF_Data, 6, 2))
        Else
            Cons = GetINI("Botext", Cons, "", LanguageFile)
        End If
        ' For a row flagged in Gif_bo, the tooltip is replaced: 0s uses one text, and any other
        ' time is written as the seconds between two texts.
        If Gif_bo(LED_No - 1) = True Then
            If Out_Judge = 1 Then
                Cons = GetINI("B&T", "B&TTRLABEL14", "", LanguageFile)
            Else
                Cons = GetINI("B&T", "B&TTRLABEL15", "", LanguageFile) & (Out_Judge - 1) & GetINI("Botext", "B&TTRLABEL16", "", LanguageFile)
            End If
        End If
        Out_Judge = Out_Judge - 1
        Inx = LED_No
        Acton_judge = Inx Mod 10
        If Acton_judge = 0 Then Acton_judge = 10
        TT_TT(Acton_judge).Image = SysT.Images.Item(Out_Judge)
        TT_TT(Acton_judge).ToolTipText = Cons
    End Function
    ''' <summary>
    ''' ST1–ST6 map to 0–5 seconds. ST3 passes "2s" to the icon and writes "02" at the stop-time
    ''' offset.
    ''' </summary>
    Private Sub ST1Tool_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ST2Tool.Click, ST1Tool.Click, ST6Tool.Click, ST5Tool.Click, ST4Tool.Click, ST3Tool.Click

        Dim str As Int16
        Dim Po As Integer
        str = Val(Replace(CType((sender), System.Windows.Forms.ToolStripMenuItem).Name, "ST", ""))
        TT_Picture(LED_No, str - 1 & "s")
        Po = InStr(RTF1.Text, "[ID" & (Str_3((LED_No + (LED_Page * 10)))) & "]")
        RTF1.SelectionStart = Po + 11
        RTF1.SelectionLength = 2
        RTF1.SelectedText = "0" & (str - 1)
        CTT1.Hide()
    End Sub
    ''' <summary>
    ''' Custom stop time: the icon is drawn as case 6, and the box's own text becomes the tooltip
    ''' and, zero-padded, the stored value.
    ''' </summary>
    Private Sub OtherT1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OtherT1.SelectedIndexChanged
        If TS_ini = True Then
            Dim Po As Integer
            Po = InStr(RTF1.Text, "[ID" & (Str_3((LED_No + (LED_Page * 10)))) & "]")
            If Po Then
                TT_Picture(LED_No, 6 & "s")
                TT_TT(LED_No).ToolTipText = OtherT1.Text
                RTF1.SelectionStart = Po + 11
                RTF1.SelectionLength = 2
                Dim Acto0 As Integer
                Acto0 = Val(OtherT1.Text)
                If Acto0 < 10 Then
                    RTF1.SelectedText = "0" & Acto0
                Else
                    RTF1.SelectedText = Acto0
                End If
            End If
            CTT1.Hide()
        End If
    End Sub
    ''' <summary>
    ''' Frame icon: "3Frame" gives image 2 and the key "Frame3TEXT".
    ''' </summary>
    Public Function TF_Picture(ByVal LED_No As Int16, ByVal str As String) As Int16
        Dim Acton_judge As Int16
        Dim Cons As String = ""
        Dim Out_Judge, Inx As Int16
        Out_Judge = Val(str) - 1
        Cons = "Frame" & CStr(Out_Judge + 1) & "TEXT"
        Cons = GetINI("Botext", Cons, "", LanguageFile)
        Inx = LED_No
        Acton_judge = Inx Mod 10
        If Acton_judge = 0 Then Acton_judge = 10
        TF_TF(Acton_judge).Image = SysF.Images.Item(Out_Judge)
        TF_TF(Acton_judge).ToolTipText = Cons
    End Function
    Private Sub F1Tool_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles F7Tool.Click, F6Tool.Click, F5Tool.Click, F4Tool.Click, F3Tool.Click, F2Tool.Click, F1Tool.Click
        Dim str As Int16
        Dim Po As Integer
        ' F1–F7 store one digit, the item number minus one, so F7 writes "6".
        str = Val(Replace(CType((sender), System.Windows.Forms.ToolStripMenuItem).Name, "F", ""))
        TF_Picture(LED_No, str & "Frame")
        Po = InStr(RTF1.Text, "[ID" & (Str_3((LED_No + (LED_Page * 10)))) & "]")
        RTF1.SelectionStart = Po + 13
        RTF1.SelectionLength = 1
        RTF1.SelectedText = str - 1
    End Sub
    ''' <summary>
    ''' Centring icon: "0" shows image 1 and "1" shows image 0. The tooltip is always set empty.
    ''' </summary>
    Public Function TZ_Picture(ByVal LED_No As Int16, ByVal str As String) As Int16
        Dim Acton_judge As Int16
        Dim Cons As String = ""
        Dim Out_Judge As Int16
        Select Case str
            Case "0"
                Out_Judge = 2
            Case "1"
                Out_Judge = 1
        End Select
        Out_Judge = Out_Judge - 1
        Acton_judge = LED_No Mod 10
        If Acton_judge = 0 Then Acton_judge = 10
        TZ_TZ(Acton_judge).Image = SysI.Images.Item(Out_Judge)
        TZ_TZ(Acton_judge).ToolTipText = Cons
    End Function
    ''' <summary>
    ''' Toggles the centring flag of the clicked row. Unlike the other handlers, LED_No here already
    ''' includes the page offset.
    ''' </summary>
    Private Sub TZ1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TZ9.Click, TZ8.Click, TZ7.Click, TZ6.Click, TZ5.Click, TZ4.Click, TZ3.Click, TZ2.Click, TZ10.Click, TZ1.Click
        Dim str As String = ""
        Dim num As Integer
        Dim Po As Integer
        num = Val(Replace(CType((sender), System.Windows.Forms.ToolStripButton).Name, "TZ", ""))
        LED_No = num + (LED_Page * 10)
        ' FaIcom holds one 0/1 flag per slot and is flipped here, and str carries the new value to
        ' the icon.
        If FaIcom(num - 1) = 0 Then
            str = "1"
            FaIcom(num - 1) = 1
        Else
            str = "0"
            FaIcom(num - 1) = 0
        End If
        Dim ID As Int16
        ' For slots 1–10, ID equals num, so on page 1 TZ3 gives LED_No 13 and ID 3.
        ID = LED_No Mod 10
        If ID = 0 Then ID = 10
        TZ_Picture(ID, str)
        Po = InStr(RTF1.Text, "[ID" & (Str_3(LED_No)) & "]")
        If Po Then
            ' Writes the new flag as one character at Po + 14. No record is created if the row has
            ' none.
            RTF1.SelectionStart = Po + 14
            RTF1.SelectionLength = 1
            RTF1.SelectedText = FaIcom(ID - 1)
        End If
    End Sub
    ''' <summary>
    ''' The TR menu opens at the right edge of the Tool1 strip, at the height of the clicked button.
    ''' </summary>
    Private Sub TR1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TR9.MouseUp, TR8.MouseUp, TR7.MouseUp, TR6.MouseUp, TR5.MouseUp, TR4.MouseUp, TR3.MouseUp, TR2.MouseUp, TR10.MouseUp, TR1.MouseUp
        Dim Estr As System.Drawing.Point
        Dim P As Int16
        ' Y starts at half a button height and then moves down about one button plus 3 pixels per
        ' row. The small extra amounts (2, 5, 6…16) are added per row.
        Estr = New System.Drawing.Point(Tool1.Location.X + TR1.Width, Tool1.Location.Y + (TR1.Height / 2))
        Text_Judge1 = True
        LED_No = Replace(CType((sender), System.Windows.Forms.ToolStripButton).Name, "TR", "")
        Select Case CType((sender), System.Windows.Forms.ToolStripButton).Name
            Case TR1.Name
                Estr.Y = Estr.Y - 2
            Case TR2.Name
                Estr.Y = Estr.Y + TR2.Height + 2
            Case TR3.Name
                ' Example with a height of 20: TR3 adds (20 + 3) * 2 + 2 = 48 pixels.
                Estr.Y = Estr.Y + ((TR2.Height + 3) * 2) + 2
            Case TR4.Name
                Estr.Y = Estr.Y + ((TR2.Height + 3) * 3) + 5
            Case TR5.Name
                Estr.Y = Estr.Y + ((TR2.Height + 3) * 4) + 6
            Case TR6.Name
                Estr.Y = Estr.Y + ((TR2.Height + 3) * 5) + 8
            Case TR7.Name
                Estr.Y = Estr.Y + ((TR2.Height + 3) * 6) + 10
            Case TR8.Name
                Estr.Y = Estr.Y + ((TR2.Height + 3) * 7) + 11
            Case TR9.Name
                Estr.Y = Estr.Y + ((TR2.Height + 3) * 8) + 13
            Case TR10.Name
                Estr.Y = Estr.Y + ((TR2.Height + 3) * 9) + 16
        End Select
        ' The row is selected on any button, but the menu opens only for the left one.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            CTR1.Show(Panel2, Estr)
        End If
        ' Delete is offered only when the row already has a record in RTF1.
        P = InStr(RTF1.Text, "[ID" & (Str_3(LED_No + (LED_Page * 10))) + "]")
        If P <> 0 Then
            DelTool.Enabled = True
        Else
            DelTool.Enabled = False
        End If
    End Sub
    Private Sub TA1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TA8.MouseUp, TA7.MouseUp, TA6.MouseUp, TA5.MouseUp, TA4.MouseUp, TA3.MouseUp, TA2.MouseUp, TA10.MouseUp, TA1.MouseUp, TA9.MouseUp
        Dim Estr As System.Drawing.Point
        Estr = New System.Drawing.Point(Tool2.Location.X + TA1.Width, Tool2.Location.Y + (TA1.Height / 2))
        Text_Judge1 = True
        Dim Str0 As String
        Str0 = CType((sender), System.Windows.Forms.ToolStripButton).Name
        ' LED_No becomes the slot number 1–10 taken from the name, with no page offset.
        LED_No = Val(Replace(Str0, "TA", ""))
        Select Case Str0
            Case TA1.Name
                Estr.Y = Estr.Y - 2
            Case TA2.Name
                Estr.Y = Estr.Y + TA2.Height + 2
            Case TA3.Name
                Estr.Y = Estr.Y + ((TA2.Height + 3) * 2) + 2
            Case TA4.Name
                Estr.Y = Estr.Y + ((TA2.Height + 3) * 3) + 5
            Case TA5.Name
                Estr.Y = Estr.Y + ((TA2.Height + 3) * 4) + 6
            Case TA6.Name
                Estr.Y = Estr.Y + ((TA2.Height + 3) * 5) + 8
            Case TA7.Name
                Estr.Y = Estr.Y + ((TA2.Height + 3) * 6) + 10
            Case TA8.Name
                Estr.Y = Estr.Y + ((TA2.Height + 3) * 7) + 11
            Case TA9.Name
                Estr.Y = Estr.Y + ((TA2.Height + 3) * 8) + 13
            Case TA10.Name
                Estr.Y = Estr.Y + ((TA2.Height + 3) * 9) + 16
        End Select
        If e.Button = Windows.Forms.MouseButtons.Left Then
            CTA1.Show(Panel2, Estr)
        End If
    End Sub
    Private Sub TS1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TS8.MouseUp, TS7.MouseUp, TS6.MouseUp, TS5.MouseUp, TS4.MouseUp, TS3.MouseUp, TS2.MouseUp, TS10.MouseUp, TS1.MouseUp, TS9.MouseUp
        Dim Estr As System.Drawing.Point
        Estr = New System.Drawing.Point(Tool3.Location.X + TS1.Width, Tool3.Location.Y + (TS1.Height / 2))
        Text_Judge1 = True
        LED_No = Val(Replace(CType((sender), System.Windows.Forms.ToolStripButton).Name, "TS", ""))
        Select Case CType((sender), System.Windows.Forms.ToolStripButton).Name
            Case TS1.Name
                Estr.Y = Estr.Y - 2
            Case TS2.Name
                Estr.Y = Estr.Y + TS2.Height + 2
            Case TS3.Name
                Estr.Y = Estr.Y + ((TS2.Height + 3) * 2) + 2
            Case TS4.Name
                Estr.Y = Estr.Y + ((TS2.Height + 3) * 3) + 5
            Case TS5.Name
                Estr.Y = Estr.Y + ((TS2.Height + 3) * 4) + 6
            Case TS6.Name
                Estr.Y = Estr.Y + ((TS2.Height + 3) * 5) + 8
            Case TS7.Name
                Estr.Y = Estr.Y + ((TS2.Height + 3) * 6) + 10
            Case TS8.Name
                Estr.Y = Estr.Y + ((TS2.Height + 3) * 7) + 11
            Case TS9.Name
                Estr.Y = Estr.Y + ((TS2.Height + 3) * 8) + 13
            Case TS10.Name
                Estr.Y = Estr.Y + ((TS2.Height + 3) * 9) + 16
        End Select
        ' Before the speed menu opens, the row's stored data is loaded so the custom box shows its
        ' current value.
        Dim str As String = ""
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Data_RTF_Load(LED_No)
            str = Mid(DataRTF_Data, 4, 2)
            TS_ini = False
            ' Stored speeds below 7 are fixed choices, so the box falls back to "7".
            If Val(str) < 7 Then
                S7Other.Text = "7"
            Else
                S7Other.Text = Val(str)
            End If
            TS_ini = True
            CTS1.Show(Panel2, Estr)
        End If
    End Sub
    Private Sub TT1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TT9.MouseUp, TT8.MouseUp, TT7.MouseUp, TT6.MouseUp, TT5.MouseUp, TT4.MouseUp, TT3.MouseUp, TT2.MouseUp, TT10.MouseUp, TT1.MouseUp
        Dim Estr As System.Drawing.Point
        Estr = New System.Drawing.Point(Tool4.Location.X + TT1.Width, Tool4.Location.Y + (TT1.Height / 2))
        Text_Judge1 = True
        LED_No = Val(Replace(CType((sender), System.Windows.Forms.ToolStripButton).Name, "TT", ""))
        Select Case CType((sender), System.Windows.Forms.ToolStripButton).Name
            Case TT1.Name
                Estr.Y = Estr.Y - 2
            Case TT2.Name
                Estr.Y = Estr.Y + TT2.Height + 2
            Case TT3.Name
                Estr.Y = Estr.Y + ((TT2.Height + 3) * 2) + 2
            Case TT4.Name
                Estr.Y = Estr.Y + ((TT2.Height + 3) * 3) + 5
            Case TT5.Name
                Estr.Y = Estr.Y + ((TT2.Height + 3) * 4) + 6
            Case TT6.Name
                Estr.Y = Estr.Y + ((TT2.Height + 3) * 5) + 8
            Case TT7.Name
                Estr.Y = Estr.Y + ((TT2.Height + 3) * 6) + 10
            Case TT8.Name
                Estr.Y = Estr.Y + ((TT2.Height + 3) * 7) + 11
            Case TT9.Name
                Estr.Y = Estr.Y + ((TT2.Height + 3) * 8) + 13
            Case TT10.Name
                Estr.Y = Estr.Y + ((TT2.Height + 3) * 9) + 16
        End Select
        Dim str As String = ""
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Data_RTF_Load(LED_No)
            str = Mid(DataRTF_Data, 6, 2)
            TS_ini = False
            ' As for speed, stored stop times below 6 leave the custom box at "6".
            If Val(str) < 6 Then
                OtherT1.Text = "6"
            Else
                OtherT1.Text = Val(str)
            End If
            TS_ini = True
            CTT1.Show(Panel2, Estr)
        End If
    End Sub

    ''' <summary>
    ''' Gif_bo is zero-based, so row no is kept at no - 1. TT_Picture reads the same flag.
    ''' </summary>
    Public Sub Gif_Boolean(ByVal no As Integer, ByVal flag As Boolean)
        Gif_bo(no - 1) = flag
    End Sub

    ' Only the row whose effect menu is open plays a preview, so any id stops it.
    Public Sub Stoptimer(ByVal id As Integer)
        ActTimer.Enabled = False
    End Sub
    ' Hovering an effect plays it in ActPil1 with the row's preview ("LED" when the row has none),
    ' one step per tick. Random plays the other effects in turn.
    Private WithEvents ActTimer As New System.Windows.Forms.Timer With {.Interval = 80}
    Private ActNo, ActStep As Integer
    ''' <summary>
    ''' ATO255 previews as 1, the random effect. The preview restarts only when a different item is
    ''' hovered or it has stopped, so moving within one item does not reset it.
    ''' </summary>
    Private Sub ATO255_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ATO2.MouseMove, ATO255.MouseMove, ATO3.MouseMove, ATO4.MouseMove, ATO5.MouseMove, ATO6.MouseMove, ATO7.MouseMove, ATO8.MouseMove, ATO9.MouseMove, ATO19.MouseMove, ATO21.MouseMove, ATO22.MouseMove
        Dim n As Integer = Val(Replace(CType((sender), System.Windows.Forms.ToolStripMenuItem).Name, "ATO", ""))
        If n = 255 Then n = 1
        If n <> ActNo Or ActTimer.Enabled = False Then
            ActNo = n : ActStep = 0
            ActPil1.Visible = True
            ActTimer.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Each tick draws one frame into a new bitmap the size of ActPil1. K runs 0–19 and repeats,
    ''' which is 1.6 s at 80 ms.
    ''' </summary>
    Private Sub ActTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ActTimer.Tick
        Dim W As Integer = ActPil1.ClientSize.Width, H As Integer = ActPil1.ClientSize.Height
        Dim X, Y As Integer, K As Integer = ActStep Mod 20, n As Integer = ActNo
        Dim bmp As New Bitmap(W, H), g As Graphics = Graphics.FromImage(bmp)
        ' Random changes effect every 20 ticks, stepping through the eleven codes in order.
        If n = 1 Then n = {2, 3, 4, 5, 6, 7, 8, 9, 19, 21, 22}((ActStep \ 20) Mod 11)
        g.Clear(Color.Black)
        Select Case n
            ' Slides: 3 moves from X = W to past the left edge, for example W 100 and K 5 give 50,
            ' and 4 moves the other way. 5 and 6 clamp at 0, so the picture comes in and stays.
            Case 3 : X = W - K * W \ 10
            Case 4 : X = K * W \ 10 - W
            Case 5 : X = Math.Max(0, W - K * W \ 10)
            Case 6 : X = Math.Min(0, K * W \ 10 - W)
            ' Vertical versions: 7 rises from the bottom and 8 drops from the top, and both stop
            ' at 0.
            Case 7 : Y = Math.Max(0, H - K * H \ 10)
            Case 8 : Y = Math.Min(0, K * H \ 10 - H)
            ' Opens from the centre. With W 100 and K 4, the visible band starts at 30 and is 40
            ' wide, reaching full width at K 10.
            Case 9 : g.SetClip(New Rectangle(W \ 2 - K * W \ 20, 0, K * W \ 10, H))
            ' Blink: for two ticks out of every four the picture is drawn at X = W, outside the
            ' box.
            Case 21 : If K Mod 4 > 1 Then X = W
            ' Shake: X alternates between -2 and +2. Codes without a case draw the picture still.
            Case 22 : X = (K Mod 2) * 4 - 2
        End Select
        If YULAN_Pic(LED_No).Image Is Nothing Then
            g.DrawString("LED", Font, Brushes.Yellow, X + W \ 3, Y + H \ 3)
        Else
            g.DrawImage(YULAN_Pic(LED_No).Image, X, Y + H \ 4)
        End If
        ' Snow: flakes that thin out until the picture stands.
        If n = 19 Then
            ' 152 random white pixels at K 0, eight fewer each tick, none at K 19.
            For i As Integer = 1 To (19 - K) * 8
                bmp.SetPixel(Int(Rnd() * W), Int(Rnd() * H), Color.White)
            Next
        End If
        g.Dispose()
        ' The previous frame is disposed before the new one is shown so bitmaps do not pile up,
        ' and the new one stays alive while ActPil1 displays it.
        If ActPil1.Image IsNot Nothing Then ActPil1.Image.Dispose()
        ActPil1.Image = bmp
        ActStep = ActStep + 1
    End Sub
    ' The preview ends when the effect menu closes, the speed menu opens or the mouse is back on
    ' the window.
    Private Sub CTA1_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles CTA1.Closed, CTS1.Opening, Me.MouseMove
        ' The same handler also runs for the speed menu's Opening and for mouse moves over the
        ' form.
        Stoptimer(LED_No + (LED_Page * 10))
        ActPil1.Visible = False
    End Sub
End Class
