' Sliders on this dialog resize nested boxes on Form1. PictureBox1 holds the image, PictureBox2
' surrounds it as a mat, and PictureBox3 surrounds that as a frame; each outer size is twice a
' slider value plus the inner size. Each slider handler writes sizes outward from the layer it
' controls, then calls Form1.CenterImage and Refresh. Load seeds the sliders from Form1's current
' sizes, and a seeded value that differs from the slider's position raises its ValueChanged
' handler, which reapplies the layout. Errors in the handlers are shown in a message box rather
' than propagated.
Imports System.ComponentModel

Public Class Dialog1
#Region " ダイアログのボタンイベント (OK, Cancel, Help, ...) "
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    ''' <summary>
    ''' The slider value is the frame's edge on each side. Slider 20 with a 300x200 mat gives a
    ''' 340x240 frame. One slider drives both axes, so the border is even all round.
    ''' </summary>
    Private Sub TrackBar1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.ValueChanged
        Try
            Form1.PictureBox3.Width = TrackBar1.Value * 2 + Form1.PictureBox2.Width
            Form1.PictureBox3.Height = TrackBar1.Value * 2 + Form1.PictureBox2.Height
            ' CenterImage sizes the frame from Depth, so Depth takes the new width first.
            Form1.Depth = (Form1.PictureBox3.Width - Form1.PictureBox7.Width) * 0.5
            Form1.CenterImage()
            Form1.Refresh()
        Catch
            MessageBox.Show(Err.Description)
        End Try
    End Sub

    Private Sub TrackBar3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar3.ValueChanged
        Try
            ' Mat width is the image width plus the slider value on each side. The frame is then
            ' rebuilt from TrackBar1, so its border keeps its width around the resized mat.
            Form1.PictureBox2.Width = TrackBar3.Value * 2 + Form1.PictureBox1.Width
            Form1.PictureBox3.Width = TrackBar1.Value * 2 + Form1.PictureBox2.Width
            Form1.PictureBox3.Height = TrackBar1.Value * 2 + Form1.PictureBox2.Height
            Form1.CenterImage()
            Form1.Refresh()
        Catch
            MessageBox.Show(Err.Description)
        End Try
    End Sub

    Private Sub TrackBar4_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar4.ValueChanged
        Try
            ' This mirrors the horizontal mat slider for height. Again the frame is rebuilt from
            ' TrackBar1, so only the mat margin changes.
            Form1.PictureBox2.Height = TrackBar4.Value * 2 + Form1.PictureBox1.Height
            Form1.PictureBox3.Width = TrackBar1.Value * 2 + Form1.PictureBox2.Width
            Form1.PictureBox3.Height = TrackBar1.Value * 2 + Form1.PictureBox2.Height
            Form1.CenterImage()
            Form1.Refresh()
        Catch
            MessageBox.Show(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Redraws Form1 once the dialog is gone, so the area it covered is repainted.
    ''' </summary>
    Private Sub Dialog1_Disposed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Form1.Refresh()
    End Sub

    Private Sub Dialog1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ToolTip1.SetToolTip(TrackBar1, "フレームの幅を調節します。")
        ToolTip2.SetToolTip(TrackBar2, "画像の大きさを調節します。")
        ToolTip3.SetToolTip(TrackBar3, "マットの左右の幅を調節します。")
        ToolTip4.SetToolTip(TrackBar4, "マットの上下の幅を調節します。")
        ToolTip5.SetToolTip(FitWindow, "額が全部見えるように、ウインドウのサイズを調節します。")
        ' Each slider value is derived by halving the size difference between a layer and the one
        ' inside it. The product with 1/2 is a Double, which is rounded when converted to Integer.
        Try
            ' フレームのサイズのスライダー調整
            TrackBar1.Value = (Form1.PictureBox3.Width - Form1.PictureBox2.Width) * (1 / 2)
            ' マットのサイズ
            Dim w As Integer = (Form1.PictureBox2.Width - Form1.PictureBox1.Width) * (1 / 2)
            ' Assigning a Value outside Minimum..Maximum throws, so the mat margins and the image
            ' size are clamped into range first.
            If w <= TrackBar3.Minimum Then TrackBar3.Value = TrackBar3.Minimum Else _
                If w > TrackBar3.Maximum Then TrackBar3.Value = TrackBar3.Maximum Else TrackBar3.Value = w

            Dim h As Integer = (Form1.PictureBox2.Height - Form1.PictureBox1.Height) * (1 / 2)
            If h <= TrackBar4.Minimum Then TrackBar4.Value = TrackBar4.Minimum Else _
                If h > TrackBar4.Maximum Then TrackBar4.Value = TrackBar4.Maximum Else TrackBar4.Value = h
            ' 画像のサイズ
            With Form1.PictureBox1
                Dim size As Integer
                ' Seeds from the shorter side. This matches TrackBar2's handler, which sets the
                ' image's shorter side to the slider value.
                If .Width < .Height Then size = .Width Else size = .Height
                If (size <= TrackBar2.Minimum) Then TrackBar2.Value = TrackBar2.Minimum Else _
                    If size > TrackBar2.Maximum Then TrackBar2.Value = TrackBar2.Maximum Else TrackBar2.Value = size
            End With
            ' Shows Form1's image in this dialog's own preview box.
            If Form1.PictureBox1.Image IsNot Nothing Then PictureBox1.Image = Form1.PictureBox1.Image
        Catch
            MessageBox.Show(Err.Description)
        End Try
    End Sub

    Private Sub TrackBar2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar2.ValueChanged
        Try
            With Form1.PictureBox1
                Dim sv As Integer = TrackBar2.Value
                If .Image IsNot Nothing Then
                    ' The shorter side takes the slider value and the longer side is scaled by the
                    ' aspect ratio. An 800x600 image at 300 gives Height 300 and Width 400.
                    If (.Image.Width < .Image.Height) Then
                        .Width = sv
                        .Height = (.Image.Height / .Image.Width) * sv
                    Else
                        .Height = sv
                        .Width = (.Image.Width / .Image.Height) * sv
                    End If
                End If
            End With
            Form1.CenterImage()
            ' StretchImage makes the bitmap fill the resized box instead of being clipped or left
            ' at its own size.
            Form1.PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
            Form1.Refresh()
        Catch
            MessageBox.Show(Err.Description)
        End Try
    End Sub

    Private Sub FitWindow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FitWindow.Click
        Try
            ' Leaves 100 pixels of slack around the frame, or around the image where the image is
            ' larger on that axis. A 500x400 frame with a 600x300 image gives a 700x500 window.
            Form1.Width = Form1.PictureBox3.Width + 100
            Form1.Height = Form1.PictureBox3.Height + 100
            If Form1.PictureBox1.Width > Form1.PictureBox3.Width Then
                Form1.Width = Form1.PictureBox1.Width + 100
            End If
            If Form1.PictureBox1.Height > Form1.PictureBox3.Height Then
                Form1.Height = Form1.PictureBox1.Height + 100
            End If
            Form1.CenterImage()
        Catch
            MessageBox.Show(Err.Description)
        End Try
    End Sub
#End Region
End Class
