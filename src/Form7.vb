''' <summary>
''' Edits the bevel cut of both mats, how far mat 2 shows around the cut of mat 1 and the frame's
''' inner shade. Each change is laid out and drawn in Form1 at once.
''' </summary>
Public Class Form7
    Private Sub Form7_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            NumericUpDown1.Value = Form1.MattEdgeWidth
            NumericUpDown2.Value = Form1.WdblMatSlit
            NumericUpDown3.Value = Form1.HdblmatSlit
            NumericUpDown4.Value = Form1.FrameShadeWidth
            PictureBox1.BackColor = Form1.MattEdgeColor
            PictureBox2.BackColor = Form1.FrameShadeColor
            ' Hooked up only now, as SetValues writes back every box, loaded or not.
            AddHandler NumericUpDown1.ValueChanged, AddressOf SetValues
            AddHandler NumericUpDown2.ValueChanged, AddressOf SetValues
            AddHandler NumericUpDown3.ValueChanged, AddressOf SetValues
            AddHandler NumericUpDown4.ValueChanged, AddressOf SetValues
        Catch
            MessageBox.Show(Err.Description)
        End Try
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click, PictureBox2.Click
        Try
            ' The swatch keeps its colour when the dialog is cancelled.
            Form1.ShowColorDialog(sender)
            SetValues()
        Catch
            MessageBox.Show(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Takes the widths and the swatches' colours into Form1 and lays the mats and the frame out
    ''' again. A mat 2 width of 0 makes mat 2 follow the picture on that axis.
    ''' </summary>
    Friend Sub SetValues()
        Try
            Form1.MattEdgeWidth = NumericUpDown1.Value
            Form1.WdblMatSlit = NumericUpDown2.Value
            Form1.HdblmatSlit = NumericUpDown3.Value
            Form1.FrameShadeWidth = NumericUpDown4.Value
            Form1.MattEdgeColor = PictureBox1.BackColor
            Form1.FrameShadeColor = PictureBox2.BackColor
            Form1.CenterImage()
            Form1.Refresh()
        Catch
            MessageBox.Show(Err.Description)
        End Try
    End Sub
End Class
