' Shows a grid of icon buttons that inserts an icon code into RTFForm's rich text box, with a
' two-frame animated preview. Each button's number plus 19 is the shared icon index. Clicking a
' button turns that index into a three-digit "&NNN&" tag, which goes into the text at position
' Plic. Hovering stores the index in Ima and starts Timer1, whose ticks alternate frames from
' MainForm's Ac_f and Ac_f1 image lists into Pic1. Moving over the form background, or choosing an
' index of 115 or more, stops the timer and clears the preview.
Partial Public Class IconForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Places the form relative to RTFForm and its toolbar and group box. For example, if
    ''' RTFForm.Left is 100 and Width is 400, Left becomes 100 - 200 + 324 = 224.
    ''' </summary>
    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Left = RTFForm.Left - Width / 2 + 324
        Top = RTFForm.Top - Height + RTFForm.ToolStrip3.Top + RTFForm.GroupBox2.Top + 150
    End Sub

    Private Sub P0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles P0.Click, P92.Click, P82.Click, P72.Click, P62.Click, P52.Click, P42.Click, P32.Click, _
        P100.Click, P101.Click, P102.Click, P103.Click, P104.Click, P105.Click, P106.Click, P107.Click, P108.Click, P109.Click, _
        P110.Click, P111.Click, P112.Click, P113.Click, P114.Click, P115.Click, P116.Click, P117.Click, P118.Click, P119.Click, _
        P1.Click, P11.Click, P21.Click, P31.Click, P41.Click, P51.Click, P61.Click, P71.Click, P81.Click, P91.Click, _
        P10.Click, P20.Click, P30.Click, P40.Click, P50.Click, P60.Click, P70.Click, P80.Click, P90.Click, _
        P9.Click, P19.Click, P29.Click, P39.Click, P49.Click, P59.Click, P69.Click, P79.Click, P89.Click, P99.Click, _
        P8.Click, P18.Click, P28.Click, P38.Click, P48.Click, P58.Click, P68.Click, P78.Click, P88.Click, P98.Click, _
        P7.Click, P17.Click, P27.Click, P37.Click, P47.Click, P57.Click, P67.Click, P77.Click, P87.Click, P97.Click, _
        P6.Click, P16.Click, P26.Click, P36.Click, P46.Click, P56.Click, P66.Click, P76.Click, P86.Click, P96.Click, _
        P5.Click, P15.Click, P25.Click, P35.Click, P45.Click, P55.Click, P65.Click, P75.Click, P85.Click, P95.Click, _
        P4.Click, P14.Click, P24.Click, P34.Click, P44.Click, P54.Click, P64.Click, P74.Click, P84.Click, P94.Click, _
        P3.Click, P13.Click, P23.Click, P33.Click, P43.Click, P53.Click, P63.Click, P73.Click, P83.Click, P93.Click, _
        P2.Click, P12.Click, P22.Click
        Dim Achar1 As String = "&0001&"
        Close()
        ' The button name holds the icon number, for example "P5", which becomes 5 after removing
        ' "P", so one handler serves every button.
        Achar1 = CType(sender, ToolStripButton).Name
        Dim iconNum As Int16 = CShort(Val(Replace(Achar1, "P", "")))
        ' Button numbers map to icon indices offset by 19, so P0 gives 19 and P100 gives 119.
        iconNum = iconNum + 19
        ' Pads the index to three digits inside ampersands, so P5 gives 24 and then "&024&".
        If iconNum < 10 Then
            Achar1 = "&00" & iconNum & "&"
        Else
            If iconNum < 100 Then Achar1 = "&0" & iconNum & "&" Else Achar1 = "&" & iconNum & "&"
        End If
        ' Reads back the three digits. Only indices below 115 are inserted, so buttons P96 and
        ' above add nothing.
        If Val(Mid(Achar1, 2, 3)) < 115 Then
            RTFForm.RichTextBox1.Focus()
            ' Moves the caret to the stored position Plic first, so the tag replaces no selection
            ' and lands where Plic points.
            RTFForm.RichTextBox1.SelectionStart = Plic
            RTFForm.RichTextBox1.SelectedText = Achar1
        End If
    End Sub

    Private Sub P0_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles P0.MouseMove, P92.MouseMove, P82.MouseMove, P72.MouseMove, P62.MouseMove, P52.MouseMove, P42.MouseMove, P32.MouseMove, _
        P100.MouseMove, P101.MouseMove, P102.MouseMove, P103.MouseMove, P104.MouseMove, P105.MouseMove, P106.MouseMove, P107.MouseMove, P108.MouseMove, P109.MouseMove, _
        P110.MouseMove, P111.MouseMove, P112.MouseMove, P113.MouseMove, P114.MouseMove, P115.MouseMove, P116.MouseMove, P117.MouseMove, P118.MouseMove, P119.MouseMove, _
        P1.MouseMove, P11.MouseMove, P21.MouseMove, P31.MouseMove, P41.MouseMove, P51.MouseMove, P61.MouseMove, P71.MouseMove, P81.MouseMove, P91.MouseMove, _
        P10.MouseMove, P20.MouseMove, P30.MouseMove, P40.MouseMove, P50.MouseMove, P60.MouseMove, P70.MouseMove, P80.MouseMove, P90.MouseMove, _
        P9.MouseMove, P19.MouseMove, P29.MouseMove, P39.MouseMove, P49.MouseMove, P59.MouseMove, P69.MouseMove, P79.MouseMove, P89.MouseMove, P99.MouseMove, _
        P8.MouseMove, P18.MouseMove, P28.MouseMove, P38.MouseMove, P48.MouseMove, P58.MouseMove, P68.MouseMove, P78.MouseMove, P88.MouseMove, P98.MouseMove, _
        P7.MouseMove, P17.MouseMove, P27.MouseMove, P37.MouseMove, P47.MouseMove, P57.MouseMove, P67.MouseMove, P77.MouseMove, P87.MouseMove, P97.MouseMove, _
        P6.MouseMove, P16.MouseMove, P26.MouseMove, P36.MouseMove, P46.MouseMove, P56.MouseMove, P66.MouseMove, P76.MouseMove, P86.MouseMove, P96.MouseMove, _
        P5.MouseMove, P15.MouseMove, P25.MouseMove, P35.MouseMove, P45.MouseMove, P55.MouseMove, P65.MouseMove, P75.MouseMove, P85.MouseMove, P95.MouseMove, _
        P4.MouseMove, P14.MouseMove, P24.MouseMove, P34.MouseMove, P44.MouseMove, P54.MouseMove, P64.MouseMove, P74.MouseMove, P84.MouseMove, P94.MouseMove, _
        P3.MouseMove, P13.MouseMove, P23.MouseMove, P33.MouseMove, P43.MouseMove, P53.MouseMove, P63.MouseMove, P73.MouseMove, P83.MouseMove, P93.MouseMove, _
        P2.MouseMove, P12.MouseMove, P22.MouseMove
        ' Uses the same name-plus-19 mapping as the click handler, so the preview matches the icon
        ' that a click would insert.
        Ima = CShort(Val(Replace(CType(sender, ToolStripButton).Name, "P", "")) + 19)
        Timer1.Enabled = True
        ' Indices of 115 or more have no preview, so the timer stops and Pic1 is emptied.
        If Ima > 114 Then Timer1.Enabled = False : Pic1.Image = Nothing : Pic1.Image = Nothing
    End Sub

    ''' <summary>
    ''' Each tick swaps Pic1 between the matching frames of Ac_f and Ac_f1, using Ima_P to remember
    ''' which frame is showing.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If Ima < 115 Then
            If Ima_P = False Then
                Pic1.Image = MainForm.Ac_f.Images(Ima) : Ima_P = True
            Else
                Pic1.Image = MainForm.Ac_f1.Images(Ima) : Ima_P = False
            End If
        Else
            Timer1.Enabled = False
        End If
    End Sub

    Private Sub IconForm_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        ' Moving the mouse off the buttons and onto the form ends the preview.
        Timer1.Enabled = False : Pic1.Image = Nothing
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Clears the checked state of the toolbar button that opened the picker before closing.
        RTFForm.PicButton1.Checked = False
        Close()
    End Sub
End Class
