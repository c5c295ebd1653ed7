' Edits the text for one LED display slot in a rich-text box and previews it on a background
' thread as an LED-sized bitmap. Edits, clicks and mouse selections copy the relevant RTF into
' Rtfstr and call ThreadFunction, which stops any running render and starts DoScanThread.
' DoScanThread replays that RTF through MainForm.PilText one character at a time, drawing each
' glyph or &NNN& icon token into an LED_X by 11 bitmap, then shows it scaled to 88 by 22 in
' PictureBox2. YL_ini_Ture is raised when a render ends so that TextChanged can start the next
' one. Button1 encodes the formatting flags, font and RTF into DataRTF_Data and saves them for
' slot LED_No. The close paths abort the render thread before cleaning up.
Imports System.Threading

Public Class RTFForm

    Private Declare Function GetSystemMenu Lib "User32" (ByVal hWnd As Integer, ByVal bRevert As Integer) As Integer
    Private Declare Function RemoveMenu Lib "User32" (ByVal hMenu As Integer, ByVal nPosition As Integer, ByVal wFlags As Integer) As Integer
    Private Declare Function GetMenuItemCount Lib "User32" (ByVal hMenu As Integer) As Integer
    Const MF_BYPOSITION = &H400
    Const MF_DISABLED = &H2
    ''' <summary>
    ''' Holds the one render thread; ThreadFunction replaces it, and the close and OK handlers abort
    ''' it.
    ''' </summary>
    Dim mythread As Thread '定义线程
    ''' <summary>
    ''' RTF fragment for DoScanThread to render; the UI handlers set it just before calling
    ''' ThreadFunction.
    ''' </summary>
    Dim Rtfstr As String
    ''' <summary>
    ''' Set True at the end of every DoScanThread run, whether it finished or jumped out on an
    ''' error. TextChanged starts a new render only while it is True and clears it first, so typing
    ''' never stacks renders.
    ''' </summary>
    Dim YL_ini_Ture As Boolean = False
    ''' <summary>
    ''' Vertical offset in pixels from Y_ID; DoScanThread starts each text row at LED_Ypian + 1.
    ''' </summary>
    Dim LED_Ypian As Integer = 0
    ''' <summary>
    ''' Alignment code set by the three alignment buttons: 0 left, 1 centre, 2 right.
    ''' </summary>
    Dim LED_DQ As Integer = 0

    ''' <summary>
    ''' Vertical (rotated) mode, mirrored from ChBox1; it makes DoScanThread rotate digits, "V" and
    ''' negative-Asc characters by 270 degrees.
    ''' </summary>
    Dim LED_ShuLi_Ture As Boolean = False

    '//开辟线程
    Private Sub ThreadFunction()
        ' Abort then Join waits until the previous render has really stopped, so two renders never
        ' write PilText and PictureBox2 at once.
        If mythread IsNot Nothing AndAlso mythread.IsAlive Then
            mythread.Abort()
            mythread.Join()
        End If
        mythread = New Thread(AddressOf DoScanThread)
        '参数用(AddressOf 函数名)来代替
        mythread.Start()
    End Sub


    ''' <summary>
    ''' Scans left to right and clears the bitmap whenever the next glyph would pass LED_X, starting
    ''' again at x 0. The final image therefore holds only the last screenful of the fragment, which
    ''' is what the click and selection previews rely on.
    ''' </summary>
    Sub DoScanThread()
        Dim i As Point
        On Error GoTo err

        Dim ss As Short
        Dim is_y_32 As Boolean = False


        Dim flag As Boolean = False
        Dim bp As Bitmap    '定义图片实体
        Dim bpp As Bitmap
        ' The canvas is LED_X pixels wide and 11 rows high. bpp is an 18 by 18 scratch square for
        ' glyphs that get rotated.
        bp = New Bitmap(LED_X, 11)    '开辟图片实体
        Dim g As Graphics = Graphics.FromImage(bp)  '键图形与图片绑定
        bpp = New Bitmap(18, 18)    '开辟图片实体
        Dim g1 As Graphics = Graphics.FromImage(bpp)


        D_Ppp = True

        ' PilText is used only as a reader: loading the RTF there lets each character's font and
        ' colour be read through a one-character selection.
        MainForm.PilText.Rtf = Rtfstr
        g.Clear(Color.Black)
        i.X = 0
        ' i is the pen position; Y is the text row below the user offset, and X advances by each
        ' glyph's width.
        i.Y = LED_Ypian + 1

        Dim io As String
        Dim sss As Size
        Dim sse As Size

        Dim ff As Boolean
        Dim StrRead As Short
        StrRead = MainForm.PilText.TextLength

        For ss = 0 To MainForm.PilText.TextLength - 1
            MainForm.PilText.SelectionStart = ss
            MainForm.PilText.SelectionLength = 1
            ' Mono reads RTF colours back unnamed; the known colour makes the comparisons below hold.
            MainForm.PilText.SelectionColor = ColorTranslator.FromOle(ColorTranslator.ToOle(MainForm.PilText.SelectionColor))
            ' Carriage returns and line feeds are skipped, so line breaks do not move the pen.
            If (Asc(MainForm.PilText.SelectedText) <> 13) And (Asc(MainForm.PilText.SelectedText) <> 10) Then
                Dim ff3 As TextFormatFlags = TextFormatFlags.VerticalCenter Or TextFormatFlags.HorizontalCenter Or TextFormatFlags.WordBreak
                ' Draws at the character's own font, 3 pixels larger, in pixel units, so the size
                ' does not depend on screen DPI.
                Dim lfont As New Font(MainForm.PilText.SelectionFont.Name, MainForm.PilText.SelectionFont.Size + 3, MainForm.PilText.SelectionFont.Style, GraphicsUnit.Pixel)
                Dim p1 As New Point(i.X, i.Y)

                Dim strr As String
                strr = MainForm.PilText.SelectedText
                ff = False
                ' ff marks characters that vertical mode rotates: a negative Asc value, a digit 0
                ' to 9, or an upper-case "V".
                If Asc(strr) < 0 Then
                    ff = True
                Else
                    If Asc(strr) >= 48 And Asc(strr) <= 57 Then
                        ff = True
                    Else
                        If MainForm.PilText.SelectedText = "V" Then
                            ff = True
                        Else
                            ff = False
                        End If
                    End If
                End If

                If MainForm.PilText.SelectedText <> "&" Then

                    is_y_32 = False

                    sss = TextRenderer.MeasureText(g, "D", lfont)

                    ' The width of "D" followed by the character, minus the width of "D" alone,
                    ' gives the character's advance without TextRenderer's padding. For example,
                    ' 20 and 27 pixels give an advance of 7.
                    sse = TextRenderer.MeasureText(g, "D" & MainForm.PilText.SelectedText, lfont)

                    ' Only red, lime, yellow and white glyphs are drawn directly with
                    ' TextRenderer. All other colours go through TxeBit1 bitmaps in the Else
                    ' branch.
                    If MainForm.PilText.SelectionColor = Color.Red Or MainForm.PilText.SelectionColor = Color.Lime Or MainForm.PilText.SelectionColor = Color.Yellow Or MainForm.PilText.SelectionColor = Color.White Then
                        If MainForm.PilText.SelectionColor = Color.White Then
                            MainForm.PilText.SelectionColor = Color.Yellow
                        End If
                        ' Letters with descenders are drawn two rows higher, at -1 when LED_Ypian
                        ' is 0, so their tails stay inside the 11 rows.
                        If MainForm.PilText.SelectedText = "y" Or MainForm.PilText.SelectedText = "j" Or MainForm.PilText.SelectedText = "g" Or MainForm.PilText.SelectedText = "p" Or MainForm.PilText.SelectedText = "q" Then
                            p1.Y = i.Y - 2
                        End If
                        io = MainForm.PilText.SelectedText

                        '防止在换行时,刚好这一行是一个奇数的英文
                        If p1.X + (sse.Width - sss.Width) > LED_X Then
                            i.X = 0
                            p1.X = 0
                            g.Clear(Color.Black)
                        End If
                        ' "j" is moved one pixel right, both for this draw and for the pen.
                        If MainForm.PilText.SelectedText = "j" Then
                            p1.X = p1.X + 1
                            i.X = i.X + 1
                        End If
                        ' Both branches shift the draw point 2 pixels left, offsetting the left
                        ' padding TextRenderer adds; the pen position i.X is not changed.
                        flag = False
                        If i.X = 0 Then
                            p1.X = p1.X - 2
                        Else
                            p1.X = p1.X - 2
                        End If

                        ' Wide letters v, w, x, y and A get one extra pixel of advance.
                        If io = "v" Or io = "V" Or io = "w" Or io = "W" Or io = "x" Or io = "X" Or io = "y" Or io = "Y" Or io = "A" Then
                            i.X = i.X + 1
                        End If


                        If LED_ShuLi_Ture = True And ff = True Then

                            ' The scratch square is cleared and redrawn for each rotated glyph.
                            ' Because it is square, rotating it in place keeps it 18 by 18.
                            g1.Clear(Color.Black)
                            ' 上次是因为画笔颜色一样的

                            TextRenderer.DrawText(g1, MainForm.PilText.SelectedText, lfont, New Point(0, 0), MainForm.PilText.SelectionColor)
                            bpp.RotateFlip(RotateFlipType.Rotate270FlipNone)
                            ' And binds tighter than Or, so this reads "digit, or V". Those glyphs
                            ' sit 3 rows higher and take 8 extra pixels of advance.
                            If Asc(strr) >= 48 And Asc(strr) <= 57 Or MainForm.PilText.SelectedText = "V" Then
                                g.DrawImage(bpp, i.X, i.Y - 3)
                                i.X = i.X + 8
                            Else
                                g.DrawImage(bpp, i.X, i.Y - 1)
                            End If

                        Else
                            TextRenderer.DrawText(g, MainForm.PilText.SelectedText, lfont, p1, MainForm.PilText.SelectionColor)
                        End If


                    Else
                        Dim bpw As Bitmap
                        If MainForm.PilText.SelectedText = "v" Or MainForm.PilText.SelectedText = "V" Or MainForm.PilText.SelectedText = "w" Or MainForm.PilText.SelectedText = "W" Or MainForm.PilText.SelectedText = "x" Or MainForm.PilText.SelectedText = "X" Or MainForm.PilText.SelectedText = "y" Or MainForm.PilText.SelectedText = "Y" Or MainForm.PilText.SelectedText = "A" Then
                            ' TxeBit1 gets the measured advance as the bitmap width, plus one
                            ' pixel for the wide letters.
                            bpw = TxeBit1(sse.Width - sss.Width + 1, lfont, MainForm.PilText.SelectedText, MainForm.PilText.SelectionColor)
                        Else
                            bpw = TxeBit1(sse.Width - sss.Width, lfont, MainForm.PilText.SelectedText, MainForm.PilText.SelectionColor)
                        End If

                        Dim io1 As String
                        io1 = MainForm.PilText.SelectedText
                        If i.X <> 0 Then
                            If flag = False Then
                                ' Wrap check for a glyph that does not start at the left edge; the
                                ' bitmap is cleared when the glyph would pass LED_X.
                                If i.X + (sse.Width - sss.Width) > LED_X Then
                                    i.X = 0
                                    g.Clear(Color.Black)
                                End If
                            End If
                            If i.X + (sse.Width - sss.Width) > LED_X Then
                                i.X = 0
                                '新增换行时做判断
                                g.Clear(Color.Black)
                            End If
                            If MainForm.PilText.SelectedText = "j" Then
                                i.X = i.X + 1
                            End If
                            ' Rotated bitmap glyphs are drawn 5 rows lower than plain ones. Digits
                            ' and "V" again take 8 extra pixels.
                            If LED_ShuLi_Ture = True And ff = True Then
                                bpw.RotateFlip(RotateFlipType.Rotate270FlipNone)
                                If Asc(strr) >= 48 And Asc(strr) <= 57 Or MainForm.PilText.SelectedText = "V" Then
                                    g.DrawImage(bpw, i.X, i.Y + 5)
                                    i.X = i.X + 8
                                Else
                                    g.DrawImage(bpw, i.X, i.Y)
                                End If
                            Else
                                g.DrawImage(bpw, i.X, i.Y)
                            End If

                        Else
                            '修复在上一屏最后显示的是一个W之类的字母，而当下一个字符刚好又是一个W之类的字母的时候，前一个最后的字母会被去掉的bug
                            i.X = 0
                            ' Here the pen is already at x 0, so this clears only when a single
                            ' glyph is wider than the whole display.
                            If i.X + (sse.Width - sss.Width) > LED_X Then
                                i.X = 0
                                g.Clear(Color.Black)
                            End If
                            If LED_ShuLi_Ture = True And ff = True Then

                                bpw.RotateFlip(RotateFlipType.Rotate270FlipNone)
                                If Asc(strr) >= 48 And Asc(strr) <= 57 Or MainForm.PilText.SelectedText = "V" Then
                                    g.DrawImage(bpw, i.X, i.Y + 5)
                                    i.X = i.X + 8
                                Else
                                    g.DrawImage(bpw, i.X, i.Y)
                                End If
                            Else
                                g.DrawImage(bpw, i.X, i.Y)
                            End If

                        End If
                        If io1 = "v" Or io1 = "V" Or io1 = "w" Or io1 = "W" Or io1 = "x" Or io1 = "X" Or io1 = "y" Or io1 = "Y" Or io1 = "A" Then
                            i.X = i.X + 1
                        End If

                        ' flag records that the last glyph came from the bitmap path; the
                        ' direct-draw path resets it.
                        flag = True

                    End If
                    ' The advance is added after both paths; any +1 or +8 adjustments made above
                    ' are already in i.X.
                    i.X = i.X + (sse.Width - sss.Width)

                Else

                    Dim Sw As Integer
                    ' Mid is 1-based and ss is 0-based, so ss + 2 is the character after "&". For
                    ' a valid token "&007&", Mid gives "007&" and the closing "&" is at position
                    ' 4; anything else falls back to drawing "&" as text.
                    Sw = InStr(Mid(MainForm.PilText.Text, ss + 2, 4), "&")
                    If Sw <> 4 Then
                        GoTo err123
                    End If

                    ' Val of the three digits picks the icon, for example "012" gives 12.
                    Sw = Val(Mid(MainForm.PilText.Text, ss + 2, 3))

                    Dim bp1 As Bitmap
                    Dim bp2 As Bitmap

                    ' Red icons come from the Ac_f image list; other colours are built by Picflash
                    ' in the selected colour.
                    If MainForm.PilText.SelectionColor <> Color.Red Then
                        bp1 = Picflash(MainForm.PilText.SelectionColor, Sw, False)
                        bp2 = Picflash(MainForm.PilText.SelectionColor, Sw, True)
                    Else
                        bp1 = MainForm.Ac_f.Images(Sw)
                        bp2 = MainForm.Ac_f1.Images(Sw)
                    End If

                    ' Icons are 16 pixels wide and drawn from row 0, ignoring LED_Ypian. After
                    ' another icon (is_y_32) one is placed flush; after text it gets a 1-pixel
                    ' gap.
                    If i.X <> 0 Then
                        If i.X + 16 > LED_X Then
                            i.X = 0
                            p1.X = 0
                            g.Clear(Color.Black)
                        End If
                        If i.X = 0 Or is_y_32 = True Then
                            If LED_ShuLi_Ture = True Then
                                bp1.RotateFlip(RotateFlipType.Rotate270FlipNone)
                            End If
                            g.DrawImage(bp1, i.X, 0)
                        Else
                            If LED_ShuLi_Ture = True Then
                                bp1.RotateFlip(RotateFlipType.Rotate270FlipNone)
                            End If
                            g.DrawImage(bp1, i.X + 1, 0)
                            i.X = i.X + 1
                        End If

                    Else
                        ' At the left edge the wrap test reuses the advance measured for the
                        ' previous character.
                        If i.X + (sse.Width - sss.Width) > LED_X Then
                            i.X = 0
                            p1.X = 0
                            g.Clear(Color.Black)
                        End If

                        If LED_ShuLi_Ture = True Then
                            bp1.RotateFlip(RotateFlipType.Rotate270FlipNone)
                        End If
                        g.DrawImage(bp1, 0, 0)

                    End If
                    i.X = i.X + 16
                    ' Skips "NNN&"; with the loop's own step the scan resumes after the closing
                    ' "&". For "&007&A" with "&" at 0, ss becomes 4 and the next index is 5, the
                    ' "A".
                    ss = ss + 4
                    is_y_32 = True

                    GoTo out123
