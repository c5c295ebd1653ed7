''' <summary>
''' Dialog listing found display screens, each as a single text entry, and either sending data to
''' the selected screens or returning one chosen port to the main form. While it is open, MainForm
''' menus and editing are switched off; FormClosed switches them back on and clears the Com_Text_XS
''' and SendData_DF_Turn flags. When Com_Text_XS is True, picking an entry writes its port to
''' MainForm.ZktextTool and closes, and FormClosing refuses to close with nothing picked. Otherwise
''' Button1 queues the selected entries in SendData_End_Turn and sends entry 0 through SendData_DF
''' or JiaoShiData_DF, chosen by LED_Com_Str_Type.
''' </summary>
Public Class FindCOM
    ''' <summary>
    ''' True from Load until an entry is confirmed; while True, FormClosing cancels a close in
    ''' Com_Text_XS mode when nothing is selected.
    ''' </summary>
    Dim Find_Comd As Boolean = False       '搜索都查找后回复
    Private Sub FindCOM_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainForm.SendLEDTool.Enabled = True            '恢复发送屏选择菜单
        MainForm.SendledTool2.Enabled = True
        ' Skips the reset when a selection was made in Com_Text_XS mode, because FormClosing has
        ' just written the chosen port into the status text; this test must run before Com_Text_XS
        ' is cleared below.
        If Not (Com_Text_XS = True And Me.ListBox1.SelectedIndex <> -1) Then
            MainForm.ZktextTool.Text = GetINI("MENU", "STATUS", "", LanguageFile)         '状态为准备完毕
        End If
        If MainForm.JiaoshiLED.Enabled = False Then
            MainForm.JiaoShiLED2.Enabled = True
            MainForm.JiaoshiLED.Enabled = True
        End If
        MainForm.Enabled = True                '允许编辑画面数据
        Me.CheckBox1.Enabled = True
        If Com_Text_XS = True Then Com_Text_XS = False
        SendData_DF_Turn = False
        MainForm.PictureBox1.Focus()

    End Sub

    Private Sub FindCOM_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Com_Text_XS = True Then                  '编程修改窗口
            If Me.ListBox1.SelectedIndex <> -1 Then
                MainForm.ZktextTool.Text = GetINI("COMtext", "COM_Text7", "", LanguageFile) & "(" & GetINI("COMtext", "COM_Text8", "", LanguageFile) & FindCom_data(Me.ListBox1.Text()) & ")"
            Else
                ' Find_Comd is set False just before Me.Close() by DoubleClick and Button1, so
                ' only other ways of closing are blocked here.
                If Find_Comd = True Then
                    e.Cancel = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Captions come from LanguageFile through GetINI with an empty default, so a missing key
    ''' leaves a control blank; every control also gets FontNew.
    ''' </summary>
    Private Sub Find_ini()
        Me.GroupBox1.Text = GetINI("Setup", "Setup14", "", LanguageFile)        '查找到的LED显示屏列表
        Me.CheckBox1.Text = GetINI("Setup", "Setup15", "", LanguageFile)        '全选
        Me.GroupBox2.Text = GetINI("Setup", "Setup17", "", LanguageFile)        '参数
        Me.Label1.Text = GetINI("Setup", "Setup18", "", LanguageFile)        '类型
        Me.Label2.Text = GetINI("Setup", "Setup19", "", LanguageFile)        '高度
        Me.Label3.Text = GetINI("Setup", "Setup20", "", LanguageFile)        '长度
        Me.Label4.Text = GetINI("Setup", "Setup22", "", LanguageFile)        '固件
        Me.Label6.Text = GetINI("Setup", "Setup21", "", LanguageFile)        '颜色
        Me.Label7.Text = GetINI("Setup", "Setup23", "", LanguageFile)        '通讯端口
        Me.Button1.Text = GetINI("Setup", "Setup24", "", LanguageFile)        '发送选中屏数据
        Me.ZktextTool.Text = GetINI("MENU", "STATUS", "", LanguageFile)         '状态为准备完毕

        Me.GroupBox1.Font = FontNew
        Me.CheckBox1.Font = FontNew
        Me.GroupBox2.Font = FontNew
        Me.Label1.Font = FontNew
        Me.Label2.Font = FontNew
        Me.Label3.Font = FontNew
        Me.Label4.Font = FontNew
        Me.Label6.Font = FontNew
        Me.Label7.Font = FontNew
        Me.Button1.Font = FontNew
        Me.ZktextTool.Font = FontNew
    End Sub
    Private Sub FindCOM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Find_ini()
        Find_Comd = True
        ' The count is taken after the list has been filled, placed between two language strings.
        Me.Label5.Text = GetINI("Setup", "Setup16", "", LanguageFile) & Me.ListBox1.Items.Count & GetINI("Setup", "Setup25", "", LanguageFile)
        Me.Label5.Font = FontNew '统计:共有............按钮发送
        Me.Top = MainForm.Top + 80
        Me.Left = MainForm.Left + 150
        Me.StS1.Visible = False                     '隐藏状态条
        ' The status strip is hidden and the form shrunk by its height; Button1_Click adds the
        ' same height back when sending starts.
        Me.Height = Me.Height - Me.StS1.Height
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Dim i As Short
        If CheckBox1.Checked = True Then
            ' In a multi-select list each SelectedIndex assignment adds that item to the
            ' selection, so the loop ends with all items selected; -1 clears them all.
            For i = 0 To Me.ListBox1.Items.Count - 1
                ListBox1.SelectedIndex = i
            Next
        Else
            ListBox1.SelectedIndex = -1
        End If
    End Sub

    Private Sub ListBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.Click
        If Com_Text_XS = False Then
            If CheckBox1.Checked = True Then
                ' Unchecking fires CheckedChanged, which clears the selection, so the click leaves
                ' only item 0 selected.
                CheckBox1.Checked = False
                ListBox1.SelectedIndex = 0
            End If
        End If
    End Sub

    Private Sub ListBox1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.DoubleClick
        Dim A, B As Short
        If Com_Text_XS = True Then                  '编程修改窗口
            If Me.ListBox1.SelectedIndex <> -1 Then
                Find_Comd = False
                MainForm.ZktextTool.Text = GetINI("COMtext", "COM_Text7", "", LanguageFile) _
                 & "(" & GetINI("COMtext", "COM_Text8", "", LanguageFile) & FindCom_data(Me.ListBox1.Text()) & ")"
                Me.Close()
            End If
        End If
    End Sub

    Private Sub ListBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListBox1.KeyDown
        If e.Control = True Then
            If Com_Text_XS = False Then             '编程修改窗口
                ' While Ctrl is held, clicks toggle items one by one; KeyUp on any key restores
                ' MultiExtended.
                Me.ListBox1.SelectionMode = SelectionMode.MultiSimple        '一个可以选择多个项
            End If
        End If

    End Sub

    Private Sub ListBox1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListBox1.KeyUp
        Me.ListBox1.SelectionMode = SelectionMode.MultiExtended        '一个可以选择多个项
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        Dim Index_LED, Index_sss, index_X, index_Y As Short
        Dim s1, s2 As String
        Dim Strs As String = Me.ListBox1.Text
        ' Entry "AB1128S-COM3(V12)": first "-" at 8, "(" at 13, ")" at 17, giving type "AB1128S",
        ' port "COM3", length "128" (positions 4 to 6), colour letter "S" at 7, version "12".
        If Strs <> "" Then                                      '字符串分割
            index_X = InStr(Strs, "-")
            ' The port runs from after the first "-", so a Windows "COM3" and a "/dev/tty..." both read.
            index_Y = InStr(Strs, "-") + 1
            Index_sss = InStr(Strs, "(")
            Me.Te1.Text = Mid(Strs, 1, index_X - 1)             '取屏 类型
            Me.Te6.Text = Mid(Strs, index_Y, (Index_sss - index_Y))             '端口号
            s1 = Mid(Strs, 2, index_X - 2)                                          '屏尺寸
            ' Height is fixed at 16 rather than read from the entry.
            Me.Te2.Text = 16                                                        '高度
            Me.Te3.Text = Mid(s1, 3, index_X - 5)                                   '长度
            If Mid(Strs, index_X - 1, 1) = "S" Then                     '是否为单色屏
                Me.Te4.Text = GetINI("Setup", "Setup26", "", LanguageFile)        '是
            Else
                Me.Te4.Text = GetINI("Setup", "Setup27", "", LanguageFile)        '否
            End If
            Index_LED = InStr(Strs, "(")                        '取版本号
            Index_sss = InStr(Strs, ")")
            s2 = Mid(Strs, Index_LED + 1, Index_sss - Index_LED - 1)
            ' The first character after "(" is dropped, so "V12" shows as "12".
            Me.Te5.Text = Mid(s2, 2, s2.Length - 1)
        End If
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim Index_LED, Index_sss, index_X, index_Y As Short
        Dim s2, Strs As String
        Dim Item As Object
        Dim Reading_ld As Short
        If Com_Text_XS = True Then                  '编程修改窗口
            If Me.ListBox1.SelectedIndex <> -1 Then
                Find_Comd = False
                MainForm.ZktextTool.Text = GetINI("COMtext", "COM_Text7", "", LanguageFile) _
                 & "(" & GetINI("COMtext", "COM_Text8", "", LanguageFile) & FindCom_data(Me.ListBox1.Text()) & ")"
                Me.Close()
            End If
        ElseIf Me.ListBox1.SelectedIndex <> -1 Then
            Reading_ld = 0
            ' Selected entries fill SendData_End_Turn from index 0 in selection order.
            For Each Item In Me.ListBox1.SelectedItems
                SendData_End_Turn(Reading_ld) = Item.ToString
                Reading_ld += 1
            Next
            Me.Height = Me.Height + Me.StS1.Height
            '发送选宵的屏数据
            Me.StS1.Visible = True                          '显示状态
            ' The list, button and check box stay disabled for the rest of the dialog; FormClosed
            ' re-enables only CheckBox1.
            Me.ListBox1.Enabled = False
            Me.Button1.Enabled = False
            Me.CheckBox1.Enabled = False
            ' An empty string after the last copied entry terminates the queue.
            SendData_End_Turn(Reading_ld) = ""
            ' Only the first queued entry is sent here.
            If LED_Com_Str_Type = "jiaoshi" Then
                JiaoShiData_DF(SendData_End_Turn(0))    '发送小屏后查找后的回复
            Else
                SendData_DF(SendData_End_Turn(0))               '发送小屏后查找后的回复
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads the port, length and colour letter from one entry, stores them in Com_Nuber, LED_Y,
    ''' LED_X and LED_Gif_Action, then hands the port to MainForm.Data_Send.
    ''' </summary>
    Function SendData_DF(ByVal item As String) As Short
        Dim Index_LED, Index_Y As Short
        Dim s2, Strs As String
        Strs = item
        Index_Y = InStr(Strs, "-") + 1
        Index_LED = InStr(Strs, "(")
        s2 = Mid(Strs, Index_Y, Index_LED - Index_Y)
        Com_Nuber = s2
        Index_Y = InStr(Strs, "-")
        LED_Y = 16                        '高度
        ' Same slice as the length shown in the details panel: from position 4 up to two before
        ' the "-", e.g. "128".
        LED_X = Mid(Strs, 4, Index_Y - 5)       '长度
        ' With length 128 the text box becomes 152 wide.
        MainForm.TextBox1.Width = 24 + LED_X    '文字显示框滚动
        ' Only "D" before the "-" turns animation off; any other letter, including "S", turns it
        ' on.
        If Mid(Strs, Index_Y - 1, 1) = "D" Then            '是单色动态屏
            LED_Gif_Action = False
        Else
            LED_Gif_Action = True
        End If
        MainForm.Data_Send(s2)        '发送端口的数据 如 COM1
    End Function
    ''' <summary>
    ''' Takes the port exactly as SendData_DF does but skips size and colour, passing the port to
    ''' MainForm.Timers_Send.
    ''' </summary>
    Function JiaoShiData_DF(ByVal item As String) As Short
        Dim Index_LED, Index_Y As Short
        Dim s2, Strs As String
        Strs = item
        Index_Y = InStr(Strs, "-") + 1
        Index_LED = InStr(Strs, "(")
        s2 = Mid(Strs, Index_Y, Index_LED - Index_Y)
        Com_Nuber = s2
        MainForm.Timers_Send(s2)                  'USB 教示发送端口的数据 如 COM1
    End Function
End Class
