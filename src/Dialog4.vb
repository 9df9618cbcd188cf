''' <summary>
''' Help on choosing the frame and mat colours, shown by the help button of the ColorDialog that
''' Form1.ShowColorDialog opens.
''' </summary>
Public Class Dialog4

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Close()
    End Sub
End Class
