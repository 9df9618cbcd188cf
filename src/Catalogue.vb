''' <summary>
''' The frame mouldings are the image files of a folder; the one selected becomes every side of
''' Form1's frame, since myTexture turns the strip for each side.
''' </summary>
Public Class Catalogue
    Private myFolder As String

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then ShowFolder(FolderBrowserDialog1.SelectedPath)
    End Sub

    ''' <summary>
    ''' Lists the *.jpg, *.bmp, *.gif and *.png files of the folder by name.
    ''' </summary>
    Sub ShowFolder(ByVal folder As String)
        myFolder = folder
        ListBox1.Items.Clear()
        For Each f As String In System.IO.Directory.GetFiles(folder)
            Select Case System.IO.Path.GetExtension(f).ToLower()
                Case ".jpg", ".bmp", ".gif", ".png"
                    ListBox1.Items.Add(System.IO.Path.GetFileName(f))
            End Select
        Next
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        ' Clearing the list for another folder also lands here, with nothing selected.
        If ListBox1.SelectedIndex < 0 Then Exit Sub
        Try
            ' New Bitmap(Image) draws into a 32bppArgb bitmap, so an indexed file (GIF, 8-bit BMP)
            ' is made non-indexed as Form6.ConvertImage does; Mono's Clone would keep it indexed.
            ' The Using frees the file at once.
            Using bm1 As New Bitmap(System.IO.Path.Combine(myFolder, CStr(ListBox1.SelectedItem)))
                PictureBox1.Image = New Bitmap(bm1)
            End Using
            ' 1 top, 2 bottom, 3 left, 4 right, as DrawTrapezoids reads them. ImageSet gets its own
            ' copies so Dialog7 can replace them while InitalImageset stays as loaded.
            Form1.InitalImageset = New Collection
            Form1.ImageSet = New Collection
            For i As Integer = 1 To 4
                Form1.InitalImageset.Add(New Bitmap(PictureBox1.Image))
                Form1.ImageSet.Add(New Bitmap(PictureBox1.Image))
            Next
            Form1.PictureBox3.Invalidate()
        Catch
            MessageBox.Show(Err.Description)
        End Try
    End Sub
End Class
