''' <summary>
''' Tests for the mat 1 texture window Form6. It is opened through the main form's menu after its
''' default instance is dropped. Results are read from Form1.MattTexture and from the image on
''' PictureBox2. Steps run in order on one texture: import, select by dragging, turn, clip, scale,
''' then the colour buttons. Each button applies its slider to the current texture. Button7 resets
''' the sliders to 0, 100, 100, 100 and 50. HSL2RGB and MeanBrightness are also called directly on a
''' form that is never shown.
''' </summary>
Public Class Form6Tests
    Private Function OpenTextureWindow(ByVal f As Form1) As Form6
        WaterColorFrameSimulator.My.MyProject.Forms.Form6 = Nothing
        f.マット１の質感ToolStripMenuItem.PerformClick()
        Return WaterColorFrameSimulator.My.MyProject.Forms.Form6
    End Function

    Private Sub Drag(ByVal box As PictureBox, ByVal from As Point, ByVal [to] As Point)
        ' Both the cursor and the event arguments carry each point, so the drag holds whichever of
        ' the two the handlers read.
        Cursor.Position = box.PointToScreen(from)
        Raise(box, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, from.X, from.Y, 0))
        Cursor.Position = box.PointToScreen([to])
        Raise(box, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, [to].X, [to].Y, 0))
    End Sub

    <Fact>
    Sub ImportClipRotateAndScaleTheTexture()
        Dim f As Form1 = NewMainForm()
        Dim d As Form6 = OpenTextureWindow(f)
        Dim brown As Color = Color.FromArgb(200, 100, 50)
        ' Brown on the left, green on the right.
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "halves.png")
        Using bm As New Bitmap(40, 30), g As Graphics = Graphics.FromImage(bm)
            g.Clear(brown)
            g.FillRectangle(Brushes.Green, 20, 0, 20, 30)
            bm.Save(path, Imaging.ImageFormat.Png)
        End Using
        AnswerFileDialog(d.OpenFileDialog1, path)
        ' The import keeps the file's 40 by 30 size, brown on the left and green on the right.
        d.Button6.PerformClick()
        Assert.Equal(New Size(40, 30), f.MattTexture.Size)
        Assert.Equal(Color.Green.ToArgb(), f.MattTexture.GetPixel(39, 29).ToArgb())
        ' The selection's outline is not part of the texture.
        Drag(d.PictureBox1, New Point(5, 5), New Point(25, 15))
        Assert.Equal(brown.ToArgb(), f.MattTexture.GetPixel(5, 5).ToArgb())
        ' Turned after the selection, the brown half is on top, and the clip is cut from it.
        d.Button9.PerformClick()
        d.Button1.PerformClick()
        ' The selection was made before the turn and the clip is cut after it, giving 20 by 10
        ' pixels, all brown.
        Assert.Equal(New Size(20, 10), f.MattTexture.Size)
        Assert.Equal(brown.ToArgb(), f.MattTexture.GetPixel(0, 0).ToArgb())
        Assert.Equal(brown.ToArgb(), f.MattTexture.GetPixel(19, 9).ToArgb())
        d.Button9.PerformClick()
        Assert.Equal(New Size(10, 20), f.MattTexture.Size)
        ' A value of 100 against the reset value of 50 doubles the 10 by 20 texture to 20 by 40.
        d.TrackBar5.Value = 100
        d.Button11.PerformClick()
        Assert.Equal(New Size(20, 40), f.MattTexture.Size)
        d.Close()
    End Sub

    <Fact>
    Sub TheColourButtonsChangeTheTextureAndResetPutsTheSlidersBack()
        Dim f As Form1 = NewMainForm()
        Dim d As Form6 = OpenTextureWindow(f)
        f.MattTexture = New Bitmap(SavePicture("brown.png", 4, 4, Color.FromArgb(200, 100, 50)))
        d.TrackBar1.Value = 120
        d.Button12.PerformClick()
        ' A hue shift of 120 moves (200, 100, 50) to (50, 200, 100).
        Assert.Equal(Color.FromArgb(50, 200, 100), f.MattTexture.GetPixel(0, 0))
        d.TrackBar2.Value = 0
        d.Button13.PerformClick()
        ' At zero saturation only lightness remains: (200 + 50) / 2 = 125.
        Assert.Equal(Color.FromArgb(125, 125, 125), f.MattTexture.GetPixel(0, 0))
        d.TrackBar3.Value = 200
        d.Button14.PerformClick()
        ' With 100 as neutral, 200 doubles the lightness: 125 becomes 250.
        Assert.Equal(Color.FromArgb(250, 250, 250), f.MattTexture.GetPixel(0, 0))
        ' Contrast pivots on the mean lightness and stops at black and white.
        Dim twoGreys As New Bitmap(2, 1)
        twoGreys.SetPixel(0, 0, Color.FromArgb(51, 51, 51))
        twoGreys.SetPixel(1, 0, Color.FromArgb(204, 204, 204))
        f.MattTexture = twoGreys
        d.TrackBar4.Value = 200
        ' The mean lightness is (0.2 + 0.8) / 2 = 0.5. Doubling each distance from it gives −0.1
        ' and 1.1, clipped to black and white.
        d.Button15.PerformClick()
        Assert.Equal(Color.FromArgb(0, 0, 0), f.MattTexture.GetPixel(0, 0))
        Assert.Equal(Color.FromArgb(255, 255, 255), f.MattTexture.GetPixel(1, 0))
        d.Button7.PerformClick()
        Assert.Equal({0, 100, 100, 100, 50}, {d.TrackBar1.Value, d.TrackBar2.Value, d.TrackBar3.Value, d.TrackBar4.Value, d.TrackBar5.Value})
        d.Close()
    End Sub

    <Fact>
    Sub OkPutsTheTextureOnMat1AndNotUsingTakesItOff()
        Dim f As Form1 = NewMainForm()
        Dim d As Form6 = OpenTextureWindow(f)
        d.PictureBox1.Image = New Bitmap(SavePicture("blue.png", 6, 6, Color.Blue))
        ' Button4 tiles the texture over mat 1 at PictureBox2's size; Button5 then clears both the
        ' image and MattTexture.
        d.Button4.PerformClick()
        Dim mat As Bitmap = CType(f.PictureBox2.Image, Bitmap)
        Assert.Equal(f.PictureBox2.Size, mat.Size)
        Assert.Equal(Color.Blue.ToArgb(), mat.GetPixel(mat.Width \ 2, mat.Height \ 2).ToArgb())
        d.Button5.PerformClick()
        Assert.Null(f.PictureBox2.Image)
        Assert.Null(f.MattTexture)
        d.Close()
    End Sub

    <Fact>
    Sub HSL2RGBTurnsHueSaturationAndLightnessIntoRGB()
        Dim d As New Form6
        Dim red As doubleHSL = New doubleHSL With {.H = 0, .S = 1, .L = 0.5}
        Assert.Equal({255, 0, 0}, RGB(d.HSL2RGB(red)))
        Assert.Equal({51, 51, 51}, RGB(d.HSL2RGB(New doubleHSL With {.H = 0.5, .S = 0, .L = 0.2})))
        Assert.Equal({0, 255, 255}, RGB(d.HSL2RGB(New doubleHSL With {.H = 0.5, .S = 1, .L = 0.5})))
        ' The green hue at S = 1 and L = 0.75 puts G at 255 and R and B at 0.5 × 255 = 127.5,
        ' rounded to 128.
        Assert.Equal({128, 255, 128}, RGB(d.HSL2RGB(New doubleHSL With {.H = 1 / 3, .S = 1, .L = 0.75})))
        ' Out of range gives black.
        Assert.Equal({0, 0, 0}, RGB(d.HSL2RGB(New doubleHSL With {.H = 0, .S = 1.5, .L = 0.5})))
        ' The mean lightness of half black and half white.
        Dim bm As New Bitmap(2, 2)
        bm.SetPixel(0, 0, Color.White)
        bm.SetPixel(0, 1, Color.White)
        ' The two unset pixels of a new Bitmap are black and count as lightness 0, so two white
        ' pixels out of four give 0.5.
        Assert.Equal(0.5, d.MeanBrightness(bm), 6)
    End Sub

    ''' <summary>
    ''' Turns a byteRGB into an array so each colour is checked with a single Equal.
    ''' </summary>
    Private Function RGB(ByVal c As byteRGB) As Integer()
        Return {c.R, c.G, c.B}
    End Function
End Class
