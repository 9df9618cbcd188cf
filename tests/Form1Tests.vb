Public Class Form1Tests
    <Fact>
    Sub LoadLaysTheBoxesOutFromTheInsideOut()
        Dim f As Form1 = NewMainForm()
        Assert.True(f.Depth > 0)
        Assert.Equal(f.PictureBox1.Width + 6, f.PictureBox6.Width)
        Assert.Equal(f.PictureBox6.Width + 4, f.PictureBox4.Width)
        Assert.Equal(f.PictureBox2.Width + 4, f.PictureBox7.Width)
        Assert.Equal(f.PictureBox7.Width + 2 * f.Depth, f.PictureBox3.Width)
        Assert.Equal(f.PictureBox3.Left + f.Depth, f.PictureBox7.Left)
    End Sub
End Class
