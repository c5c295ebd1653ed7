' Opens the editor window for one LED content slot and sets the slot button's picture, filling
' each editor from the slot's stored record. Each public *_Picture function sets the editor's icon
' and shows the editor through ShowForm. It fills any lists, then calls a matching *_ini routine.
' That routine loads the slot record into DataRTF_Data with Data_RTF_Load(LED_No) and reads the
' type digit at position 1. If the digit matches, controls are filled from fixed character
' positions and bracketed tags; otherwise defaults are set. The main form is then disabled, and
' the flags LED_Data_ini, Text_Judge and Timer_Judge stay False while controls are being filled.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility.VB6
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Maps a content tag to a type code and a localized tooltip from the "Botext" section of the
    ''' language INI, then sets the picture of one of ten slot buttons. An unmatched tag keeps code
    ''' 0 and an empty tooltip, like the empty tag. Always returns 0.
    ''' </summary>
    Public Function TR_Picture(ByVal LED_No As Short, ByVal str As String) As Short
        Dim LED_re As Short
        Dim Text_str As String = ""
        Dim TNP As Short = 0
        '0:没有内容，
        '1:图文
        '2:文字
        '3:图片
        '4：GIF
        '5：时钟
        '6:多倒计时
        '7:天气预报
        '8:简易文字

        Select Case str
            Case ""
                Text_str = GetINI("Botext", "Empty", "", LanguageFile)
                TNP = 0
            Case "RTF"
                Text_str = GetINI("Botext", "RTFTEXT", "", LanguageFile)
                TNP = 1
            Case "TXT"
                Text_str = GetINI("Botext", "TXTTEXT", "", LanguageFile)
                TNP = 2
            Case "Pic"
                Text_str = GetINI("Botext", "PicTEXT", "", LanguageFile)
                TNP = 3
            Case "Gif"
                Text_str = GetINI("Botext", "GifTEXT", "", LanguageFile)
                TNP = 4
            Case "Time"
                Text_str = GetINI("Botext", "TimeTEXT", "", LanguageFile)
                TNP = 5
            Case "DTime"
                Text_str = GetINI("Botext", "DtimeTEXT", "", LanguageFile)
                TNP = 6
            Case "TeHu"
                Text_str = GetINI("Botext", "TeHuTEXT", "", LanguageFile)
                TNP = 7
            Case "TxTGif"
                Text_str = GetINI("Botext", "TxTGifTEXT", "", LanguageFile)
                TNP = 8
        End Select
        ' The shift by 2 turns type codes 0..8 into image indexes 2..10. For example, "Pic" gives
        ' 3 + 2 = 5, the same SysI index that Pi_Picture uses for the picture editor's icon.
        TNP = TNP + 2

        ' Folds the LED number onto buttons 1..10: LED 23 uses button 3, and LED 20 gives 0, which
        ' becomes button 10.
        LED_re = LED_No Mod 10
        If LED_re = 0 Then LED_re = 10
        ' Index 10 comes only from "TxTGif" and is taken from the text editor's image list rather
        ' than SysI.
        If TNP = 10 Then
            TR_TR(LED_re).Image = TXTForm.Ycolor.Images(TNP)
        Else
            TR_TR(LED_re).Image = SysI.Images(TNP)
        End If
        TR_TR(LED_re).ToolTipText = Text_str
        TR_Picture = 0
    End Function

    Private Declare Function DestroyIcon Lib "user32" (ByVal hIcon As IntPtr) As Boolean

    ''' <summary>
    ''' GetHicon creates an unmanaged icon handle that Icon.FromHandle does not own, so the icon is
    ''' cloned into an independent object before the handle is freed. Finally frees it even if the
    ''' clone throws.
    ''' </summary>
    Private Function IconFromBitmap(ByVal bmp As Bitmap) As System.Drawing.Icon
        Dim h As IntPtr = bmp.GetHicon
        Try
            Return System.Drawing.Icon.FromHandle(h).Clone()
        Finally
            If Environment.OSVersion.Platform = PlatformID.Win32NT Then DestroyIcon(h)
        End Try
    End Function

    ''' <summary>
    ''' Opens the rich-text editor for the current LED and disables the main form until that editor
    ''' re-enables it.
    ''' </summary>
    Public Function RTF_Picture() As Short
        Dim t As Integer

        ' Both flags stay False while the editor's controls are filled and are set True only after
        ' RTF_ini has loaded the record.
        LED_Data_ini = False
        Text_Judge = False
        ShowForm(RTFForm, 0, Me)

        RTFForm.Font1.Items.AddRange(Font_Str)
        ' A12_Ture_Flase may have filled the list of the hidden editor; RTF_ini's indexes are
        ' into Font_Size_Str.
        RTFForm.FontSize1.Items.Clear()
        RTFForm.FontSize1.Items.AddRange(Font_Size_Str)
        RTFForm.ToolS3.Items.Add("16")

        RTF_TXT = "RTF"

        ' Copies nine colour swatches, indexes 0..8, into Colorim and the colour list; the
        ' record's colour digit in RTF_ini selects from this list.
        For t = 0 To 8
            Colorim(t) = RTFForm.Ycolor.Images(t)
            RTFForm.Color1.Items.Add(Colorim(t))
        Next
        ' Must follow the list fills above, since RTF_ini selects font-size and colour entries by
        ' index.
        RTF_ini(LED_No)
        LED_Data_ini = True
        RTFForm.PictureBox2.Width = 90
        RTFForm.PictureBox2.Height = 24
        ' Centres the 90 x 24 preview in GB1, 2 pixels lower than centre: a 60-high group box
        ' gives (60 - 24) / 2 + 2 = 20.
        RTFForm.PictureBox2.Top = (RTFForm.GB1.Height - RTFForm.PictureBox2.Height) / 2 + 2
        RTFForm.PictureBox2.Left = (RTFForm.GB1.Width - RTFForm.PictureBox2.Width) / 2
        RTFForm.RichTextBox1.Focus()
        Text_Judge = True
        Me.Enabled = False

    End Function

    ''' <summary>
    ''' Fills the rich-text editor from the record loaded for LED_No. Any runtime error jumps to
    ''' Err1, which resets the editor to defaults.
    ''' </summary>
    Private Sub RTF_ini(ByVal ID As Short)
        On Error GoTo Err1
        Dim g As Integer = InStr(RTF1.Text, "[ID" & Str_3(CType(ID, Short)) & "]")

        Call Data_RTF_Load(LED_No)

        RTFForm.Bfont1.Enabled = True
        RTFForm.Ifont1.Enabled = True
        RTFForm.Ufont1.Enabled = True
        RTFForm.LeftText1.Enabled = True
        RTFForm.ComeText1.Enabled = True
        RTFForm.RiText1.Enabled = True
        RTFForm.Font1.Enabled = True
        RTFForm.FontSize1.Enabled = True
        RTFForm.LeftText1.Checked = False
        RTFForm.ComeText1.Checked = False
        RTFForm.RiText1.Checked = False
        ' Type digit 1 marks a rich-text record. Positions 10..16 are one-digit flags for bold,
        ' italic, underline, the three alignments and ChBox1.
        If Val(Mid(DataRTF_Data, 1, 1)) = 1 Then ' This is RTF 资料
            If Val(Mid(DataRTF_Data, 10, 1)) = 1 Then
                RTFForm.Bfont1.Checked = True
            End If
            If Val(Mid(DataRTF_Data, 11, 1)) = 1 Then
                RTFForm.Ifont1.Checked = True
            End If
            If Val(Mid(DataRTF_Data, 12, 1)) = 1 Then
                RTFForm.Ufont1.Checked = True
            End If
            If Val(Mid(DataRTF_Data, 13, 1)) = 1 Then
                RTFForm.LeftText1.Checked = True
            End If
            If Val(Mid(DataRTF_Data, 14, 1)) = 1 Then
                RTFForm.ComeText1.Checked = True
            End If
            g = g + 1
            If Val(Mid(DataRTF_Data, 15, 1)) = 1 Then
                RTFForm.RiText1.Checked = True
            End If
            If Val(Mid(DataRTF_Data, 16, 1)) = 1 Then
                RTFForm.ChBox1.Checked = True
            Else
                RTFForm.ChBox1.Checked = False
            End If

            ' Positions 19..20 hold the vertical offset plus 8, so "12" gives 4 and "07" gives -1.
            LED_Y_ID = CType(Val(Mid(DataRTF_Data, 19, 2)) - 8, Integer)
            RTFForm.Y_ID.Value = LED_Y_ID
            ' Positions 21..22 index into Font_Size_Str and position 23 into the nine colour
            ' swatches. An out-of-range value raises an error that lands in Err1.
            RTFForm.FontSize1.SelectedIndex = Val(Mid(DataRTF_Data, 21, 2))
            RTFForm.Color1.SelectedIndex = CType(Val(Mid(DataRTF_Data, 23, 1)), Integer)
            RTFForm.Font1.Text = FONT_Find(Data_RTF_Find(DataRTF_Data, "[RFONT]"))

            RTFForm.RichTextBox1.Rtf = Data_RTF_Find(DataRTF_Data, "[RTF]")
            RTFForm.RichTextBox1.SelectionStart = Len(RTFForm.RichTextBox1.Text)

        Else ' This is No-RTF data
            ' For another record type, the record is cleared and the editor is reset: left
            ' alignment, yellow Arial, offset -1, size entry 3 and colour 0.
            DataRTF_Data = ""
            RTFForm.Bfont1.Checked = False
            RTFForm.Ifont1.Checked = False
            RTFForm.Ufont1.Checked = False

            RTFForm.RichTextBox1.SelectAll()
            RTFForm.RichTextBox1.SelectionAlignment = HorizontalAlignment.Left
            RTFForm.RichTextBox1.SelectionStart = RTFForm.RichTextBox1.TextLength
            RTFForm.LeftText1.Checked = False
            RTFForm.ComeText1.Checked = False
            RTFForm.RiText1.Checked = False
            RTFForm.ChBox1.Checked = False
            RTFForm.Y_ID.Value = -1
            RTFForm.FontSize1.SelectedIndex = 3
            RTFForm.Font1.Text = "Arial"
            RTFForm.Color1.SelectedIndex = 0
            RTFForm.RichTextBox1.ForeColor = Color.Yellow
            RTFForm.RichTextBox1.Text = ""

            ' The font size is read back from the entry selected just above, so it follows
            ' Font_Size_Str(3).
            RTFForm.RichTextBox1.Font = New Font("Arial", CSng(RTFForm.FontSize1.Text))

        End If
        RTFForm.TextBox1.Text = "2"

        Exit Sub
