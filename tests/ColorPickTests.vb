Public Class ColorPickTests
    <Fact>
    Sub ClickOnThePictureTakesThatPixelAndMat2PutsItOnPictureBox4()
        Dim f As Form1 = NewMainForm()
        ' Larger than the panel, white but for one pixel far from the corner.
        Dim bm As New Bitmap(800, 600)
        Using g As Graphics = Graphics.FromImage(bm)
            g.Clear(Color.White)
        End Using
        Dim c As Color = Color.FromArgb(200, 100, 50)
        bm.SetPixel(700, 500, c)
        f.PictureBox1.Image = bm
        WaterColorFrameSimulator.My.MyProject.Forms.Dialog2 = Nothing
        Dim d As Dialog2 = WaterColorFrameSimulator.My.MyProject.Forms.Dialog2
        d.Show()
        Application.DoEvents()
        Assert.Equal(bm.Size, d.PictureBox1.Size)

        Raise(d.PictureBox1, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 700, 500, 0))
        Assert.Equal(c.ToArgb(), d.PictureBox2.BackColor.ToArgb())
        Assert.Equal("R 200" & vbCrLf & "G 100" & vbCrLf & "B 50", d.Label1.Text)

        d.Button3.PerformClick()
        Assert.Equal(c.ToArgb(), f.PictureBox4.BackColor.ToArgb())
        d.Close()
    End Sub

    <Fact>
    Sub Form5TakesTheScreenColourOfTheFrameAndMat1PutsItOnPictureBox2()
        Dim f As Form1 = NewMainForm()
        Dim c As Color = Color.FromArgb(20, 140, 90)
        f.PictureBox3.BackColor = c
        WaterColorFrameSimulator.My.MyProject.Forms.Form5 = Nothing
        f.Refresh()
        ' The frame's paint has read Form5.Visible, which makes the window but must not show it.
        Dim w As Form5 = WaterColorFrameSimulator.My.MyProject.Forms.Form5
        Assert.False(w.Visible)

        w.Show()
        Application.DoEvents()
        f.Refresh()
        ' Middle of the right side of the frame, which shows its BackColor while no catalogue
        ' frame is set.
        Dim p As Point = f.PictureBox3.PointToScreen(New Point(f.PictureBox3.Width - f.Depth \ 2, f.PictureBox3.Height \ 2))
        Assert.False(w.Bounds.Contains(p))
        w.TakeColor(p)
        Assert.Equal(c.ToArgb(), w.PictureBox1.BackColor.ToArgb())

        w.Button2.PerformClick()
        Assert.Equal(c.ToArgb(), f.PictureBox2.BackColor.ToArgb())
        w.Close()
    End Sub
End Class
