''' <summary>
''' Tests for the main form's layout, picture loading and painting. The layout is nested: the
''' picture sits 3 pixels inside PictureBox6. PictureBox6 sits 2 inside PictureBox4, mat 1
''' (PictureBox2) sits 2 inside PictureBox7, and the frame PictureBox3 is Depth wider on each side.
''' Pictures come in by import or by drop, and both set the window title. Painting is checked pixel
''' by pixel on the frame sides, the mat texture and the bevel cuts.
''' </summary>
Public Class Form1Tests
    <Fact>
    Sub LoadLaysTheBoxesOutFromTheInsideOut()
        Dim f As Form1 = NewMainForm()
        Assert.True(f.Depth > 0)
        ' A difference of 6 is 3 pixels on each side, and 4 is 2 on each side.
        Assert.Equal(f.PictureBox1.Width + 6, f.PictureBox6.Width)
        Assert.Equal(f.PictureBox6.Width + 4, f.PictureBox4.Width)
        Assert.Equal(f.PictureBox2.Width + 4, f.PictureBox7.Width)
        Assert.Equal(f.PictureBox7.Width + 2 * f.Depth, f.PictureBox3.Width)
        ' PictureBox7 starts Depth in from the frame's left edge.
        Assert.Equal(f.PictureBox3.Left + f.Depth, f.PictureBox7.Left)
    End Sub

    <Fact>
    Sub ImportingAPictureSizesItsBoxAndTitlesTheWindow()
        Dim f As Form1 = NewMainForm()
        ' A picture dropped before stays behind the imported one.
        DropFile(f, SavePicture("dropped.png", 100, 100, Color.Blue))
        Dim path As String = SavePicture("import.png", 300, 100, Color.Red)
        AnswerFileDialog(f.OpenFileDialog1, path)
        f.画像の取り込みToolStripMenuItem.PerformClick()
        Assert.Equal(Color.Red.ToArgb(), CType(f.PictureBox1.Image, Bitmap).GetPixel(150, 50).ToArgb())
        ' The 300 by 100 file keeps its ratio, so the width is three times the height.
        Assert.Equal(f.PictureBox1.Height * 3, f.PictureBox1.Width)
        Assert.Equal(f.PictureBox1.Width + 6, f.PictureBox6.Width)
        ' An import titles the window with the full path; a drop, in the next test, uses only the
        ' file name.
        Assert.Equal("水彩額シミュレーター　" + path, f.Text)
    End Sub

    <Fact>
    Sub DroppingAPictureShowsItAndTitlesTheWindowWithItsName()
        Dim f As Form1 = NewMainForm()
        ' On this system a backslash is part of a file name, so the title keeps what follows it.
        Dim path As String = SavePicture("drop\blue.png", 200, 100, Color.Blue)
        DropFile(f, path)
        f.Refresh()
        Assert.Equal(Color.Blue.ToArgb(), CType(f.PictureBox1.Image, Bitmap).GetPixel(10, 10).ToArgb())
        Assert.Equal(f.PictureBox1.Height * 2, f.PictureBox1.Width)
        Assert.Equal("水彩額シミュレーター　blue.png", f.Text)
    End Sub

    <Fact>
    Sub TheFramePaintsItsMouldingAlongEachSideAndTilesTheMatTexture()
        Dim f As Form1 = NewMainForm()
        ' A moulding strip whose upper half, the frame's outer edge, is dark.
        Dim dark As Color = Color.FromArgb(0, 64, 0), light As Color = Color.FromArgb(0, 192, 0)
        Dim strip As New Bitmap(SavePicture("moulding.png", 30, 12, light))
        ' The top 6 of the strip's 12 rows are dark.
        Graphics.FromImage(strip).FillRectangle(New SolidBrush(dark), 0, 0, 30, 6)
        For i As Integer = 1 To 4
            f.ImageSet.Add(strip)
        Next
        f.MattTexture = New Bitmap(SavePicture("mat.png", 8, 8, Color.Orange))
        ' o is a quarter of the depth in from the outer edge, and n is a quarter in from the inner
        ' edge.
        Dim o As Integer = f.Depth \ 4, n As Integer = f.Depth - 1 - f.Depth \ 4
        Using bm As Bitmap = Painted(f.PictureBox3)
            Dim w As Integer = bm.Width - 1, h As Integer = bm.Height - 1
            ' The points are in the order top, bottom, left, right.
            Dim outer() As Point = {New Point(w \ 2, o), New Point(w \ 2, h - o), New Point(o, h \ 2), New Point(w - o, h \ 2)}
            Dim inner() As Point = {New Point(w \ 2, n), New Point(w \ 2, h - n), New Point(n, h \ 2), New Point(w - n, h \ 2)}
            For i As Integer = 0 To 3
                ' Every side must show dark outside and light inside, so each side's strip is
                ' turned to face outwards.
                Assert.Equal(dark, bm.GetPixel(outer(i).X, outer(i).Y))
                Assert.Equal(light, bm.GetPixel(inner(i).X, inner(i).Y))
            Next
            ' Inside the frame, the PictureBox3 colour Navy shows.
            Assert.Equal(Color.Navy.ToArgb(), bm.GetPixel(w \ 2, h \ 2).ToArgb())
        End Using
        Dim mat As Bitmap = CType(f.PictureBox2.Image, Bitmap)
        Assert.Equal(f.PictureBox2.Size, mat.Size)
        ' The 8 by 8 texture is tiled over the whole mat, so even its last corner pixel is orange.
        Assert.Equal(Color.Orange.ToArgb(), mat.GetPixel(mat.Width - 1, mat.Height - 1).ToArgb())
    End Sub

    <Fact>
    Sub TheBevelCutsAreShadedFromTheirFaceColour()
        Dim f As Form1 = NewMainForm()
        ' Mat 1's cut, PictureBox6, in the white of MattEdgeColor: top, right, left darkened by
        ' 155, 35 and 95; the bottom keeps the colour.
        Dim bm As Bitmap = CType(f.PictureBox6.Image, Bitmap)
        Dim w As Integer = bm.Width, h As Integer = bm.Height
        Assert.Equal(Color.FromArgb(100, 100, 100), bm.GetPixel(w \ 2, 1))
        Assert.Equal(Color.FromArgb(220, 220, 220), bm.GetPixel(w - 2, h \ 2))
        Assert.Equal(Color.FromArgb(160, 160, 160), bm.GetPixel(1, h \ 2))
        Assert.Equal(Color.FromArgb(255, 255, 255), bm.GetPixel(w \ 2, h - 2))
        ' The frame's shade, PictureBox7, in Indigo (75, 0, 130): channels below the darkening
        ' stop at 0.
        bm = CType(f.PictureBox7.Image, Bitmap)
        ' The right side darkens by 35: 75 − 35 = 40, 0 stays 0 and 130 − 35 = 95.
        Assert.Equal(Color.FromArgb(40, 0, 95), bm.GetPixel(bm.Width - 1, bm.Height \ 2))
        ' On the top, 155 exceeds every channel of Indigo, so all three stop at 0.
        Assert.Equal(Color.FromArgb(0, 0, 0), bm.GetPixel(bm.Width \ 2, 0))
    End Sub
End Class