err123:
                    '显示的时候, 空格前面的英文, 一定要加& 空格后面的 也要加多一个空格
                    Dim sbbb1 As New SolidBrush(MainForm.PilText.SelectionColor)
                    '2010-10-20 新增麻将字的时候, 需要考虑是不是需要做断行处理
                    is_y_32 = False
                    ' A literal "&" takes the advance of one "D" plus one pixel, with the same
                    ' wrap rule as other glyphs.
                    sse = TextRenderer.MeasureText(g, "DD", lfont)
                    sss = TextRenderer.MeasureText(g, "D", lfont)
                    If i.X + (sse.Width - sss.Width) > LED_X Then
                        i.X = 0
                        p1.X = 0
                        g.Clear(Color.Black)
                    End If

                    g.DrawString(MainForm.PilText.SelectedText, lfont, sbbb1, i.X + 1, i.Y)
                    sbbb1.Dispose()
                    i.X = i.X + (sse.Width - sss.Width + 1)

out123:
                End If
                lfont.Dispose()
            End If


        Next ss
        Dim bp_y As Bitmap
        ' Scales the LED_X by 11 canvas to 88 by 22 for the on-screen preview.
        bp_y = New Bitmap(bp, 88, 22)
        Me.PictureBox2.Image = bp_y
        g.Dispose()
        g1.Dispose()
        bp.Dispose()
        bpp.Dispose()
        ReduceMemory()

