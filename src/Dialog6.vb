''' <summary>
''' Tints the catalogue frame: Form1.CoverBrush is Form1.BaseColor at Form1.Alpha, painted over the
''' textures by DrawTrapezoids; Nothing leaves the textures alone.
''' </summary>
Public Class Dialog6

    Private Sub Dialog6_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Only with a tint on, as moving the slider puts one on.
            If Form1.CoverBrush IsNot Nothing Then TrackBar1.Value = Form1.Alpha
        Catch
            MessageBox.Show(Err.Description)
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ColorDialog1.Color = Form1.BaseColor
            If ColorDialog1.ShowDialog() = DialogResult.OK Then SetBaseColor(ColorDialog1.Color)
        Catch
            MessageBox.Show(Err.Description)
        End Try
    End Sub

    Sub SetBaseColor(ByVal c As Color)
        Form1.BaseColor = c
        Tint()
    End Sub

    Private Sub TrackBar1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.ValueChanged
        Try
            Form1.Alpha = TrackBar1.Value
            Tint()
        Catch
            MessageBox.Show(Err.Description)
        End Try
    End Sub

    Private Sub Tint()
        Form1.CoverBrush = New SolidBrush(Color.FromArgb(Form1.Alpha, Form1.BaseColor))
        Form1.PictureBox3.Invalidate()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            Form1.CoverBrush = Nothing
            Form1.PictureBox3.Invalidate()
        Catch
            MessageBox.Show(Err.Description)
        End Try
    End Sub
End Class
