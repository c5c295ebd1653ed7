' Fills three editor dialogs from the saved record of the current LED area: DtimerForm (two
' date/time pairs), TeHuForm (two rich-text sections and two offset spinners) and TXTgifForm (text
' with font, colour and an action index). Each *_ini routine calls Data_RTF_Load(LED_No), which
' leaves the record in the shared DataRTF_Data string. The record's first character gives its
' type, fixed-width digit fields are read with Mid, and named sections are read with
' Data_RTF_Find. When the type digit does not match the dialog, DataRTF_Data is blanked and the
' dialog gets defaults. The *_Picture functions fill the dialog lists before calling the loader,
' because the loader selects items by index, and then disable the main form.
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic.Compatibility.VB6

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the record of LED_No, not ID. Type 6 is decoded field by field, and any other type,
    ''' including an empty record where Val gives 0, falls to Case Else.
    ''' </summary>
    Private Sub DTime_ini(ByVal ID As Short)
        Dim i As Short
        Dim A1, B1 As String
        Dim A3() As String

        Data_RTF_Load(LED_No)
        Select Case CInt(Val(Mid(DataRTF_Data, 1, 1)))
            Case 6
                A1 = ""
                ' Characters 10-17 become "yyyy-mm-dd", which is implicitly converted to a Date
                ' for the picker. For example, "20240315" gives "2024-03-15".
                A1 = A1 & Mid(DataRTF_Data, 10, 4) & "-"
                A1 = A1 & Mid(DataRTF_Data, 14, 2) & "-"
                A1 = A1 & Mid(DataRTF_Data, 16, 2)

                DtimerForm.D01.Value = A1

                ' Only the time of day matters in this picker, so it is joined to a fixed dummy
                ' date.
                A1 = "2010-02-03 "
                A1 = A1 & Mid(DataRTF_Data, 18, 2) & ":"
                A1 = A1 & Mid(DataRTF_Data, 20, 2) & ":"
                A1 = A1 & Mid(DataRTF_Data, 22, 2)

                DtimerForm.D02.Value = A1


                A1 = ""
                A1 = A1 & Mid(DataRTF_Data, 24, 4) & "-"
                A1 = A1 & Mid(DataRTF_Data, 28, 2) & "-"
                A1 = A1 & Mid(DataRTF_Data, 30, 2)

                DtimerForm.Do1.Value = A1

                A1 = "2010-02-03 "
                A1 = A1 & Mid(DataRTF_Data, 32, 2) & ":"
                A1 = A1 & Mid(DataRTF_Data, 34, 2) & ":"
                A1 = A1 & Mid(DataRTF_Data, 36, 2)

                DtimerForm.Do2.Value = A1

                A1 = Mid(DataRTF_Data, 38, 1)

                ' CDbl needs a digit here. Unlike Val, it throws on an empty or non-numeric
                ' character, and this routine has no error handler.
                If CDbl(A1) = 1 Then
                    DtimerForm.D03.Checked = True
                    ' When flag 38 is 1, the stored start date and time are replaced by the
                    ' current moment.
                    DtimerForm.D01.Value = Now
                    DtimerForm.D02.Value = Now
                Else
                    DtimerForm.D03.Checked = False
                End If


                A1 = Mid(DataRTF_Data, 39, 1)

                If CDbl(A1) = 1 Then
                    DtimerForm.Do3.Checked = True
                Else
                    DtimerForm.Do3.Checked = False
                End If

                A1 = Mid(DataRTF_Data, 40, 1)
                DtimerForm.Do4.SelectedIndex = CInt(Val(A1))

                A1 = Mid(DataRTF_Data, 41, 1)
                ' Digits 0-3 pick one of four radio buttons. Any other digit leaves all four as
                ' they were.
                If CDbl(A1) = 0 Then
                    DtimerForm.Dg1.Checked = True
                ElseIf CDbl(A1) = 1 Then
                    DtimerForm.Dg2.Checked = True
                ElseIf CDbl(A1) = 2 Then
                    DtimerForm.Dg3.Checked = True
                ElseIf CDbl(A1) = 3 Then
                    DtimerForm.Dg4.Checked = True

                End If

                DayP = Val(Mid(DataRTF_Data, 42, 1))

                DtimerForm.STtime.Text = Val(Mid(DataRTF_Data, 43, 2))

                Dim sic As Short
                sic = CShort(Val(Mid(DataRTF_Data, 45, 1)))
                ' Character 45 sets the same index on both colour lists.
                DtimerForm.DTimeColor.SelectedIndex = CInt(Val(Mid(DataRTF_Data, 45, 1)))
                DtimerForm.DTimeColor1.SelectedIndex = CInt(Val(Mid(DataRTF_Data, 45, 1)))

                ' Character 46 decides which of the two rich-text boxes receives the [DT00]
                ' section. Only the matching radio button and panel are enabled.
                If Val(Mid(DataRTF_Data, 46, 1)) = 0 Then
                    DtimerForm.DTimetext1.Rtf = Data_RTF_Find(DataRTF_Data, "[DT00]")
                    DtimerForm.JS1.Checked = True
                    DtimerForm.Panel1.Enabled = True
                    DtimerForm.JS2.Checked = False
                    DtimerForm.Panel2.Enabled = False
                Else

                    DtimerForm.DTimetext2.Rtf = Data_RTF_Find(DataRTF_Data, "[DT00]")
                    DtimerForm.JS1.Checked = False
                    DtimerForm.Panel1.Enabled = False
                    DtimerForm.JS2.Checked = True
                    DtimerForm.Panel2.Enabled = True
                End If

                ' Unlike character 41, any value above 2 here, including a non-digit, selects RM4.
                If Val(Mid(DataRTF_Data, 47, 1)) = 0 Then
                    DtimerForm.RM1.Checked = True
                ElseIf Val(Mid(DataRTF_Data, 47, 1)) = 1 Then
                    DtimerForm.RM2.Checked = True
                ElseIf Val(Mid(DataRTF_Data, 47, 1)) = 2 Then
                    DtimerForm.RM3.Checked = True
                Else
                    DtimerForm.RM4.Checked = True
                End If

                If Val(Mid(DataRTF_Data, 48, 1)) = 1 Then
                    DtimerForm.CheckBox1.Checked = True
                Else
                    DtimerForm.CheckBox1.Checked = False
                End If

                ' Characters 49-56 hold one list index each for CM1 to CM8. Every list must have
                ' enough items for its digit, or SelectedIndex throws.
                DtimerForm.CM1.SelectedIndex = CInt(Val(Mid(DataRTF_Data, 49, 1)))
                DtimerForm.CM2.SelectedIndex = CInt(Val(Mid(DataRTF_Data, 50, 1)))
                DtimerForm.CM3.SelectedIndex = CInt(Val(Mid(DataRTF_Data, 51, 1)))
                DtimerForm.CM4.SelectedIndex = CInt(Val(Mid(DataRTF_Data, 52, 1)))
                DtimerForm.CM5.SelectedIndex = CInt(Val(Mid(DataRTF_Data, 53, 1)))
                DtimerForm.CM6.SelectedIndex = CInt(Val(Mid(DataRTF_Data, 54, 1)))
                DtimerForm.CM7.SelectedIndex = CInt(Val(Mid(DataRTF_Data, 55, 1)))
                DtimerForm.CM8.SelectedIndex = CInt(Val(Mid(DataRTF_Data, 56, 1)))


            Case Else
                DtimerForm.JS1.Checked = True
                DtimerForm.Panel1.Enabled = True
                DtimerForm.JS2.Checked = False
                DtimerForm.Panel2.Enabled = False

                ' Blanking the shared record means later code sees no saved data for this area.
                DataRTF_Data = ""

                DtimerForm.Dg3.Checked = True

                DtimerForm.D03.Checked = True
                DtimerForm.D01.Value = Now
                DtimerForm.D02.Value = Now

                DtimerForm.D01.Enabled = False
                DtimerForm.D02.Enabled = False
                DtimerForm.DTimeColor1.SelectedIndex = 0

                ' This builds the current date and time as unpadded parts, for example "2024-3-5
                ' 9:7:4", which the picker parses.
                A3 = New String() {Today.Year, "-", Today.Month, "-", Today.Day, " ", Hour(Now), ":", Minute(Now), ":", Second(Now)}
                A1 = String.Concat(A3)
                DtimerForm.Do1.Value = A1


                ' B1 pushes the second picker's hour one ahead. At hour 23, adding 1 would give
                ' the invalid hour 24, so B1 stays 0 and the hour stays 23. At 14:05:09 the result
                ' is "2010-01-02 15:5:9".
                If (Hour(Now) + 1) > 23 Then
                    B1 = 0
                Else
                    B1 = 1
                End If

                DtimerForm.DTimetext1.Text = ""

                Dim f As DateTimePicker = DtimerForm.Do2

                ' Hour(Now) + B1 adds a number to a string. VB converts B1 to a number here, so
                ' this is addition and not concatenation.
                A3 = New String() {"2010-01-02 ", (Hour(Now) + B1), ":", Minute(Now), ":", Second(Now)}
                f.Value = String.Concat(A3)

                DtimerForm.PictureBox1.Image = Nothing

                DtimerForm.Do3.Checked = False
                DtimerForm.Do4.SelectedIndex = 0

                ' Index 5 is the default entry of the STtime list.
                DtimerForm.STtime.SelectedIndex = 5


                DtimerForm.DTimeColor.SelectedIndex = 0


        End Select

    End Sub

    '#####################################################################
    '文字类对话框调用配置程序，向用户对话框传递数据
    Public Function TeHu_Picture() As Short
        ' Image 9 of SysI becomes the dialog icon.
        Dim Mybitmap As Bitmap = CType(SysI.Images(9), Bitmap)
        TeHuForm.Icon = IconFromBitmap(Mybitmap)
        ShowForm(TeHuForm, 0, Me)
        Dim a As Integer
        ' Items 4 to 17 fill indices 0-13, and "30" fills index 14. The default index 6 used by
        ' TeHu_ini is therefore the value 10.
        For a = 4 To 17
            TeHuForm.TeHuTime.Items.Add(a)
        Next a

        TeHuForm.TeHuTime.Items.Add("30")

        ' This must follow the list filling, because TeHu_ini selects TeHuTime by index.
        TeHu_ini(LED_No)

        ' The main form stays disabled while the dialog is open.
        Me.Enabled = False
        Return 0
    End Function

    Private Sub TeHu_ini(ByVal ID As Short)
        Dim i As Short
        Dim A1 As String
        Dim A, B As Integer

        Data_RTF_Load(LED_No)

        ' Type 7 marks a saved record for this dialog.
        If CInt(Val(Mid(DataRTF_Data, 1, 1))) = 7 Then
            TeHuForm.TH1.SelectedIndex = CInt(Val(Mid(DataRTF_Data, 10, 1)))

            If Val(Mid(DataRTF_Data, 11, 1)) = 1 Then
                TeHuForm.TH2.Checked = True
            Else
                TeHuForm.TH2.Checked = False
            End If

            ' The two-digit field is passed through Val, which drops a leading zero ("08" shows as
            ' "8").
            TeHuForm.TeHuTime.Text = CStr(Val(Mid(DataRTF_Data, 12, 2)))
            TeHuForm.TeHuColor.SelectedIndex = CInt(Val(Mid(DataRTF_Data, 14, 1)))
            If Val(Mid(DataRTF_Data, 15, 1)) = 1 Then
                TeHuForm.CheckBox1.Checked = True
            Else
                ' When the flag is not 1, both spinners are disabled.
                TeHuForm.CheckBox1.Checked = False

                TeHuForm.XiuZ1.Enabled = False
                TeHuForm.XiuZ2.Enabled = False
            End If

            ' Offsets are stored with a bias so they fit in two digits. XiuZ1 subtracts 15 (so
            ' "12" gives -3) and XiuZ2 subtracts 20 (so "25" gives 5).
            TeHuForm.XiuZ1.Value = Val(Mid(DataRTF_Data, 16, 2)) - 15
            TeHuForm.XiuZ2.Value = Val(Mid(DataRTF_Data, 18, 2)) - 20

            TeHuForm.Tetext1.Rtf = Data_RTF_Find(DataRTF_Data, "[TE00]")
            TeHuForm.Hutext1.Rtf = Data_RTF_Find(DataRTF_Data, "[HU00]")
        Else
            DataRTF_Data = ""

            TeHuForm.PictureBox1.Image = Nothing

            TeHuForm.TH1.SelectedIndex = 0
            TeHuForm.TH2.Checked = False
            TeHuForm.TeHuColor.SelectedIndex = 0
            TeHuForm.TeHuTime.SelectedIndex = 6
            TeHuForm.CheckBox1.Checked = False
            TeHuForm.XiuZ1.Value = 0
            TeHuForm.XiuZ2.Value = 0
            TeHuForm.XiuZ1.Enabled = False
            TeHuForm.XiuZ2.Enabled = False

            TeHuForm.Tetext1.Text = ""
            TeHuForm.Hutext1.Text = ""

        End If

    End Sub
    '#####################################################################
    Public Function TXTGif_Picture() As Short
        ' Text_Judge is False for the whole setup and becomes True again only at the end.
        Text_Judge = False
        Dim Mybitmap As Bitmap = CType(TXTForm.Ycolor.Images(10), Bitmap)
        TXTgifForm.Icon = IconFromBitmap(Mybitmap)
        TXTgifForm.Text = "TxTGif"
        ShowForm(TXTgifForm, 0, Me)
        TXTgifForm.Font1.Items.AddRange(Font_Str)
        TXTgifForm.FontSize1.Items.AddRange(Font_Size_Str)

        Dim a As Integer
        ' The ten colour images 0-9 are cached in Colorim and become the Color1 items. TXTGif_ini
        ' later selects among them by a single digit.
        For a = 0 To 9
            Colorim(a) = TXTForm.Ycolor.Images(a)
            TXTgifForm.Color1.Items.Add(Colorim(a))
        Next a

        TXTgifForm.Form2_ini()

        ' The ID argument combines area and page, but TXTGif_ini loads the record for LED_No.
        TXTGif_ini(LED_No + LED_Page * 10)

        TXTgifForm.TxTGifPlay.Checked = False
        TXTgifForm.TxTGifPlay.Image = My.Resources.Play

        ' The preview is two pixels larger than the LED area in each direction. It is centred
        ' horizontally in GB1 and placed two pixels below vertical centre. For example, with a GB1
        ' height of 100 and a preview height of 34, Top is 33 + 2 = 35.
        TXTgifForm.PictureBox1.Width = LED_X + 2
        TXTgifForm.PictureBox1.Height = LED_Y + 2
        TXTgifForm.PictureBox1.Top = (TXTgifForm.GB1.Height - TXTgifForm.PictureBox1.Height) / 2 + 2
        TXTgifForm.PictureBox1.Left = (TXTgifForm.GB1.Width - TXTgifForm.PictureBox1.Width) / 2

        TXTgifForm.TextBox1.Focus()

        ' The preview timer starts stopped, matching the unchecked play button.
        TXTgifForm.Timer1.Enabled = False

        Text_Judge = True
        Me.Enabled = False
        Return 0

    End Function

    Private Sub TXTGif_ini(ByVal ID As Short)
        ' Any runtime error in the decoding below jumps to Erry, which applies fallback defaults.
        On Error GoTo Erry

        Data_RTF_Load(LED_No)
        ' This widens MainForm's own TextBox1, not the dialog's.
        TextBox1.Width = 30 + LED_X

        ' Type 8 marks a saved record for this dialog.
        Select Case (Val(Mid(DataRTF_Data, 1, 1)))
            Case 8
                If Val(Mid(DataRTF_Data, 10, 1)) = 1 Then
                    TXTgifForm.LeftText1.Checked = True
                Else
                    TXTgifForm.LeftText1.Checked = False
                End If

                If Val(Mid(DataRTF_Data, 11, 1)) = 1 Then
                    TXTgifForm.ComeText1.Checked = True
                Else
                    TXTgifForm.ComeText1.Checked = False
                End If

                If Val(Mid(DataRTF_Data, 12, 1)) = 1 Then
                    TXTgifForm.RiText1.Checked = True
                Else
                    TXTgifForm.RiText1.Checked = False
                End If

                ' Positions are stored with a bias of 8. For example, "10" gives 2. The Y value is
                ' also kept in LED_Y_ID.
                TXTgifForm.X_ID.Value = Val(Mid(DataRTF_Data, 13, 2)) - 8
                LED_Y_ID = Val(Mid(DataRTF_Data, 15, 2)) - 8
                TXTgifForm.Y_ID.Value = Val(Mid(DataRTF_Data, 15, 2)) - 8

                TXTgifForm.GifAction.SelectedIndex = Mid(DataRTF_Data, 17, 2)

                Dim TXTGif_data0 As Integer
                TXTGif_data0 = Val(Mid(DataRTF_Data, 18, 2))
                TXTgifForm.FontSize1.SelectedIndex = Val(Mid(DataRTF_Data, 19, 2))

                TXTgifForm.Color1.SelectedIndex = Val(Mid(DataRTF_Data, 21, 1))

                TXTgifForm.Font1.Text = FONT_Find(Data_RTF_Find(DataRTF_Data, "[GTFONT]"))
                ' This must follow the FontSize1 selection, because the size is parsed from
                ' FontSize1's text.
                TXTgifForm.TextBox1.Font = New Font(TXTgifForm.Font1.Text, CSng(TXTgifForm.FontSize1.Text))

                TXTgifForm.TextBox1.Text = Data_RTF_Find(DataRTF_Data, "[GTEXT]")
                ' The caret is placed after the restored text.
                TXTgifForm.TextBox1.SelectionStart = TXTgifForm.TextBox1.TextLength

            Case Else
                DataRTF_Data = ""
                TXTgifForm.X_ID.Value = 0
                TXTgifForm.Y_ID.Value = 0
                TXTgifForm.ComeText1.Checked = False
                TXTgifForm.LeftText1.Checked = True
                TXTgifForm.RiText1.Checked = False


                TXTgifForm.GifAction.SelectedIndex = 0

                ' Defaults are Arial, font-size index 5, the first colour, and yellow text.
                TXTgifForm.Font1.Text = "Arial"
                TXTgifForm.FontSize1.SelectedIndex = 5
                TXTgifForm.Color1.SelectedIndex = 0

                TXTgifForm.TextBox1.ForeColor = Color.Yellow


                TXTgifForm.TextBox1.Text = ""

                TXTgifForm.TextBox1.Font = New Font(TXTgifForm.Font1.Text, CSng(TXTgifForm.FontSize1.Text))

        End Select

        ' Both successful paths set TextBox2 to "8".
        TXTgifForm.TextBox2.Text = "8"

        Exit Sub

' The fallback resets the font, colour and alignment options. It does not touch X_ID, Y_ID or
' GifAction. An error raised inside this block is not caught by this handler.
Erry:
        DataRTF_Data = ""

        TXTgifForm.TextBox1.ForeColor = Color.Yellow

        ' Here the font is the first list entry rather than Arial.
        TXTgifForm.Font1.SelectedIndex = 0
        TXTgifForm.FontSize1.SelectedIndex = 5
        TXTgifForm.ComeText1.Checked = False
        TXTgifForm.RiText1.Checked = False
        TXTgifForm.LeftText1.Checked = True
        TXTgifForm.Color1.SelectedIndex = 0

        TXTgifForm.TextBox1.Font = New Font(TXTgifForm.Font1.Text, CSng(TXTgifForm.FontSize1.Text))
        TXTgifForm.TextBox2.Text = "8"

    End Sub
End Class