' Reached after a normal finish and through On Error, so the completion flag is raised in both
' cases.
err:    '写断点位置
        YL_ini_Ture = True
    End Sub

    Private Sub Color1_DrawItem(ByVal sender As System.Object, ByVal die As System.Windows.Forms.DrawItemEventArgs) Handles Color1.DrawItem
        ' Owner-draw for the colour combo. Each item is painted with its Colorim swatch once
        ' LED_Data_ini is set.
        If LED_Data_ini = True Then
            Dim box As ComboBox = CType(sender, ComboBox)
            ' 绘制的目标环境
            Dim g As Graphics = die.Graphics
            ' 若是唯一, 则忽略
            If die.Index = -1 Then Return
            ' 若使用者欲绘制的目标控件不是我们的 ImageComboBox, 则忽略
            If sender Is Nothing Then Return
            ' 绘制项目的背景
            die.DrawBackground()
            ' 绘制 focus 矩形
            die.DrawFocusRectangle()
            ' The swatch is inset 2 pixels, made 26 pixels narrower than the combo, and 3 pixels
            ' shorter than the item.
            Dim rect As Rectangle = die.Bounds
            rect.Offset(2, 2)
            rect.Width = Color1.Width - 26
            rect.Height = rect.Height - 3   '图片的大小
            g.DrawImage(Colorim(die.Index), rect)
        End If
    End Sub

    ''' <summary>
    ''' Loads every caption and tooltip from the language INI file and applies FontNew to them. The
    ''' OK and Cancel captions are fixed, with Spanish chosen when the language file path contains
    ''' "Espanol".
    ''' </summary>
    Public Function Form2_ini() As Short

        'get ini Language   label,button 
        GB1.Text = GetINI("MENU", "PREVIEW", "", LanguageFile)
        NewTool1.ToolTipText = GetINI("TRForm", "TRLABEL0", "", LanguageFile)
        Bfont1.ToolTipText = GetINI("TRForm", "TRLABEL1", "", LanguageFile)
        Ifont1.ToolTipText = GetINI("TRForm", "TRLABEL2", "", LanguageFile)
        Ufont1.ToolTipText = GetINI("TRForm", "TRLABEL3", "", LanguageFile)
        LeftText1.ToolTipText = GetINI("TRForm", "TRLABEL4", "", LanguageFile)
        ComeText1.ToolTipText = GetINI("TRForm", "TRLABEL5", "", LanguageFile)
        RiText1.ToolTipText = GetINI("TRForm", "TRLABEL6", "", LanguageFile)
        HieText.Text = GetINI("TRForm", "TRLABEL7", "", LanguageFile) + ":"
        YButton2.Text = GetINI("TRForm", "TRLABEL8", "", LanguageFile) + ":"
        ChBox1.Text = GetINI("B&T", "B&TTRLABEL23", "", LanguageFile)
        PicButton1.ToolTipText = GetINI("TRForm", "TRLABEL10", "", LanguageFile)

        ' Caption of the form "<label>:<character count><suffix>", refreshed again in TextChanged.
        Label1.Text = GetINI("TRForm", "TRLABEL11", "", LanguageFile) + ":" + CStr(Len(RichTextBox1.Text)) + GetINI("TRForm", "TRLABEL12", "", LanguageFile)

        '字体设置  
        GB1.Font = FontNew
        NewTool1.Font = FontNew
        Bfont1.Font = FontNew
        Ifont1.Font = FontNew
        Ufont1.Font = FontNew
        LeftText1.Font = FontNew
        ComeText1.Font = FontNew
        RiText1.Font = FontNew
        HieText.Font = FontNew
        YButton2.Font = FontNew
        ChBox1.Font = FontNew
        PicButton1.Font = FontNew

        Label1.Font = FontNew
        If InStr(LanguageFile, "Espanol") Then
            Button1.Text = "Okay"
            Button2.Text = "Cancelar"
        Else
            Button1.Text = "Ok"
            Button2.Text = "Cancel"
        End If


    End Function

    ''' <summary>
    ''' ss is the slot number within the page, from 1 to 10. For example, LED_No 3 on page 2 gives
    ''' 23 Mod 10 = 3, and slot 10 on page 0 gives 0, which is mapped to 10.
    ''' </summary>
    Private Sub RTFForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Text_Judge = False
        Dim ss As Short
        ss = ((LED_No + LED_Page * 10) Mod 10)
        If ss = 0 Then
            ss = 10
        End If

        MainForm.Enabled = True
        ' If no render thread exists, the error jumps to err and the cleanup below still runs.
        On Error GoTo err
        mythread.Abort()
err:
        Call Cler_bave(ss)
        RichTextBox1.Text = Nothing
        PictureBox2.Image = Nothing
        GC.Collect()
        ReduceMemory()
        MainForm.PictureBox1.Focus()
        TextBox1.Text = ""

    End Sub

    Private Sub Form2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Places the editor 130 pixels below the main window's top and centres it horizontally
        ' over that window.
        Me.Top = MainForm.Top + 130
        Me.Left = MainForm.Left + (MainForm.Width - Me.Width) / 2

        Call Form2_ini()

        ToolS3.Text = 16

    End Sub

    ''' <summary>
    ''' Remembers the caret in Plic, then toggles the icon picker window and the button's checked
    ''' state together.
    ''' </summary>
    Private Sub PicButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Plic = RichTextBox1.SelectionStart
        If PicButton1.Checked = False Then
            PicButton1.Checked = True
            IconForm.Show()
        Else
            IconForm.Close()
            PicButton1.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Returning to this form closes the icon picker and unchecks its button.
    ''' </summary>
    Private Sub Form2_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If LED_Data_ini = True Then
            IconForm.Close()
            PicButton1.Checked = False
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim ss As Short
        ss = ((LED_No + LED_Page * 10) Mod 10)
        If ss = 0 Then
            ss = 10
        End If

        Text_Judge = False
        On Error GoTo err

        ' Stops any render in progress; with no thread, the error jumps straight to closing.
        mythread.Abort()