' Reached on any error above; it resets the record, offset, size, font and colour lists to their
' first defaults.
Err1:
        DataRTF_Data = ""
        RTFForm.Y_ID.Value = -1
        RTFForm.FontSize1.SelectedIndex = 3
        RTFForm.Font1.SelectedIndex = 0
        RTFForm.Color1.SelectedIndex = 0
        RTFForm.RichTextBox1.Font = New Font("Arial", CSng(RTFForm.FontSize1.Text))
        RTFForm.TextBox1.Text = "2"

    End Sub

    ''' <summary>
    ''' Opens the plain-text editor with the SysI image 4 icon (TXT code 2 + 2). Form2_ini runs only
    ''' after TXT_ini has filled the text box.
    ''' </summary>
    Public Function TXT_Picture() As Short
        Text_Judge = False
        LED_Data_ini = False
        Dim myicon As Bitmap
        myicon = SysI.Images(4)
        TXTForm.Icon = IconFromBitmap(myicon)

        ShowForm(TXTForm, 0, Me)

        RTF_TXT = "TXT"
        TXT_ini(LED_No)
        LED_Data_ini = True
        TXTForm.TextBox1.Focus()
        TXTForm.Form2_ini()
        Text_Judge = True
        Me.Enabled = False

    End Function
    ''' <summary>
    ''' Fills the plain-text editor from the record. Type digit 2 supplies three alignment flags at
    ''' positions 10..12 and the text under the [TEXT] tag.
    ''' </summary>
    Private Sub TXT_ini(ByVal ID As Short)

        On Error GoTo Err1

        Call Data_RTF_Load(LED_No)
        ' Widens this form's own TextBox1, not the editor's, to the LED width plus 30.
        TextBox1.Width = 30 + LED_X
        If Val(Mid(DataRTF_Data, 1, 1)) = 2 Then ' This is TXT 资料
            If Val(Mid(DataRTF_Data, 10, 1)) = 1 Then
                TXTForm.LeftText1.Checked = True
            Else
                TXTForm.LeftText1.Checked = False
            End If
            If Val(Mid(DataRTF_Data, 11, 1)) = 1 Then
                TXTForm.ComeText1.Checked = True
            Else
                TXTForm.ComeText1.Checked = False
            End If
            If Val(Mid(DataRTF_Data, 12, 1)) = 1 Then
                TXTForm.RiText1.Checked = True
            Else
                TXTForm.RiText1.Checked = False
            End If
            Dim zu_202 As String = Data_RTF_Find(DataRTF_Data, "[TEXT]")

            Dim i_202 As Short = zu_202.Length
            Dim TXT_Text As String
            TXT_Text = Data_RTF_Find(DataRTF_Data, "[TEXT]")
            TXTForm.TextBox1.Text = TXT_Text
            TXTForm.TextBox1.SelectionStart = TXTForm.TextBox1.TextLength


        Else ' This is No-RTF data
            ' For another record type the record is cleared and an empty, left-aligned text is
            ' shown.
            DataRTF_Data = ""
            TXTForm.ComeText1.Checked = False
            TXTForm.LeftText1.Checked = True
            TXTForm.RiText1.Checked = False

            TXTForm.TextBox1.Text = ""

        End If

        Exit Sub
