' Edits the temperature and humidity display settings for one LED item and draws them as a 320x18
' bitmap. Any change to a control calls TeHu__Pil1, which builds the preview from the live
' controls and shows it in PictureBox1. On OK, Button5_Click rewrites the nine-character head of
' the shared DataRTF_Data string, and TeHu_Save appends the settings at fixed positions plus both
' RTF captions. TeHu__Pil reads those same positions back to draw the stored picture, so the two
' layouts must stay in step.
Option Strict Off
Option Explicit On
Partial Public Class TeHuForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hold the most recent temperature and humidity correction values, copied in by the XiuZ1 and
    ''' XiuZ2 ValueChanged handlers.
    ''' </summary>
    Dim T_Xiu_data, H_Xiu_data As Short
    Private Sub TeHuForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim LED_No_one As Short          'LED编号的十位数字
        ' Maps the number across pages to a 1–10 slot. For example, LED_No 3 on page 1 gives 13
        ' Mod 10 = 3, and a result of 0 (slot 10) is raised back to 10 by the next line.
        LED_No_one = (LED_No + LED_Page * 10) Mod 10                    'LED的编号
        If LED_No_one = 0 Then LED_No_one = 10
        ' The main window is enabled again on both close paths. Button5 and Button6 enable it too,
        ' and this handler also covers closing with the window's close box.
        MainForm.Enabled = True
        Call Cler_bave(LED_No_one)
        Timer_Judge = False
        MainForm.PictureBox1.Focus()
    End Sub

    Public Function TeHuForm_ini() As Short
        ' Captions are read from the current language INI file, with an empty default, so a
        ' missing key leaves the control blank.
        GB1.Text = GetINI("MENU", "PREVIEW", "", LanguageFile)
        GB2.Text = GetINI("THForm", "THLABEL1", "", LanguageFile)
        THLabel1.Text = GetINI("DtimerForm", "DLABEL1", "", LanguageFile)
        THLabel2.Text = GetINI("DtimerForm", "DLABEL2", "", LanguageFile)                   '停留时间
        THLabel3.Text = GetINI("DtimerForm", "DLABEL3", "", LanguageFile)
        TeHuColor.Items.Clear()
        TeHuColor.Items.Add(GetINI("DtimerForm", "DLABEL3_1", "", LanguageFile))
        TeHuColor.Items.Add(GetINI("DtimerForm", "DLABEL3_2", "", LanguageFile))
        TeHuColor.Items.Add(GetINI("DtimerForm", "DLABEL3_3", "", LanguageFile))
        THLabel4.Text = GetINI("DtimerForm", "DLABEL11", "", LanguageFile)
        TH2.Text = GetINI("THForm", "THLABEL2", "", LanguageFile)

        GB1.Font = FontNew
        GB2.Font = FontNew
        THLabel1.Font = FontNew
        THLabel2.Font = FontNew
        THLabel3.Font = FontNew
        TeHuColor.Font = FontNew
        THLabel4.Font = FontNew
        TH2.Font = FontNew

        ' The button captions are fixed strings, not INI entries. Spanish is chosen only when the
        ' language file path contains "Espanol".
        If InStr(LanguageFile, "Espanol") <> 0 Then
            Button5.Text = "Okay"
            Button6.Text = "Cancelar"
        Else
            Button5.Text = "Ok"
            Button6.Text = "Cancel"
        End If
    End Function

    Private Sub TeHuForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call TeHuForm_ini()                                                               '调成相应的语言文字
        ' Centres the dialog horizontally over MainForm and places it 90 pixels below MainForm's
        ' top edge.
        Me.Left = MainForm.Left + (MainForm.Width - Me.Width) / 2                          '调整窗口位置
        Me.Top = MainForm.Top + 90

        ' Matches the 320x18 bitmap that TeHu__Pil1 draws, then centres the box inside GB1,
        ' shifted down 2 pixels.
        PictureBox1.Width = 320
        PictureBox1.Height = 18
        PictureBox1.Top = (GB1.Height - PictureBox1.Height) / 2 + 2
        PictureBox1.Left = (GB1.Width - PictureBox1.Width) / 2
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim LED_No_one As Short          'LED编号的十位数字
        LED_No_one = LED_No                     'LED的编号
        Dim N_dtimer As Integer
        ' Keeps characters 2–9 of the existing data and forces the first character to "7". The
        ' head stays nine characters long, so TeHu_Save's fields start at character 10. Because of
        ' this, N_dtimer is always 7 here.
        If DataRTF_Data <> "" Then
            DataRTF_Data = Mid(DataRTF_Data, 2, 8)
            DataRTF_Data = "7" + DataRTF_Data
            N_dtimer = Val(Mid(DataRTF_Data, 1, 1))
        Else
            ' With no existing data, a fixed nine-character head is used, and N_dtimer = 0 makes
            ' the next block call True_Win.
            DataRTF_Data = "700020301"
            N_dtimer = 0
        End If
        If N_dtimer = 0 Then
            Call True_Win(LED_No_one, 0, 0, 2, 3, 0, 1)
        End If

        Call MainForm.TR_Picture(LED_No_one, "TeHu")

        ' Must run before Pic_ID, because TeHu__Pil reads the fields that TeHu_Save has just
        ' appended to DataRTF_Data.
        Call TeHu_Save(LED_No)
        Call Pic_ID(LED_No_one, TeHu__Pil())

        MainForm.Enabled = True

        Call MainForm.TA_Picture(LED_No_one, "1Acton")
        Call False_ATDW(LED_No, False, "")
        Call MainForm.Gif_Boolean(LED_No, False)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Appends the settings in a fixed layout: character 10 is the style index, 11 the Fahrenheit
    ''' flag, 12–13 the time, 14 the colour index, 15 the correction flag, 16–17 the temperature
    ''' correction +15 and 18–19 the humidity correction +20. The two RTF captions follow.
    ''' </summary>
    Private Sub TeHu_Save(ByVal ID As Short)
        Dim Tmp_Strings As String
        Tmp_Strings = ""
        Tmp_Strings = Tmp_Strings + CType(TH1.SelectedIndex, String)
        If TH2.Checked = True Then
            Tmp_Strings = Tmp_Strings + "1"
        Else
            Tmp_Strings = Tmp_Strings + "0"
        End If
        ' Times below 10 are padded to two digits. For example, "5" becomes "05". Larger values
        ' are appended as typed.
        If Val(TeHuTime.Text) < 10 Then
            Tmp_Strings = Tmp_Strings + "0" + CStr(Val(TeHuTime.Text))
        Else
            Tmp_Strings = Tmp_Strings & TeHuTime.Text
        End If
        Tmp_Strings = Tmp_Strings + CType(TeHuColor.SelectedIndex, String)
        If CheckBox1.Checked = True Then
            Tmp_Strings = Tmp_Strings + "1"
        Else
            Tmp_Strings = Tmp_Strings + "0"
        End If
        ' Adding 15 stores the correction as a non-negative number. For example, -3 is stored as
        ' "12", and 0 as "15". Values from 0 to 9 get a leading zero.
        If XiuZ1.Value + 15 < 10 Then
            Tmp_Strings = Tmp_Strings + "0" + CType(XiuZ1.Value + 15, String)
        Else
            Tmp_Strings = Tmp_Strings + CType(XiuZ1.Value + 15, String)
        End If
        If XiuZ2.Value + 20 < 10 Then
            Tmp_Strings = Tmp_Strings + "0" + CType(XiuZ2.Value + 20, String)
        Else
            Tmp_Strings = Tmp_Strings + CType(XiuZ2.Value + 20, String)
        End If

        ' Mono writes a \par after the last line and reads it back as one more line; it is dropped.
        Tmp_Strings = Tmp_Strings & "[TE00]" & Replace(Tetext1.Rtf, "\par" & vbLf & "}", "}") & "[TE00]"
        ' Each caption is enclosed between a pair of identical markers, so Data_RTF_Find can get
        ' it back by marker name.
        Tmp_Strings = Tmp_Strings & "[HU00]" & Replace(Hutext1.Rtf, "\par" & vbLf & "}", "}") & "[HU00]"
        DataRTF_Data = DataRTF_Data + Tmp_Strings
        Call Data_RTF_Save(ID)
    End Sub

    ''' <summary>
    ''' Draws the picture from the stored DataRTF_Data rather than from the controls, using the
    ''' character positions written by TeHu_Save.
    ''' </summary>
    Public Function TeHu__Pil() As Bitmap                                               '温湿度的图片
        Dim defau As Bitmap = New Bitmap(320, 18)                                     '建立位图背景
        Dim gccut As Graphics         '声明GRAPHICS 
        Dim sp0 As Font, sp1 As Brush, sp2 As String, N_t, N_h As Short
        gccut = Graphics.FromImage(defau)                                              '实现位图绘图

        ' Each caption is loaded into MainForm.Timer_text as RTF, so that its plain text can be
        ' read back from the Text property.
        MainForm.Timer_text.Rtf = Data_RTF_Find(DataRTF_Data, "[TE00]")      '固定文字
        Dim Tmp_Strings_t As String
        Tmp_Strings_t = MainForm.Timer_text.Text
        MainForm.Timer_text.Rtf = Data_RTF_Find(DataRTF_Data, "[HU00]")      '固定文字
        Dim Tmp_Strings_h As String
        Tmp_Strings_h = MainForm.Timer_text.Text
        sp2 = ""
        ' Undoes the +15 and +20 storage offsets. For example, "12" gives -3. Setting these
        ' controls also raises their ValueChanged handlers, which redraw the preview.
        XiuZ1.Value = Val(Mid(DataRTF_Data, 16, 2)) - 15
        XiuZ2.Value = Val(Mid(DataRTF_Data, 18, 2)) - 20

        ' The shown reading is 25 °C and 60 % plus the corrections. For example, a correction of
        ' -3 gives 22.
        N_t = Convert.ToInt16(25 + XiuZ1.Value)
        N_h = Convert.ToInt16(60 + XiuZ2.Value)

        ' Style 0 shows temperature and humidity, 1 shows temperature only, and 2 shows humidity
        ' only. Any other value leaves the text empty.
        Select Case Val(Mid(DataRTF_Data, 10, 1))
            Case 0
                Select Case Val(Mid(DataRTF_Data, 11, 1))
                    Case Is = 0
                        sp2 = sp2 + Tmp_Strings_t + "+" + CStr(N_t) + "℃  " + Tmp_Strings_h + CStr(N_h) + "%"
                    Case Else
                        ' The Fahrenheit result is a Double assigned to a Short. Under Option
                        ' Strict Off it is rounded: 22 °C gives 71.6, stored as 72, and 25 °C
                        ' gives exactly 77.
                        N_t = 9 * N_t / 5 + 32
                        sp2 = sp2 + Tmp_Strings_t + "+" + CStr(N_t) + "℉  " + Tmp_Strings_h + CStr(N_h) + "%"
                End Select
            Case Is = 1
                Select Case Val(Mid(DataRTF_Data, 11, 1))
                    Case 0
                        sp2 = sp2 + Tmp_Strings_t + "+" + CStr(N_t) + "℃"
                    Case Else
                        N_t = 9 * N_t / 5 + 32
                        sp2 = sp2 + Tmp_Strings_t + "+" + CStr(N_t) + "℉"
                End Select
            Case Is = 2
                sp2 = sp2 + Tmp_Strings_h + CStr(N_h) + "%"
        End Select
        Dim gg11 As Short
        gg11 = Val(Mid(DataRTF_Data, 14, 1))
        sp0 = New System.Drawing.Font("Arial", 11)
        sp1 = System.Drawing.Brushes.Yellow
        ' Colour index 0 is yellow, 1 is red and 2 is lime. Any other index keeps the yellow set
        ' just above.
        If gg11 = 0 Then sp1 = Drawing.Brushes.Yellow
        If gg11 = 1 Then sp1 = Drawing.Brushes.Red
        If gg11 = 2 Then sp1 = Drawing.Brushes.Lime
        Dim p0 As New PointF(0, 0)
        gccut.DrawString(sp2, sp0, sp1, p0)
        sp0.Dispose()
        gccut.Dispose()

        TeHu__Pil = defau

        Exit Function
    End Function

    ''' <summary>
    ''' Same drawing as TeHu__Pil, but every value comes from the live controls, so the preview
    ''' changes before anything is saved.
    ''' </summary>
    Public Function TeHu__Pil1() As Bitmap                  '温湿度的图片
        Dim defau As Bitmap = New Bitmap(320, 18)                                     '建立位图背景
        Dim gccut As Graphics         '声明GRAPHICS 
        Dim sp0 As Font, sp1, sp2, tm As String, sp3 As Brush, N_t, N_h As Short
        gccut = Graphics.FromImage(defau)                                              '实现位图绘图

        Dim Bjqhuan_win_one As Boolean
        Bjqhuan_win_one = False
        tm = Tetext1.Text
        sp2 = Hutext1.Text
        Dim N_timer_shu_qu As Integer
        N_timer_shu_qu = TH1.SelectedIndex                                     '取温湿度显示风格

        sp1 = ""
        N_t = Convert.ToInt16(25 + XiuZ1.Value)
        N_h = Convert.ToInt16(60 + XiuZ2.Value)

        Select Case N_timer_shu_qu
            Case Is = 0
                Bjqhuan_win_one = TH2.Checked
                If Bjqhuan_win_one = False Then
                    sp1 = sp1 + tm + "+" + CStr(N_t) + "℃  " + sp2 + CStr(N_h) + "%"
                Else
                    N_t = 9 * N_t / 5 + 32
                    sp1 = sp1 + tm + "+" + CStr(N_t) + "℉  " + sp2 + CStr(N_h) + "%"
                End If
            Case Is = 1
                Bjqhuan_win_one = TH2.Checked
                If Bjqhuan_win_one = False Then
                    sp1 = sp1 + tm + "+" + CStr(N_t) + "℃"
                Else
                    N_t = 9 * N_t / 5 + 32
                    sp1 = sp1 + tm + "+" + CStr(N_t) + "℉"
                End If
            Case Is = 2
                sp1 = sp1 + sp2 + CStr(N_h) + "%"
        End Select
        Dim gg11 As Short
        gg11 = TeHuColor.SelectedIndex                   '取温湿度的颜色

        sp0 = New System.Drawing.Font("Arial", 11)
        sp3 = System.Drawing.Brushes.Yellow
        If gg11 = 0 Then sp3 = Drawing.Brushes.Yellow
        If gg11 = 1 Then sp3 = Drawing.Brushes.Red
        If gg11 = 2 Then sp3 = Drawing.Brushes.Lime
        Dim p0 As New PointF(0, 0)
        gccut.DrawString(sp1, sp0, sp3, p0)
        sp0.Dispose()
        gccut.Dispose()

        TeHu__Pil1 = defau
        ' When the drawn text is wider than LED_X, the time field is disabled.
        If Text_Qu(sp1) > LED_X Then
            TeHuTime.Enabled = False
        Else
            TeHuTime.Enabled = True
        End If
        Exit Function
    End Function


    ''' <summary>
    ''' One handler serves both combo boxes and uses the sender's Name to tell them apart. Only a
    ''' TH1 change alters which inputs are enabled, and both always redraw.
    ''' </summary>
    Private Sub TH1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TH1.SelectedIndexChanged, TeHuColor.SelectedIndexChanged
        Dim sName As String
        sName = DirectCast(sender, System.Windows.Forms.ComboBox).Name
        If sName = TH1.Name Then
            Select Case TH1.SelectedIndex
                Case 0
                    Tetext1.Enabled = True
                    Hutext1.Enabled = True
                    TH2.Enabled = True
                Case 1
                    Tetext1.Enabled = True
                    Hutext1.Enabled = False
                    ' Clearing the unused caption raises its TextChanged event, which also redraws
                    ' the preview through TH2_CheckedChanged.
                    Hutext1.Text = ""
                    TH2.Enabled = True
                Case 2
                    Tetext1.Enabled = False
                    Tetext1.Text = ""
                    Hutext1.Enabled = True
                    ' Humidity-only mode has no temperature, so the Fahrenheit option is turned
                    ' off.
                    TH2.Enabled = False
            End Select
        End If

        Preview_Set(PictureBox1, TeHu__Pil1())
        Dim data_timer As Integer
    End Sub

    Private Sub TH2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TH2.CheckedChanged, Tetext1.TextChanged, Hutext1.TextChanged
        Preview_Set(PictureBox1, TeHu__Pil1())                                            '温湿度的图片
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim LED_No_one As Short          'LED编号的十位数字
        LED_No_one = (LED_No + LED_Page * 10) Mod 10                    'LED的编号
        If LED_No_one = 0 Then LED_No_one = 10
        MainForm.Enabled = True
        Me.Close()
    End Sub
    ''' <summary>
    ''' Returns the Text_Qu width of a sample string in the stored style, using the base values 25
    ''' °C (77 °F) and 60 % with empty captions.
    ''' </summary>
    Public Function TeHu__long(ByVal LED_No As Short) As Short                                  '温湿度的长度
        Dim sp1, sp2, sp123 As String, N_data, N_t As Short
        TeHu__long = 0
        sp1 = ""
        sp2 = ""
        sp123 = ""
        N_data = Val(Mid(DataRTF_Data, 10, 1))
        Select Case N_data
            Case Is = 0
                N_data = Val(Mid(DataRTF_Data, 11, 1))
                If N_data = 0 Then
                    sp123 = sp123 + sp1 + "+25℃  " + sp2 + "60%"
                Else
                    N_t = 77
                    sp123 = sp123 + sp1 + "+" + CStr(N_t) + "℉  " + sp2 + "60%"
                End If
            Case Is = 1
                N_data = Val(Mid(DataRTF_Data, 11, 1))
                If N_data = 0 Then
                    sp123 = sp123 + sp1 + "+25℃"
                Else
                    N_t = 77
                    sp123 = sp123 + sp1 + "+" + CStr(N_t) + "℉"
                End If
            Case Is = 2
                sp123 = sp123 + sp2 + "60%"
        End Select
        TeHu__long = Text_Qu(sp123)
    End Function

    ''' <summary>
    ''' Both branches set the corrections back to 0. Checking the box only decides whether they can
    ''' be edited. The reset raises ValueChanged only when a value actually changes.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged

        If CheckBox1.Checked = True Then
            XiuZ1.Value = 0
            XiuZ2.Value = 0
            XiuZ1.Enabled = True
            XiuZ2.Enabled = True
        Else
            XiuZ1.Value = 0
            XiuZ2.Value = 0
            XiuZ1.Enabled = False
            XiuZ2.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Records the new correction and redraws, so the preview tracks the spinner value.
    ''' </summary>
    Private Sub XiuZ1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles XiuZ1.ValueChanged
        T_Xiu_data = XiuZ1.Value
        Preview_Set(PictureBox1, TeHu__Pil1())
    End Sub

    Private Sub XiuZ2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles XiuZ2.ValueChanged
        H_Xiu_data = XiuZ2.Value
        Preview_Set(PictureBox1, TeHu__Pil1())
    End Sub
End Class