err:

        Me.Close()
    End Sub

    ''' <summary>
    ''' Saves or clears the slot. Non-blank text is encoded and written out; blank text resets the
    ''' slot to its default picture, action, speed, time and frame values.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim R_T As String

        R_T = Trim(RichTextBox1.Text)

        Text_Judge = False
        On Error GoTo err
        mythread.Abort()
err:
        On Error GoTo 0

        Dim Data_Count As Integer
        If DataRTF_Data <> "" Then
            ' Keeps characters 2 to 9 of the existing header and forces the first to "1", so
            ' "000020301" becomes "100020301". Anything after the ninth character is dropped, so
            ' RTF_Save appends a fresh record. Data_Count is therefore 1 for an existing header
            ' and 0 for a new one.
            DataRTF_Data = Mid(DataRTF_Data, 2, 8)
            DataRTF_Data = "1" + DataRTF_Data
            Data_Count = Val(Mid(DataRTF_Data, 1, 1))
        Else
            ' Default 9-character header for a slot with no prior data.
            DataRTF_Data = "100020301"
            Data_Count = 0
        End If

        If R_T <> "" Then

            ' Given the values above, this runs only for a slot that had no previous header.
            If Data_Count = 0 Or Data_Count = 4 Or Data_Count = 6 Or Data_Count = 7 Or Data_Count = 5 Or Data_Count = 8 Then
                MainForm.Gif_Boolean(LED_No, False)
                Call True_Win(LED_No, 0, 0, 2, 3, 0, 1)
            End If

            MainForm.TR_Picture(LED_No, "RTF")

            ' LED_JMini gets the absolute index, counting 10 slots per page.
            Call LED_JMini(LED_No + LED_Page * 10)

            If ChBox1.Checked = True Then
                LED_DaoLi = True

            Else
                LED_DaoLi = False

            End If

            Call RTF_Save(LED_No)
            Call Pic_Text(LED_No, RichTextBox1.Rtf, Y_ID.Text)
            ' Persists MainForm.RTF1's text to DataFile after the slot record has been updated.
            IO.File.WriteAllText(DataFile, MainForm.RTF1.Text)

        Else
            ' Data_Count is always 0 or 1 here, so blank text always resets the slot.
            If Data_Count = 1 Or Data_Count = 0 Then
                MainForm.TR_Picture(LED_No, "")
                MainForm.TA_Picture(LED_No, "1Acton")
                MainForm.TS_Picture(LED_No, "3")
                MainForm.TT_Picture(LED_No, "3s")
                MainForm.TF_Picture(LED_No, "1Frame")
                Data_RTF_Del(LED_No)
                Call Pic_ID(LED_No, Nothing)
                Call Flase_Win(LED_No)

            End If
        End If


        Me.Close()

    End Sub
    ''' <summary>
    ''' Appends to the 9-character header, in order: seven 0/1 flags (bold, italic, underline, left,
    ''' centre, right, vertical), a reserved "00", the Y offset, the font size index, the colour
    ''' index, then the font name and the RTF, each wrapped in its own tag pair.
    ''' </summary>
    Private Sub RTF_Save(ByVal ID As Short)
        Dim ttt As String
        ttt = ""
        If Bfont1.Checked = True Then
            ttt = ttt + "1"     '字体

        Else
            ttt = ttt + "0"

        End If

        If Ifont1.Checked = True Then
            ttt = ttt + "1"     '字体
        Else
            ttt = ttt + "0"     '字体
        End If

        If Ufont1.Checked = True Then
            ttt = ttt + "1"     '字体
        Else
            ttt = ttt + "0"     '字体
        End If

        '对齐
        If LeftText1.Checked = True Then
            ttt = ttt + "1"     '左对齐
        Else
            ttt = ttt + "0"     '左对齐
        End If

        If ComeText1.Checked = True Then
            ttt = ttt + "1"     '居中
        Else
            ttt = ttt + "0"     '居中
        End If

        If RiText1.Checked = True Then
            ttt = ttt + "1"     '右对齐
        Else
            ttt = ttt + "0"     '右对齐
        End If

        If ChBox1.Checked = True Then
            ttt = ttt + "1"     '竖立
        Else
            ttt = ttt + "0"     '竖立
        End If

        ttt = ttt + "00"        '2个位保留做以后其他扩张
        '11,12行高 0 0

        '13,14 Y
        If Y_ID.Value + 8 < 10 Then
            ttt = ttt + "0" + CStr(Y_ID.Value + 8)
        Else
            ttt = ttt + CStr(Y_ID.Value + 8)
        End If

        If FontSize1.SelectedIndex < 10 Then
            ttt = ttt + "0" + CStr(FontSize1.SelectedIndex)     '15,16 字体大小
        Else
            ttt = ttt + CStr(FontSize1.SelectedIndex)     '15,16 字体大小
        End If

        ' One digit, since Color1 offers indices 0 to 8.
        ttt = ttt + CStr(Color1.SelectedIndex)
        '18彩色
        ttt = ttt + "[RFONT]" + Font1.Text + "[RFONT]"      '字体
        ' Mono writes a \par after the last line and reads it back as one more line; it is dropped.
        ttt = ttt + "[RTF]" + Replace(RichTextBox1.Rtf, "\par" & vbLf & "}", "}") + "[RTF]"
        DataRTF_Data = DataRTF_Data + ttt

        Data_RTF_Save(ID)
    End Sub
    Private Sub RichTextBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RichTextBox1.MouseUp
        '这段非常重要 时用来判断当鼠标拉选的时候给新一屏显示区域的

        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Only a left-button drag with a non-empty selection previews the selected RTF.
            If Len(RichTextBox1.SelectedText) <> 0 Then
                Rtfstr = RichTextBox1.SelectedRtf
                ThreadFunction()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Previews the text from the start up to the caret. RichTextBox2 is a copy used to select that
    ''' range without disturbing the user's selection.
    ''' </summary>
    Private Sub RichTextBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichTextBox1.Click

        RichTextBox2.Rtf = RichTextBox1.Rtf
        RichTextBox2.SelectionStart = 0

        Dim prer As Short
        prer = RichTextBox1.SelectionStart

        RichTextBox2.SelectionLength = RichTextBox1.SelectionStart

        Rtfstr = RichTextBox2.SelectedRtf
        ThreadFunction()

    End Sub

    ''' <summary>
    ''' For Korean language files the preview is not refreshed here; only the character count label
    ''' is updated.
    ''' </summary>
    Private Sub RichTextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RichTextBox1.TextChanged

        '这句话非常重要 这里有一个问题 就是在危地马拉语言里。
        ' 我们是不能加上 下面的判断语句的。
        ' 但是在韩国的语言里面。
        If InStr(LanguageFile, "Korean") <> 0 Or InStr(LanguageFile, "korean") <> 0 Then

        Else
            If LED_Data_ini = True Then

                ' With the caret at 0 and text present, the whole text is used, so select-all
                ' edits still refresh the preview.
                If RichTextBox1.SelectionStart = 0 And RichTextBox1.Text.Length <> 0 Then   '防止按组合键Ctrl+a时 数据不刷新的bug
                    RichTextBox2.Rtf = RichTextBox1.Rtf
                    RichTextBox2.SelectAll()
                    Rtfstr = RichTextBox2.SelectedRtf
                Else
                    RichTextBox2.Rtf = RichTextBox1.Rtf
                    RichTextBox2.SelectionStart = 0
                    ' Selects from the start to the end of the current selection, so the preview
                    ' shows the screen holding the caret.
                    RichTextBox2.SelectionLength = RichTextBox1.SelectionStart + Len(RichTextBox1.SelectedText)
                    Rtfstr = RichTextBox2.SelectedRtf
                End If

                ' A new render starts only after the text has been loaded (Text_Judge) and the
                ' previous render has finished.
                If Text_Judge = True Then
                    '这个就是放在 载入完原先的文本时再开一个线程, 以免阻塞
                    If YL_ini_Ture = True Then
                        YL_ini_Ture = False
                        ThreadFunction()

                    End If

                End If

            End If
        End If

        Label1.Text = GetINI("TRForm", "TRLABEL11", "", LanguageFile) + ":" + CStr(Len(RichTextBox1.Text)) + GetINI("TRForm", "TRLABEL12", "", LanguageFile)

    End Sub

    Private Sub Color1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Color1.SelectedIndexChanged
        ' These indices must match the swatches drawn by Color1_DrawItem. Only yellow, red and
        ' lime take DoScanThread's direct-draw path; the others are rendered through TxeBit1.
        Select Case Color1.SelectedIndex
            Case 0
                RichTextBox1.SelectionColor = Color.Yellow
            Case 1
                RichTextBox1.SelectionColor = Color.Red
            Case 2
                RichTextBox1.SelectionColor = Color.Lime
            Case 3
                RichTextBox1.SelectionColor = Color.OliveDrab
            Case 4
                RichTextBox1.SelectionColor = Color.Fuchsia
            Case 5
                RichTextBox1.SelectionColor = Color.BlueViolet
            Case 6
                RichTextBox1.SelectionColor = Color.Aqua
            Case 7
                RichTextBox1.SelectionColor = Color.LightSalmon
            Case 8
                RichTextBox1.SelectionColor = Color.Blue

        End Select

    End Sub

    ''' <summary>
    ''' Keeps the size of the first selected character, read from the RichTextBox2 copy, or uses 13
    ''' when nothing is selected. An invalid font name lands in err and falls back to Arial.
    ''' </summary>
    Private Sub Font1__SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Font1.SelectedIndexChanged

        On Error GoTo err

        Dim fss As Font
        Dim s_ize As Short = 0

        If Len(RichTextBox1.SelectedText) <> 0 Then
            RichTextBox2.SelectionStart = RichTextBox1.SelectionStart
            RichTextBox2.SelectionLength = 1
            s_ize = RichTextBox2.SelectionFont.Size
        Else
            s_ize = 13
        End If

        fss = New Font(Font1.Text, s_ize)
        RichTextBox1.SelectionFont = fss
        Exit Sub
