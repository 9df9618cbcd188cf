Public Class PreviewHelpTests
    ''' <summary>
    ''' Clicks プレビュー and returns the window it opened, the newest Form2.
    ''' </summary>
    Private Function OpenPreview(ByVal f As Form1) As Form2
        f.プレビューToolStripMenuItem.PerformClick()
        Application.DoEvents()
        Return System.Linq.Enumerable.Last(System.Linq.Enumerable.OfType(Of Form2)(Application.OpenForms))
    End Function

    <Fact>
    Sub PreviewCopiesTheFramedPictureAsItStands()
        Dim f As Form1 = NewMainForm()
        f.PictureBox1.Image = Image.FromFile(SavePicture("preview.png", 40, 30, Color.Lime))
        f.PictureBox3.BackColor = Color.Red
        f.PictureBox2.BackColor = Color.Yellow
        Dim first As Form2 = OpenPreview(f)
        f.PictureBox3.BackColor = Color.Blue
        Dim second As Form2 = OpenPreview(f)
        Assert.NotSame(first, second)
        Assert.True(first.Visible And second.Visible)

        Dim a As Bitmap = first.PictureBox1.Image
        Assert.Equal(f.PictureBox3.Size, a.Size)
        Assert.Equal(a.Size, first.ClientSize)
        Assert.Equal(Color.Red.ToArgb(), a.GetPixel(1, 1).ToArgb())
        Assert.Equal(Color.Lime.ToArgb(), a.GetPixel(a.Width \ 2, a.Height \ 2).ToArgb())
        ' Mat 1 just inside its left edge: the boxes are drawn at their places inside the frame.
        Dim mat As Color = a.GetPixel(f.PictureBox2.Left - f.PictureBox3.Left + 3, a.Height \ 2)
        Assert.Equal(Color.Yellow.ToArgb(), mat.ToArgb())
        ' The first preview keeps the frame as it was; the second shows the new colour.
        Dim b As Bitmap = second.PictureBox1.Image
        Assert.Equal(Color.Blue.ToArgb(), b.GetPixel(1, 1).ToArgb())
        Assert.Equal(Color.Red.ToArgb(), a.GetPixel(1, 1).ToArgb())
        first.Close()
        second.Close()
    End Sub

    <Fact>
    Sub HelpButtonsOpenTheirWindows()
        Dim f As Form1 = NewMainForm()
        WaterColorFrameSimulator.My.MyProject.Forms.Dialog5 = Nothing
        WaterColorFrameSimulator.My.MyProject.Forms.Dialog4 = Nothing
        f.ヘルプToolStripMenuItem.PerformClick()
        Dim help As Dialog5 = WaterColorFrameSimulator.My.MyProject.Forms.Dialog5
        Assert.True(help.Visible)
        Assert.True(help.TextBox1.ReadOnly)
        ' Every menu and every item under it is explained.
        For Each menu As ToolStripMenuItem In f.MenuStrip1.Items
            Assert.Contains(menu.Text, help.TextBox1.Text)
            For Each item As ToolStripItem In menu.DropDownItems
                If TypeOf item Is ToolStripMenuItem Then Assert.Contains(item.Text, help.TextBox1.Text)
            Next
        Next
        help.Button1.PerformClick()
        Assert.True(help.IsDisposed)

        ' The colour dialog's help button raises HelpRequest on Form1's cd.
        Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Dim cd As ColorDialog = GetType(Form1).GetField("_cd", flags).GetValue(f)
        GetType(CommonDialog).GetMethod("OnHelpRequest", flags).Invoke(cd, New Object() {EventArgs.Empty})
        Dim colourHelp As Dialog4 = WaterColorFrameSimulator.My.MyProject.Forms.Dialog4
        Assert.True(colourHelp.Visible)
        Assert.Contains("色の設定", colourHelp.TextBox1.Text)
        colourHelp.Button1.PerformClick()
        Assert.True(colourHelp.IsDisposed)
    End Sub
End Class
