''' <summary>
''' Tests that the mat and frame options window opens showing Form1's current bevel, slit and shade
''' settings without altering them, and that each spin box and colour swatch reshapes or recolours
''' Form1's boxes. Each test starts from a fresh Form1 made by NewMainForm and a fresh Form7 made by
''' OpenForm7. A changed spin box value is expected on Form1 at once, while swatch colours are
''' pushed by calling SetValues. Sizes are checked as differences between nested boxes, so the tests
''' do not depend on the picture's own size.
''' </summary>
Public Class Form7Tests
    ''' <summary>
    ''' A fresh Form1 and a fresh Form7, opened from カラー → マット加工 as a user opens it.
    ''' </summary>
    Private Function OpenForm7(ByVal f As Form1) As Form7
        ' Clearing the default instance makes the menu click below build a new Form7 rather than
        ' reuse one from an earlier test.
        WaterColorFrameSimulator.My.MyProject.Forms.Form7 = Nothing
        f.オプションToolStripMenuItem.PerformClick()
        ' Lets the pending show and load messages run so the returned form is visible and filled
        ' in.
        Application.DoEvents()
        Return WaterColorFrameSimulator.My.MyProject.Forms.Form7
    End Function

    <Fact>
    Sub OpeningShowsTheCurrentValuesWithoutChangingThem()
        Dim f As Form1 = NewMainForm()
        f.MattEdgeWidth = 5
        f.WdblMatSlit = 7
        f.HdblmatSlit = 0
        f.FrameShadeWidth = 9
        f.MattEdgeColor = Color.Olive
        f.FrameShadeColor = Color.Teal
        Dim w As Form7 = OpenForm7(f)
        Assert.True(w.Visible)
        Assert.Equal({5D, 7D, 0D, 9D}, {w.NumericUpDown1.Value, w.NumericUpDown2.Value, w.NumericUpDown3.Value, w.NumericUpDown4.Value})
        Assert.Equal(Color.Olive, w.PictureBox1.BackColor)
        Assert.Equal(Color.Teal, w.PictureBox2.BackColor)
        Assert.Equal({5, 7, 0, 9}, {f.MattEdgeWidth, f.WdblMatSlit, f.HdblmatSlit, f.FrameShadeWidth})
    End Sub

    <Fact>
    Sub BevelWidthWidensTheCutOfBothMats()
        Dim f As Form1 = NewMainForm()
        Dim w As Form7 = OpenForm7(f)
        ' A bevel of 8 adds 8 pixels on each side, so each cut box is 16 wider than the box inside
        ' it.
        w.NumericUpDown1.Value = 8
        Assert.Equal(f.PictureBox1.Width + 16, f.PictureBox6.Width)
        Assert.Equal(f.PictureBox4.Width + 16, f.PictureBox5.Width)
    End Sub

    <Fact>
    Sub MatTwoFollowsThePictureAtZeroAndTheCutOtherwise()
        Dim f As Form1 = NewMainForm()
        Dim w As Form7 = OpenForm7(f)
        ' Width slit 0 with height slit 5 makes mat two as wide as the picture and 10 taller than
        ' the cut (5 above and 5 below); the second half swaps the two cases.
        w.NumericUpDown2.Value = 0
        w.NumericUpDown3.Value = 5
        Assert.Equal(f.PictureBox1.Width, f.PictureBox4.Width)
        Assert.Equal(f.PictureBox6.Height + 10, f.PictureBox4.Height)
        w.NumericUpDown2.Value = 6
        w.NumericUpDown3.Value = 0
        Assert.Equal(f.PictureBox6.Width + 12, f.PictureBox4.Width)
        Assert.Equal(f.PictureBox1.Height, f.PictureBox4.Height)
    End Sub

    <Fact>
    Sub FrameShadeWidthWidensTheShadeAndTheFrameAroundIt()
        Dim f As Form1 = NewMainForm()
        Dim w As Form7 = OpenForm7(f)
        w.NumericUpDown4.Value = 10
        Assert.Equal(f.PictureBox2.Width + 20, f.PictureBox7.Width)
        ' The frame adds the depth on both sides of the shade.
        Assert.Equal(f.PictureBox7.Width + 2 * f.Depth, f.PictureBox3.Width)
    End Sub

    <Fact>
    Sub SwatchColoursShowOnTheBottomFaces()
        Dim f As Form1 = NewMainForm()
        Dim w As Form7 = OpenForm7(f)
        w.PictureBox1.BackColor = Color.Crimson
        w.PictureBox2.BackColor = Color.Lime
        ' Setting BackColor alone is not expected to reach Form1; SetValues pushes the swatch
        ' colours across.
        w.SetValues()
        For Each b As PictureBox In {f.PictureBox6, f.PictureBox5}
            Assert.Equal(Color.Crimson.ToArgb(), Painted(b).GetPixel(b.Width \ 2, b.ClientSize.Height - 2).ToArgb())
        Next
        Dim s As PictureBox = f.PictureBox7
        Assert.Equal(Color.Lime.ToArgb(), Painted(s).GetPixel(s.Width \ 2, s.ClientSize.Height - 1).ToArgb())
    End Sub
End Class
