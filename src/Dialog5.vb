''' <summary>
''' The program's help: what each menu does. Form1's ヘルプ shows it.
''' </summary>
Public Class Dialog5

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Close()
    End Sub
End Class