err:
        ' FontSize1.Text is converted implicitly to the size.
        RichTextBox1.SelectionFont = New Font("Arial", FontSize1.Text)
        Font1.Text = "Arial"

    End Sub

    ''' <summary>
    ''' Keeps the font name of the first selected character, or uses Arial when nothing is selected.
    ''' </summary>
    Private Sub FontSize1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FontSize1.SelectedIndexChanged

        Dim fss As Font
        Dim fstr As String

        If Len(RichTextBox1.SelectedText) <> 0 Then
            RichTextBox2.SelectionStart = RichTextBox1.SelectionStart
            RichTextBox2.SelectionLength = 1
            fstr = RichTextBox2.SelectionFont.Name
        Else
            fstr = "Arial"
        End If

        fss = New Font(fstr, FontSize1.Text)
        RichTextBox1.SelectionFont = fss

    End Sub

    Private Sub Y_ID_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Y_ID.ValueChanged
        ' Updates the base row and re-renders once the text has been loaded.
        LED_Ypian = Y_ID.Value
        If Text_Judge = True Then
            ThreadFunction()
        End If

    End Sub

    ''' <summary>
    ''' Bold, italic and underline are exclusive. Each replaces the whole style of the selection,
    ''' based on its first character's font, and clicking again returns it to Regular.
    ''' </summary>
    Private Sub Bfont1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bfont1.Click
        Dim fss As New Font(Font1.Text, FontSize1.Text)
        If Len(RichTextBox1.SelectedText) <> 0 Then
            RichTextBox2.SelectionStart = RichTextBox1.SelectionStart
            RichTextBox2.SelectionLength = 1
            fss = RichTextBox2.SelectionFont
        End If
        If Bfont1.Checked = False Then
            Bfont1.Checked = True
            Ifont1.Checked = False
            Ufont1.Checked = False
            RichTextBox1.SelectionFont = New Font(fss, FontStyle.Bold)
        Else
            Bfont1.Checked = False
            RichTextBox1.SelectionFont = New Font(fss, FontStyle.Regular)
        End If
    End Sub

    Private Sub Ifont1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ifont1.Click
        Dim fss As New Font(Font1.Text, FontSize1.Text)
        If Len(RichTextBox1.SelectedText) <> 0 Then
            RichTextBox2.SelectionStart = RichTextBox1.SelectionStart
            RichTextBox2.SelectionLength = 1
            fss = RichTextBox2.SelectionFont
        End If

        If Ifont1.Checked = False Then
            Ifont1.Checked = True
            Bfont1.Checked = False
            Ufont1.Checked = False
            RichTextBox1.SelectionFont = New Font(fss, FontStyle.Italic)
        Else
            Ifont1.Checked = False
            RichTextBox1.SelectionFont = New Font(fss, FontStyle.Regular)

        End If
    End Sub

    Private Sub Ufont1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ufont1.Click

        Dim fss As New Font(Font1.Text, FontSize1.Text)
        If Len(RichTextBox1.SelectedText) <> 0 Then
            RichTextBox2.SelectionStart = RichTextBox1.SelectionStart
            RichTextBox2.SelectionLength = 1
            fss = RichTextBox2.SelectionFont
        End If

        If Ufont1.Checked = False Then
            Ufont1.Checked = True
            Bfont1.Checked = False
            Ifont1.Checked = False
            RichTextBox1.SelectionFont = New Font(fss, FontStyle.Underline)
        Else
            Ufont1.Checked = False
            RichTextBox1.SelectionFont = New Font(fss, FontStyle.Regular)
        End If

    End Sub

    ''' <summary>
    ''' Alignment is applied to the whole text by selecting all, then the caret is moved to the end;
    ''' LED_DQ records the choice.
    ''' </summary>
    Private Sub LeftText1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LeftText1.Click
        If LeftText1.Checked = False Then
            LeftText1.Checked = True
            ComeText1.Checked = False
            RiText1.Checked = False
            LED_DQ = 0

            RichTextBox1.SelectAll()

            RichTextBox1.SelectionAlignment = HorizontalAlignment.Left
            RichTextBox1.SelectionStart = RichTextBox1.TextLength

        Else
            RichTextBox1.SelectAll()
            RichTextBox1.SelectionAlignment = HorizontalAlignment.Left
            RichTextBox1.SelectionStart = RichTextBox1.TextLength
            LED_DQ = 0

        End If

    End Sub

    Private Sub ComeText1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComeText1.Click
        If ComeText1.Checked = False Then
            ComeText1.Checked = True
            LeftText1.Checked = False
            RiText1.Checked = False
            LED_DQ = 1

            RichTextBox1.SelectAll()
            RichTextBox1.SelectionAlignment = HorizontalAlignment.Center
            RichTextBox1.SelectionStart = RichTextBox1.TextLength
        Else
            ' Clicking a checked centre or right button sets left alignment and LED_DQ 0 without
            ' changing the checked states.
            LED_DQ = 0
            RichTextBox1.SelectAll()
            RichTextBox1.SelectionAlignment = HorizontalAlignment.Left
            RichTextBox1.SelectionStart = RichTextBox1.TextLength

        End If
    End Sub

    Private Sub RiText1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RiText1.Click
        If RiText1.Checked = False Then
            RiText1.Checked = True
            ComeText1.Checked = False
            LeftText1.Checked = False
            LED_DQ = 2

            RichTextBox1.SelectAll()
            RichTextBox1.SelectionAlignment = HorizontalAlignment.Right
            RichTextBox1.SelectionStart = RichTextBox1.TextLength
        Else
            LED_DQ = 0
            RichTextBox1.SelectAll()
            RichTextBox1.SelectionAlignment = HorizontalAlignment.Left
            RichTextBox1.SelectionStart = RichTextBox1.TextLength

        End If
    End Sub

    Private Sub NewTool1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewTool1.Click
        RichTextBox1.Text = ""

    End Sub

    ''' <summary>
    ''' For LED_Type "A", vertical mode sets Y_ID to -4 and normal mode sets it to 0. That change
    ''' raises Y_ID's ValueChanged event, which re-renders the preview.
    ''' </summary>
    Private Sub ChBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChBox1.CheckedChanged
        If ChBox1.Checked = True Then

            LED_ShuLi_Ture = True
            If LED_Type = "A" Then
                Y_ID.Text = -4
            End If
        Else
            LED_ShuLi_Ture = False
            If LED_Type = "A" Then
                Y_ID.Text = 0
            End If
        End If

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' The Y_ID text is converted implicitly to an Integer offset.
        LED_Ypian = Y_ID.Text
        If ChBox1.Checked = True Then
            LED_ShuLi_Ture = True


        Else
            LED_ShuLi_Ture = False

        End If
    End Sub

    ''' <summary>
    ''' Maps button Tn to the token "&amp;" + n as three digits + "&amp;" at the caret. For example,
    ''' T7 gives "&amp;007&amp;" and T12 gives "&amp;012&amp;", the exact form DoScanThread parses
    ''' as an icon.
    ''' </summary>
    Private Sub T0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T0.Click, T1.Click, T2.Click, T3.Click, T4.Click, T5.Click, T6.Click, T7.Click, T8.Click, T9.Click, T10.Click, T11.Click, T12.Click, T13.Click, T14.Click, T15.Click, T16.Click, T17.Click, T18.Click

        Dim LED_S As Short
        Dim TS As String
        TS = CType(sender, ToolStripButton).Name
        ' Replace with binary comparison strips only upper-case "T" before Val reads the number.
        LED_S = Val(Replace(TS, "T", "", , , 0))
        RichTextBox1.Focus()
        If LED_S < 10 Then
            RichTextBox1.SelectedText = "&" + "00" + CStr(LED_S) + "&"
        Else

            RichTextBox1.SelectedText = "&" + "0" + CStr(LED_S) + "&"
        End If

    End Sub

    ''' <summary>
    ''' Bound to PicButton1.Click: remembers the caret in Plic and toggles the icon picker together
    ''' with the button's checked state.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicButton1.Click
        Plic = RichTextBox1.SelectionStart
        If PicButton1.Checked = False Then
            PicButton1.Checked = True
            IconForm.Show()
        Else
            IconForm.Close()
            PicButton1.Checked = False
        End If
    End Sub
End Class
