Imports System.IO

''' <summary>
''' Tests PicForm as opened from MainForm.Pi_Picture: the file list it shows, and the row record,
''' preview and buttons it leaves in MainForm.
''' </summary>
Public Class PicFormTests

    ''' <summary>
    ''' M and F return the application's default forms, so every call in a test reaches the same two
    ''' instances.
    ''' </summary>
    Private Shared Function M() As MainForm
        Return newstm32.My.MyProject.Forms.MainForm
    End Function
    Private Shared Function F() As PicForm
        Return newstm32.My.MyProject.Forms.PicForm
    End Function

    ' Opens row `row` through MainForm.Pi_Picture, lists the given files and presses OK.
    Private Shared Sub Store(ByVal row As Integer, ByVal ParamArray files As String())
        ' Pi_Picture opens the editor for the row held in LED_No.
        LED_No = row
        M.Pi_Picture()
        F.ListBox1.Items.AddRange(files)
        F.Button5.PerformClick()
    End Sub

    Private Shared Function Pictures(ByVal ParamArray names As String()) As String()
        Dim dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(dir)
        Return names.Select(Function(n)
                                Dim p As String = Path.Combine(dir, n)
                                ' 64 × 16 matches the sign size that Setup sets.
                                Using b As New Bitmap(64, 16) : b.Save(p, Imaging.ImageFormat.Png) : End Using
                                Return p
                            End Function).ToArray()
    End Function

    Private Shared Sub Setup(ByVal row As Integer)
        M.Show()
        LED_Page = 0 : LED_Type = "B" : LED_X = 64 : LED_Y = 16
        ' Clearing the row first keeps pictures stored by an earlier run out of the record.
        Data_RTF_Del(row)
    End Sub

    <Fact>
    Public Sub TwoPicturesAreStoredAndListedAgain()
        UiThread.Run(Sub()
                         Setup(7)
                         Dim p = Pictures("a.png", "b.png")
                         Store(7, p)
                         Data_RTF_Load(7)
                         ' The record's last two digits follow the picture count: 02 for two files
                         ' here, and 01 once a file is dropped in the next test.
                         Assert.Equal("30002030102[PI0]" & p(0) & "[PI0][PI1]" & p(1) & "[PI1]", DataRTF_Data)
                         Assert.NotNull(YULAN_Pic(7).Image)
                         Assert.True(TA_TA(7).Enabled)
                         Assert.True(M.Enabled)

                         M.Pi_Picture()
                         Assert.Equal(p, F.ListBox1.Items.Cast(Of String).ToArray())
                         Assert.EndsWith(":3.5K", F.Label1.Text)
                         F.ListBox1.SelectedIndex = 1
                         Assert.Equal(64, F.PictureBox1.Image.Width)
                         ' After Button6 the record still starts with the two-picture header.
                         F.Button6.PerformClick()
                         Data_RTF_Load(7)
                         Assert.StartsWith("30002030102", DataRTF_Data)
                     End Sub)
    End Sub

    <Fact>
    Public Sub MissingFileIsDroppedOnReopeningAndAnEmptyListClearsTheRow()
        UiThread.Run(Sub()
                         Setup(8)
                         Dim p = Pictures("a.png", "b.png")
                         Store(8, p)
                         File.Delete(p(0))
                         M.Pi_Picture()
                         Assert.Equal({p(1)}, F.ListBox1.Items.Cast(Of String).ToArray())
                         ' Even though the form is left by Button6, the record is rewritten
                         ' without the missing file.
                         F.Button6.PerformClick()
                         Data_RTF_Load(8)
                         Assert.Equal("30002030101[PI0]" & p(1) & "[PI0]", DataRTF_Data)
                         ' The next start shows the file that is left, and so does the next open.
                         Pic_ID(8, Nothing)
                         M.Program_ini()
                         Assert.NotNull(YULAN_Pic(8).Image)
                         M.Pi_Picture()
                         Assert.Equal({p(1)}, F.ListBox1.Items.Cast(Of String).ToArray())

                         F.ListBox1.Items.Clear()
                         ' OK with an empty list deletes the record, clears the preview and
                         ' disables TA_TA(8).
                         F.Button5.PerformClick()
                         Data_RTF_Load(8)
                         Assert.Equal("", DataRTF_Data)
                         Assert.Null(YULAN_Pic(8).Image)
                         Assert.False(TA_TA(8).Enabled)
                     End Sub)
    End Sub

End Class
