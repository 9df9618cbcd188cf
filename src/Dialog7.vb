''' <summary>
''' Gamma of the catalogue frame. TrackBar1 holds ten times Form1.FrameGamma; ImageSet is always
''' made again from InitalImageset, so corrections never compound.
''' </summary>
Public Class Dialog7

    Private Sub Dialog7_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' FrameGamma starts at 0, which means the moulding as loaded.
            Dim g As Single = Form1.FrameGamma
            If g <= 0 Then g = 1.0F
            TrackBar1.Value = CInt(g * 10)
            Label1.Text = g.ToString("0.0")
        Catch
            MessageBox.Show(Err.Description)
        End Try
    End Sub

    Private Sub TrackBar1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.ValueChanged
        ' The designer's Minimum and Value land here too, before Load has read FrameGamma.
        If Not IsHandleCreated Then Exit Sub
        Try
            Form1.FrameGamma = TrackBar1.Value / 10
            Label1.Text = Form1.FrameGamma.ToString("0.0")
            ' With no moulding chosen InitalImageset is empty and so is the new set.
            Dim NewSet As New Collection
            For Each bm As Bitmap In Form1.InitalImageset
                Dim bm2 As New Bitmap(bm.Width, bm.Height, System.Drawing.Imaging.PixelFormat.Format32bppArgb)
                Using g As Graphics = Graphics.FromImage(bm2), ia As New System.Drawing.Imaging.ImageAttributes
                    ia.SetGamma(Form1.FrameGamma)
                    g.DrawImage(bm, New Rectangle(0, 0, bm.Width, bm.Height), 0, 0, bm.Width, bm.Height, GraphicsUnit.Pixel, ia)
                End Using
                NewSet.Add(bm2)
            Next
            Form1.ImageSet = NewSet
            Form1.PictureBox3.Invalidate()
        Catch
            MessageBox.Show(Err.Description)
        End Try
    End Sub
End Class
