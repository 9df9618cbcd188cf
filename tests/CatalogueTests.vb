''' <summary>
''' Tests for picking a frame moulding, its gamma and its tint. Each test builds a new main form
''' first, then reads the default Catalogue, Dialog7 or Dialog6 instance after setting it to
''' Nothing, so every window loads from the current Form1 state. OpenCatalogue fills a temporary
''' folder and lists it. Selecting a file name then fills Form1.InitalImageset and Form1.ImageSet.
''' The gamma and tint dialogs are then driven through their sliders and buttons. Results are
''' checked on the bitmaps and on the painted frame.
''' </summary>
Public Class CatalogueTests
    Private Shared ReadOnly Oak As Color = Color.FromArgb(160, 96, 40)
    Private Shared ReadOnly Ebony As Color = Color.FromArgb(40, 30, 20)

    ''' <summary>
    ''' A folder holding two one-colour mouldings and a file that is not an image, listed in the
    ''' catalogue as Form1 opens it.
    ''' </summary>
    Private Function OpenCatalogue() As Catalogue
        ' The folder is deleted and made again so files left by an earlier run cannot appear in
        ' the list, which must hold exactly two names.
        Dim dir As String = IO.Path.Combine(IO.Path.GetTempPath(), "CatalogueTests")
        If IO.Directory.Exists(dir) Then IO.Directory.Delete(dir, True)
        IO.Directory.CreateDirectory(dir)
        SavePicture(IO.Path.Combine("CatalogueTests", "oak.png"), 30, 12, Oak)
        ' A GIF loads indexed.
        Using bm As New Bitmap(SavePicture("ebony.png", 30, 12, Ebony))
            ' Saving as GIF gives an indexed file, which exercises the conversion to 32bppArgb
            ' done on selection; only this GIF copy of ebony is expected in the list.
            bm.Save(IO.Path.Combine(dir, "ebony.gif"), Imaging.ImageFormat.Gif)
        End Using
        ' A non-image file that ShowFolder must skip, since its extension is not one of the four.
        IO.File.WriteAllText(IO.Path.Combine(dir, "notes.txt"), "")
        ' Setting the default instance to Nothing makes the next read create a new Catalogue with
        ' an empty list.
        WaterColorFrameSimulator.My.MyProject.Forms.Catalogue = Nothing
        Dim c As Catalogue = WaterColorFrameSimulator.My.MyProject.Forms.Catalogue
        c.Show()
        c.ShowFolder(dir)
        Return c
    End Function

    ''' <summary>
    ''' The middle of the frame's top side as PictureBox3 paints it.
    ''' </summary>
    Private Function TopOfFrame(ByVal f As Form1) As Color
        ' Half the width keeps clear of the corners where the sides meet, and Depth \ 2 is halfway
        ' through the top side's depth.
        Return Painted(f.PictureBox3).GetPixel(f.PictureBox3.Width \ 2, f.Depth \ 2)
    End Function

    <Fact>
    Sub SelectingAMouldingPutsItOnEverySideOfTheFrame()
        Dim f As Form1 = NewMainForm()
        Dim c As Catalogue = OpenCatalogue()
        ' Directory.GetFiles gives no fixed order, so the items are sorted before comparing.
        Assert.Equal(New Object() {"ebony.gif", "oak.png"}, c.ListBox1.Items.Cast(Of Object).OrderBy(Function(s) s).ToArray())
        c.ListBox1.SelectedItem = "ebony.gif"
        ' ImageSet(1) is the top side; 32bppArgb shows the GIF's indexed format was not carried
        ' over.
        Assert.Equal(Imaging.PixelFormat.Format32bppArgb, f.ImageSet(1).PixelFormat)
        c.ListBox1.SelectedItem = "oak.png"
        For Each s As Collection In {f.InitalImageset, f.ImageSet}
            Assert.Equal(4, s.Count)
            For Each bm As Bitmap In s
                ' Pixel (29, 11) is the last corner of the 30 by 12 strip.
                Assert.Equal(Oak.ToArgb(), bm.GetPixel(29, 11).ToArgb())
            Next
        Next
        Assert.Equal(Oak.ToArgb(), TopOfFrame(f).ToArgb())
        ' Nothing selected, as when the list is cleared for another folder: the frame stays.
        c.ListBox1.SelectedIndex = -1
        ' A SelectedIndex of -1 makes the handler return at once, so both the set and the painted
        ' frame are unchanged.
        Assert.Equal(4, f.ImageSet.Count)
        Assert.Equal(Oak.ToArgb(), TopOfFrame(f).ToArgb())
    End Sub

    <Fact>
    Sub GammaRemakesImageSetFromTheMouldingAsLoaded()
        Dim f As Form1 = NewMainForm()
        OpenCatalogue().ListBox1.SelectedItem = "oak.png"
        WaterColorFrameSimulator.My.MyProject.Forms.Dialog7 = Nothing
        Dim d As Dialog7 = WaterColorFrameSimulator.My.MyProject.Forms.Dialog7
        d.Show()
        ' A value of 20 is gamma 2.0, which the brightness check below shows darkens the strip.
        d.TrackBar1.Value = 20
        Dim dark As Color = f.ImageSet(4).GetPixel(0, 0)
        d.TrackBar1.Value = 5
        Dim light As Color = f.ImageSet(4).GetPixel(0, 0)
        ' Light is made from InitalImageset at gamma 0.5, not from the darkened copy, so it ends
        ' up brighter than Oak.
        Assert.True(light.GetBrightness() > Oak.GetBrightness() AndAlso Oak.GetBrightness() > dark.GetBrightness())
        Assert.Equal(light.ToArgb(), TopOfFrame(f).ToArgb())
        Assert.Equal(0.5F, f.FrameGamma)
        Assert.Equal("0.5", d.Label1.Text)
        d.TrackBar1.Value = 20
        ' Returning to 20 gives exactly the earlier dark colour, so corrections do not compound.
        Assert.Equal(dark.ToArgb(), f.ImageSet(1).GetPixel(0, 0).ToArgb())
        Assert.Equal(Oak.ToArgb(), f.InitalImageset(1).GetPixel(0, 0).ToArgb())
        ' A value of 10 is gamma 1.0, which gives back the colour as loaded.
        d.TrackBar1.Value = 10
        Assert.Equal(4, f.ImageSet.Count)
        Assert.Equal(Oak.ToArgb(), f.ImageSet(2).GetPixel(0, 0).ToArgb())
    End Sub

    <Fact>
    Sub GammaStartsAtOneAndShowsTheCurrentValueWithoutAMoulding()
        Dim f As Form1 = NewMainForm()
        WaterColorFrameSimulator.My.MyProject.Forms.Dialog7 = Nothing
        Dim d As Dialog7 = WaterColorFrameSimulator.My.MyProject.Forms.Dialog7
        d.Show()
        ' FrameGamma is still 0 on a new form, and Load shows a gamma of 0 or less as 1.0.
        Assert.Equal(10, d.TrackBar1.Value)
        Assert.Equal("1.0", d.Label1.Text)
        d.TrackBar1.Value = 25
        ' With no moulding chosen, InitalImageset is empty, so ImageSet becomes an empty
        ' collection while FrameGamma still takes 2.5.
        Assert.Equal(0, f.ImageSet.Count)
        Assert.Equal(2.5F, f.FrameGamma)
        WaterColorFrameSimulator.My.MyProject.Forms.Dialog7 = Nothing
        d = WaterColorFrameSimulator.My.MyProject.Forms.Dialog7
        d.Show()
        Assert.Equal(25, d.TrackBar1.Value)
        Assert.Equal("2.5", d.Label1.Text)
    End Sub

    <Fact>
    Sub TintCoversTheFrameAndComesOffAgain()
        Dim f As Form1 = NewMainForm()
        OpenCatalogue().ListBox1.SelectedItem = "oak.png"
        WaterColorFrameSimulator.My.MyProject.Forms.Dialog6 = Nothing
        Dim d As Dialog6 = WaterColorFrameSimulator.My.MyProject.Forms.Dialog6
        d.Show()
        d.SetBaseColor(Color.Blue)
        d.TrackBar1.Value = 128
        Assert.Equal(Color.FromArgb(128, Color.Blue).ToArgb(), f.CoverBrush.Color.ToArgb())
        Dim tinted As Color = TopOfFrame(f)
        ' Half blue over oak: R is 160 × (1 − 128/255), about 80, and B is 40 × 0.498 + 255 ×
        ' 0.502, about 148; the ranges allow for rounding.
        Assert.InRange(tinted.R, 78, 82)
        Assert.InRange(tinted.B, 146, 150)
        ' Opened again, the slider shows the tint's alpha and keeps the tint.
        WaterColorFrameSimulator.My.MyProject.Forms.Dialog6 = Nothing
        d = WaterColorFrameSimulator.My.MyProject.Forms.Dialog6
        d.Show()
        ' Load copies Alpha into the slider only because CoverBrush is set.
        Assert.Equal(128, d.TrackBar1.Value)
        d.Button2.PerformClick()
        Assert.Null(f.CoverBrush)
        Assert.Equal(Oak.ToArgb(), TopOfFrame(f).ToArgb())
        ' Opened again with the tint off, it stays off.
        WaterColorFrameSimulator.My.MyProject.Forms.Dialog6 = Nothing
        ' With CoverBrush Nothing, Load leaves the slider alone, so no ValueChanged fires to put a
        ' tint back on.
        WaterColorFrameSimulator.My.MyProject.Forms.Dialog6.Show()
        Assert.Null(f.CoverBrush)
    End Sub
End Class
