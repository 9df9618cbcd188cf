''' <summary>
''' A still copy of Form1's framed picture, taken when the window opens; Form1 makes a new one on
''' each click of プレビュー.
''' </summary>
Public Class Form2

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            With Form1.PictureBox3
                Dim bm As New Bitmap(.Width, .Height)
                .DrawToBitmap(bm, New Rectangle(0, 0, .Width, .Height))
                ' The mats and the picture are siblings of PictureBox3 on Form1, not its children,
                ' so each is drawn at its offset from it, from the outside in as they are stacked.
                For Each box As PictureBox In New PictureBox() {Form1.PictureBox7, Form1.PictureBox2, Form1.PictureBox5, _
                                                                Form1.PictureBox4, Form1.PictureBox6, Form1.PictureBox1}
                    box.DrawToBitmap(bm, New Rectangle(box.Left - .Left, box.Top - .Top, box.Width, box.Height))
                Next
                PictureBox1.Image = bm
                ClientSize = .Size
            End With
        Catch
            MessageBox.Show(Err.Description)
        End Try
    End Sub
End Class
