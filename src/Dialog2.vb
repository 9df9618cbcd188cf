''' <summary>
''' Takes a colour from the picture of Form1 and puts it on the frame or a mat.
''' </summary>
Public Class Dialog2

    Private Sub Dialog2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The picture at its own size; Panel1 scrolls over a large one.
            PictureBox1.Image = Form1.PictureBox1.Image
        Catch
            MessageBox.Show(Err.Description)
        End Try
    End Sub

    Private Sub PictureBox1_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseClick
        Try
            ' AutoSize keeps the box the size of the image, so e.X and e.Y are image pixels.
            Dim c As Color = CType(PictureBox1.Image, Bitmap).GetPixel(e.X, e.Y)
            ' Only R, G and B: a transparent pixel would leave the frame see-through.
            PictureBox2.BackColor = Color.FromArgb(c.R, c.G, c.B)
            Label1.Text = "R " & c.R & vbCrLf & "G " & c.G & vbCrLf & "B " & c.B
        Catch
            MessageBox.Show(Err.Description)
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, Button2.Click, Button3.Click
        PutColor(sender, PictureBox2.BackColor)
    End Sub

    ''' <summary>
    ''' Button1, 2 or 3 of this window or of Form5 puts the colour on the frame, mat 1 or mat 2.
    ''' </summary>
    Friend Shared Sub PutColor(ByVal button As Button, ByVal c As Color)
        Try
            Select Case button.Name
                Case "Button1" : Form1.PictureBox3.BackColor = c
                Case "Button2" : Form1.PictureBox2.BackColor = c
                Case "Button3" : Form1.PictureBox4.BackColor = c
            End Select
            Form1.Refresh()
        Catch
            MessageBox.Show(Err.Description)
        End Try
    End Sub
End Class