' On error, only the record and alignment are reset; the editor's text box keeps whatever it held.
Err1:
        DataRTF_Data = ""
        TXTForm.LeftText1.Checked = True
        TXTForm.ComeText1.Checked = False
        TXTForm.RiText1.Checked = False


    End Sub
    ''' <summary>
    ''' Opens the picture editor with its preview 2 pixels larger than the LED area in each
    ''' direction, centred in GB1 like the rich-text preview.
    ''' </summary>
    Public Function Pi_Picture() As Short
        ShowForm(PicForm, 0, Me)
        PicForm.PictureBox1.Width = LED_X + 2
        PicForm.PictureBox1.Height = LED_Y + 2
        PicForm.PictureBox1.Top = (PicForm.GB1.Height - PicForm.PictureBox1.Height) / 2 + 2
        PicForm.PictureBox1.Left = (PicForm.GB1.Width - PicForm.PictureBox1.Width) / 2
        Pic_ini()
        Me.Enabled = False
        Dim myicon As Bitmap
        myicon = SysI.Images(5)
        PicForm.Icon = IconFromBitmap(myicon)

    End Function

    ''' <summary>
    ''' Lists the image files of a picture record (type 3) in the editor and drops any that no
    ''' longer exist. A type of 0 leaves the list untouched, and other types only clear the
    ''' selection.
    ''' </summary>
    Public Function Pic_ini() As Short
        Dim Pi_Num As Short
        Dim i As Short
        Dim str As String = ""
        Dim Picture_file As String
        Call Data_RTF_Load(LED_No)

        Pi_Num = CShort(Val(Mid(DataRTF_Data, 1, 1)))
        If Pi_Num = 0 Then
            Exit Function
        End If
        PicForm.ListBox1.ClearSelected()

        If Pi_Num = 3 Then
            Dim amax As Integer
            Dim aa As Short
            ' Positions 10..11 hold the file count, so "03" gives tags [PI0] to [PI2]. A count of
            ' 00 gives -1, so the loop does not run and nothing is saved.
            amax = CInt(Val(Mid(DataRTF_Data, 10, 2)) - 1)
            aa = 0
            For i = 0 To amax
                Picture_file = Data_RTF_Find(DataRTF_Data, "[PI" & i & "]")
                ' Example: with three files and [PI1] missing, [PI0] is kept, [PI1] is deleted and
                ' [PI2] is renamed [PI1]. aa ends at 2 and the count is rewritten as "02".
                If Dir(Picture_file) <> "" Then
                    PicForm.ListBox1.Items.Add(Picture_file)
                    ' After a removed file the later ones move up: the record keeps [PI0] to [PIn]
                    ' and, below, the count n + 1, as the list and the other readers take them.
                    DataRTF_Data = Replace(DataRTF_Data, "[PI" & i & "]", "[PI" & aa & "]")
                    aa = aa + 1
                Else
                    ' A listed file that no longer exists is removed from the record. aa counts
                    ' only the files found.
                    DataRTF_Data = Data_RTF_Del_ZY(DataRTF_Data, "[PI" & i & "]")
                End If
            Next
            ' With a file removed, the record is saved once, numbered and counted anew.
            If aa <= amax Then
                DataRTF_Data = Mid(DataRTF_Data, 1, 9) & Format(aa, "00") & Mid(DataRTF_Data, 12)
                Call Data_RTF_Save(LED_No)
            End If
            ' Passes the number of files found, which matches the entries just added to ListBox1.
            PicForm.Tu_Yu_ADD(aa)
        End If

    End Function
    ''' <summary>
    ''' Opens the GIF editor, sized and centred like the picture editor, with the SysI image 6 icon
    ''' (GIF code 4 + 2).
    ''' </summary>
    Public Function Gif_Picture() As Short
        ShowForm(GifForm, 0, Me)
        GifForm.PictureBox1.Width = LED_X + 2
        GifForm.PictureBox1.Height = LED_Y + 2
        GifForm.PictureBox1.Top = (GifForm.GB1.Height - GifForm.PictureBox1.Height) / 2 + 2
        GifForm.PictureBox1.Left = (GifForm.GB1.Width - GifForm.PictureBox1.Width) / 2
        Gif_ini()
        Me.Enabled = False
        Dim myicon As Bitmap
        myicon = SysI.Images(6)
        GifForm.Icon = IconFromBitmap(myicon)
    End Function

    ''' <summary>
    ''' Shows the single file held under [GIF00] for a type-4 record. If that file is gone, the tag
    ''' is removed and the record is saved again.
    ''' </summary>
    Public Function Gif_ini() As Short
        ' Any error ends the function silently at err1.
        On Error GoTo err1

        Dim i As Integer
        Dim str As String = ""
        Dim titlestr As String
        Call Data_RTF_Load(LED_No)

        i = CInt(Val(Mid(DataRTF_Data, 1, 1)))
        If i = 0 Then
            Exit Function
        End If

        ' Cleared for every nonzero type, so a non-GIF record leaves the path box empty.
        GifForm.TextBox1.Text = ""
        If i = 4 Then
            titlestr = Data_RTF_Find(DataRTF_Data, "[GIF00]")
            If Dir(titlestr) <> "" Then
                GifForm.TextBox1.Text = titlestr
                GifForm.Gif_Yu_ADD(titlestr)
            Else
                DataRTF_Data = Data_RTF_Del_ZY(DataRTF_Data, "[GIF00]")
                Call Data_RTF_Save(LED_No)
            End If
        End If

err1:
    End Function

    ''' <summary>
    ''' Opens the clock editor. The interval list holds 4 through 17 followed by 30, fifteen
    ''' entries, before Time_ini selects from it.
    ''' </summary>
    Public Function Time_Picture() As Short
        Dim myicon As Bitmap
        myicon = SysI.Images(7)
        TimerForm.Icon = IconFromBitmap(myicon)
        ShowForm(TimerForm, 0, Me)
        Dim i As Short
        For i = 4 To 17
            TimerForm.STTime.Items.Add(i)
        Next
        TimerForm.STTime.Items.Add("30")
        Call Time_ini(LED_No)

        TimerForm.Timer1.Enabled = True
        Me.Enabled = False
    End Function
    ''' <summary>
    ''' Fills the clock editor from a type-5 record or sets defaults. Timer_Judge stays False until
    ''' the option controls are set.
    ''' </summary>
    Private Sub Time_ini(ByVal ID As Short)

        Timer_Judge = False
        Call Data_RTF_Load(LED_No)
        If Val(Mid(DataRTF_Data, 1, 1)) = 5 Then


            TimerForm.To1.SelectedIndex = CInt(Val(Mid(DataRTF_Data, 10, 1)))
            ' Each of positions 11..18 is a flag: any value other than 0 checks the matching
            ' option.
            If Mid(DataRTF_Data, 11, 1) <> 0 Then
                TimerForm.To2.Checked = True
            Else
                TimerForm.To2.Checked = False
            End If
            If Mid(DataRTF_Data, 12, 1) <> 0 Then
                TimerForm.To3.Checked = True
            Else
                TimerForm.To3.Checked = False
            End If
            If Mid(DataRTF_Data, 13, 1) <> 0 Then
                TimerForm.To4.Checked = True
            Else
                TimerForm.To4.Checked = False
            End If
            If Mid(DataRTF_Data, 14, 1) <> 0 Then
                TimerForm.To5.Checked = True
            Else
                TimerForm.To5.Checked = False
            End If
            If Mid(DataRTF_Data, 15, 1) <> 0 Then
                TimerForm.To6.Checked = True
            Else
                TimerForm.To6.Checked = False
            End If
            If Mid(DataRTF_Data, 16, 1) <> 0 Then
                TimerForm.To7.Checked = True
            Else
                TimerForm.To7.Checked = False
            End If
            If Mid(DataRTF_Data, 17, 1) <> 0 Then
                TimerForm.To9.Checked = True
            Else
                ' With option To9 off, To10 is also disabled. This line is the only place here
                ' that changes To10.Enabled.
                TimerForm.To9.Checked = False
                TimerForm.To10.Enabled = False
            End If

            If Mid(DataRTF_Data, 18, 1) <> 0 Then
                TimerForm.To10.Checked = True
            Else
                TimerForm.To10.Checked = False
            End If
            ' Positions 19..20 give the interval number and position 21 gives the colour index.
            TimerForm.STTime.Text = Val(Mid(DataRTF_Data, 19, 2))
            TimerForm.TimeColor.SelectedIndex = CInt(Val(Mid(DataRTF_Data, 21, 1)))
            Timer_Judge = True
            TimerForm.Timetext1.Rtf = Data_RTF_Find(DataRTF_Data, "[TX00]")

        Else
            DataRTF_Data = ""
            TimerForm.To1.SelectedIndex = 0
            TimerForm.To2.Checked = True
            TimerForm.To3.Checked = True
            TimerForm.To4.Checked = True
            TimerForm.To5.Checked = True
            TimerForm.To6.Checked = True
            TimerForm.To7.Checked = True
            TimerForm.To9.Checked = True
            TimerForm.To10.Checked = True
            TimerForm.Timetext1.Text = ""
            TimerForm.PictureBox1.Image = Nothing
            ' Index 5 of the interval list built in Time_Picture is 9.
            TimerForm.STTime.SelectedIndex = 5
            Timer_Judge = True
            TimerForm.TimeColor.SelectedIndex = 0
        End If

    End Sub
    ''' <summary>
    ''' Opens the countdown editor with the SysI image 8 icon (DTime code 6 + 2) and the same
    ''' interval list as the clock editor.
    ''' </summary>
    Public Function DTime_Picture() As Short
        Dim myicon As Bitmap
        myicon = SysI.Images(8)
        DtimerForm.Icon = IconFromBitmap(myicon)
        ShowForm(DtimerForm, 0, Me)
        Dim i As Integer

        For i = 4 To 17
            DtimerForm.STtime.Items.Add(i)
        Next i
        DtimerForm.STtime.Items.Add("30")
        ' Passes a page-qualified number: LED 3 on page 2 becomes 23, which TR_Picture's Mod 10
        ' would map back to button 3.
        DTime_ini(CShort(LED_No + LED_Page * 10))

        DtimerForm.Timer1.Enabled = True
        Me.Enabled = False
    End Function
End Class
