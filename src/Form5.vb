''' <summary>
''' Takes the colour under the mouse pointer anywhere on the screen and puts it on the frame or a
''' mat. Form1.AddMatTexture reads Visible on every paint of the frame, which creates the default
''' instance, so nothing is done before the window is shown.
''' </summary>
Public Class Form5

    ''' <summary>
    ''' The swatch captures the mouse when pressed, so MouseUp comes here wherever it is released.
    ''' </summary>
    Private Sub PictureBox1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        Try
            TakeColor(Control.MousePosition)
        Catch
            MessageBox.Show(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' The colour of the screen pixel at p, in screen coordinates, into the swatch.
    ''' </summary>
    Sub TakeColor(ByVal p As Point)
        Using bm As New Bitmap(1, 1), g As Graphics = Graphics.FromImage(bm)
            g.CopyFromScreen(p, Point.Empty, New Size(1, 1))
            Dim c As Color = bm.GetPixel(0, 0)
            PictureBox1.BackColor = c
            Label1.Text = "R " & c.R & vbCrLf & "G " & c.G & vbCrLf & "B " & c.B
        End Using
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, Button2.Click, Button3.Click
        Dialog2.PutColor(sender, PictureBox1.BackColor)
    End Sub
End Class
