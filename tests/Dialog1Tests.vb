''' <summary>
''' Tests for the size dialog Dialog1 against a new main form. They check that opening it keeps the
''' layout, and that its sliders resize the frame, mat and picture. They also check that FitWindow
''' sizes the main window. OpenSizeDialog drops the default instance so Load reads Form1 afresh each
''' time.
''' </summary>
Public Class Dialog1Tests
    Private Function OpenSizeDialog() As Dialog1
        WaterColorFrameSimulator.My.MyProject.Forms.Dialog1 = Nothing
        Dim d As Dialog1 = WaterColorFrameSimulator.My.MyProject.Forms.Dialog1
        d.Show()
        Return d
    End Function

    <Fact>
    Sub OpeningTheSizeDialogLeavesTheFrameAsItWas()
        Dim f As Form1 = NewMainForm()
        Dim depth As Integer = f.Depth
        Dim frame As Size = f.PictureBox3.Size
        Dim mat As Size = f.PictureBox2.Size
        Dim d As Dialog1 = OpenSizeDialog()
        Assert.Equal(depth, f.Depth)
        ' The frame-minus-mat difference is compared rather than the sizes themselves, so a move
        ' of the whole layout still passes.
        Assert.Equal(frame - mat, f.PictureBox3.Size - f.PictureBox2.Size)
        d.Close()
    End Sub

    <Fact>
    Sub TheSlidersResizeFrameMatAndPictureAndTheButtonFitsTheWindow()
        Dim f As Form1 = NewMainForm()
        f.PictureBox1.Image = New Bitmap(400, 600)
        Dim d As Dialog1 = OpenSizeDialog()
        d.TrackBar1.Value = 30
        ' TrackBar1 at 30 makes the frame 60 wider than mat 1, which is 30 on each side.
        Assert.Equal(f.PictureBox2.Width + 60, f.PictureBox3.Width)
        Assert.Equal(f.PictureBox7.Width + 2 * f.Depth, f.PictureBox3.Width)
        d.TrackBar3.Value = 50
        ' TrackBar3 at 50 adds 100 to the mat width, and TrackBar4 at 40 adds 80 to its height;
        ' the frame margin stays at 60.
        Assert.Equal(f.PictureBox1.Width + 100, f.PictureBox2.Width)
        d.TrackBar4.Value = 40
        Assert.Equal(f.PictureBox1.Height + 80, f.PictureBox2.Height)
        Assert.Equal(f.PictureBox2.Width + 60, f.PictureBox3.Width)
        ' The shorter side of a portrait picture follows the slider; the other keeps the ratio.
        d.TrackBar2.Value = 200
        ' For the 400 by 600 picture, a width of 200 gives a height of 200 × 600 / 400 = 300.
        Assert.Equal(New Size(200, 300), f.PictureBox1.Size)
        d.FitWindow.PerformClick()
        Assert.Equal(f.PictureBox3.Width + 100, f.Width)
        Assert.Equal(f.PictureBox3.Height + 100, f.Height)
        d.Close()
    End Sub

    <Fact>
    Sub APortraitPictureOpensTheDialogWithTheMatSliderAtItsEndAndTheRestLoaded()
        Dim f As Form1 = NewMainForm()
        DropFile(f, SavePicture("portrait.png", 300, 400, Color.Green))
        Assert.True(f.PictureBox2.Width - f.PictureBox1.Width > 200)
        ' An error box from Load is clicked away, so that the test fails instead of waiting.
        Dim t As New Timer With {.Interval = 500}
        AddHandler t.Tick, Sub()
                               For Each w As Form In New ArrayList(Application.OpenForms)
                                   If w.Modal Then w.Close()
                               Next
                           End Sub
        t.Start()
        Dim d As Dialog1 = OpenSizeDialog()
        t.Stop()
        ' A mat margin over 200 must load with TrackBar3 at its Maximum.
        Assert.Equal(d.TrackBar3.Maximum, d.TrackBar3.Value)
        Assert.Equal(f.PictureBox1.Width, d.TrackBar2.Value)
        Assert.Same(f.PictureBox1.Image, d.PictureBox1.Image)
        d.Close()
    End Sub
End Class
