' A dialog for editing a matte image that it shares with Form1 through Form1.MattTexture. Images
' come from a file dialog, a dropped file or the clipboard, and ConvertImage turns each one into a
' 32bpp ARGB copy. The user can then recolor, scale, rotate or clip that copy. ChangeColor,
' ConvertImage, DoClipping and Button11_Click each put their result in both PictureBox1.Image and
' Form1.MattTexture, so edits build on each other until Button2 reloads the file path held in
' Form1.Importedtexture. The track bars only set parameters and button captions, and the matching
' button applies them. Clipping needs a mouse drag on the picture box first, which fills
' ClippingRect for PictureBox1_Paint and DoClipping.
Option Strict On
Public Class Form6
    ''' <summary>
    ''' Path of the last dropped or opened file; ChangeColor starts from it only when
    ''' Form1.MattTexture is Nothing.
    ''' </summary>
    Dim strDropedFile As String
    ''' <summary>
    ''' Selection state shared by the PictureBox1 mouse handlers, PictureBox1_Paint and DoClipping:
    ''' the drag start, the resulting rectangle, and whether an outline should be drawn.
    ''' </summary>
    Dim startPoint As Point
    Dim ClippingRect As Rectangle
    Dim isClipRectExists As Boolean
    ''' <summary>
    ''' Scale factor, TrackBar5.Value / 50, set in TrackBar5_ValueChanged and read by
    ''' Button11_Click.
    ''' </summary>
    Dim ratio As Double
    ''' <summary>
    ''' Working bitmap that ChangeColor edits pixel by pixel before publishing it.
    ''' </summary>
    Private myMattBitmap As Bitmap
    ''' <summary>
    ''' Alpha written to every pixel by ChangeColor option 5.
    ''' </summary>
    Private myAlpha As Byte
    ''' <summary>
    ''' Form height used once an image is loaded; Form6_Load uses a shorter height while there is
    ''' none.
    ''' </summary>
    Private myFormHeight As Integer = 535

    ''' <summary>
    ''' Applies one whole-image adjustment chosen by myOption, reading parameters from the track
    ''' bars: 1 shifts hue, 2 scales saturation, 3 scales brightness, 4 stretches brightness around
    ''' the image mean, and 5 sets alpha. It works on a fresh copy, converts each pixel to HSL,
    ''' changes one component, clamps it and converts back with HSL2RGB.
    ''' </summary>
    Public Sub ChangeColor(ByVal myOption As Integer)
        Try

            ProgressBar1.Visible = True
            If Form1.MattTexture Is Nothing Then
                ' strDropedFile starts as Nothing, and in Visual Basic Nothing = "" is True, so a
                ' fresh form takes the blank-bitmap branch.
                If strDropedFile = "" Then

                    myMattBitmap = New Bitmap(PictureBox1.Width, PictureBox1.Height)
                Else
                    myMattBitmap = New Bitmap(strDropedFile)

                End If
            Else
                ' Working on a clone leaves the bitmap that Form1 and PictureBox1 hold untouched
                ' until the finished result replaces it below.
                myMattBitmap = CType(Form1.MattTexture.Clone, Bitmap)

            End If

            Dim imgPic As Color
            Dim Hue As Double
            Dim hslPic As doubleHSL
            Dim rgbPic As byteRGB
            Dim width As Integer = myMattBitmap.Width
            Dim height As Integer = myMattBitmap.Height
            Dim i, j As Integer
            Dim Saturation As Double
            Dim Brightness As Double
            TextBox1.Text = CType(TrackBar1.Value, String)
            TextBox2.Text = CType(TrackBar2.Value, String)
            TextBox3.Text = CType(TrackBar3.Value, String)
            ' Measured before any pixel changes, so option 4 pivots around the original average
            ' brightness, not around a value that drifts during the loop.
            Dim avgBrightness As Double = _
                MeanBrightness(myMattBitmap) '平均銘度
            If myOption = 5 Then
                For i = 0 To width - 1 'ピクセルの数かける変換回数
                    For j = 0 To height - 1
                        imgPic = myMattBitmap.GetPixel(i, j)
                        myMattBitmap.SetPixel(i, j, Color.FromArgb(myAlpha, imgPic.R, imgPic.G, imgPic.B))
                    Next
                    ' Progress is counted by columns, for example column i = 199 of width 400
                    ' gives 200 * 100 / 400 = 50.
                    ProgressBar1.Value = CType(((i + 1) * 100 / width), Integer)
                Next

            Else
                For i = 0 To width - 1 'ピクセルの数かける変換回数
                    For j = 0 To height - 1
                        imgPic = myMattBitmap.GetPixel(i, j)
                        ' GetHue returns degrees from 0 to 360; dividing by 360 puts hue in the 0
                        ' to 1 range that HSL2RGB checks.
                        Hue = (imgPic.GetHue() / 360)
                        Saturation = imgPic.GetSaturation()
                        Brightness = imgPic.GetBrightness()
                        Select Case myOption
                            ' The track bar value is in degrees, for example 90 adds 0.25, so a
                            ' hue of 300 degrees (0.833) becomes 1.083 and the wrap below brings
                            ' it to 0.083.
                            Case 1
                                hslPic.H = TrackBar1.Value / 360 + Hue
                                hslPic.L = Brightness
                                hslPic.S = Saturation
                            Case 2
                                hslPic.H = Hue
                                hslPic.L = Brightness
                                ' A value of 100 is neutral; 150 multiplies saturation by 1.5, and
                                ' the clamp below caps anything over 1.
                                hslPic.S = TrackBar2.Value / 100 * Saturation

                            Case 3
                                hslPic.H = Hue
                                hslPic.S = Saturation
                                hslPic.L = TrackBar3.Value / 100 * Brightness
                            Case 4
                                hslPic.H = Hue
                                hslPic.S = Saturation
                                ' Contrast keeps the mean fixed and scales each pixel's distance
                                ' from it, for example value 150, brightness 0.8 and mean 0.5 give
                                ' 1.5 * 0.3 + 0.5 = 0.95.
                                hslPic.L = (TrackBar4.Value / 100) * (Brightness - avgBrightness) _
                                           + avgBrightness
                        End Select
                        ' One subtraction is enough here because a hue from GetHue plus a shift of
                        ' up to one turn stays below 2.
                        If hslPic.H >= 1.0 Then
                            hslPic.H -= 1
                        End If
                        If hslPic.S > 1.0 Then
                            hslPic.S = 1.0
                        End If
                        If hslPic.L > 1.0 Then
                            hslPic.L = 1.0
                        End If
                        ' The contrast formula can go negative, for example value 200, brightness
                        ' 0.1 and mean 0.5 give 2 * (-0.4) + 0.5 = -0.3, so L is clamped at 0 as
                        ' well as at 1.
                        If hslPic.L < 0 Then
                            hslPic.L = 0
                        End If
                        rgbPic = HSL2RGB(hslPic)
                        ' The three-argument FromArgb sets alpha to 255, so options 1 to 4 leave
                        ' every pixel opaque.
                        imgPic = Color.FromArgb(rgbPic.R, rgbPic.G, rgbPic.B)
                        myMattBitmap.SetPixel(i, j, imgPic)

                    Next
                    ProgressBar1.Value = CType(((i + 1) * 100 / width), Integer)
                Next
            End If


            ' Both references point at the same new bitmap, so Form1 sees exactly what the dialog
            ' shows.
            PictureBox1.Image = myMattBitmap
            Form1.MattTexture = myMattBitmap
            ProgressBar1.Visible = False
        Catch
            MessageBox.Show(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Averages Color.GetBrightness, the HSL lightness from 0 to 1, over every pixel by summing
    ''' across both loops and dividing by the pixel count.
    ''' </summary>
    Public Function MeanBrightness( _
                ByVal myMattBitmap As Bitmap) As Double
        Dim width As Integer = myMattBitmap.Width
        Dim height As Integer = myMattBitmap.Height

        Dim imgPic As Color
        Dim i, j As Integer
        Dim sumBrightness As Double
        For i = 0 To width - 1 'ピクセルの数かける変換回数
            For j = 0 To height - 1
                imgPic = myMattBitmap.GetPixel(i, j)
                sumBrightness += imgPic.GetBrightness
            Next
        Next
        Return sumBrightness / width / height
    End Function

    Private Sub Form6_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        ' Repaints Form1 when this dialog goes away, so it shows whatever matte texture was left
        ' in Form1.MattTexture.
        Form1.Refresh()
    End Sub

    '　Form Drop
    Private Sub Form6_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop
        ' Only a file drop loads an image; DragEnter also accepts bitmap and text drags, but those
        ' do not load anything here.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Dim strDropFiles() As String
            strDropFiles = CType(e.Data.GetData(DataFormats.FileDrop), String())
            ' Only the first of several dropped files is used.
            strDropedFile = strDropFiles(0)
            Try

                ConvertImage(strDropFiles(0))
                Form1.Importedtexture = strDropFiles(0)
                ' The form grows to its full height once an image is in place.
                Me.Height = myFormHeight
            Catch ex As Exception
                System.Windows.Forms.MessageBox.Show(ex.Message)
                Exit Sub
            End Try
        ElseIf e.Data.GetDataPresent(DataFormats.Text, False) Then
            Dim str As String = CType(e.Data.GetData(DataFormats.Text, True), String)
        Else
            MessageBox.Show("画像が取得できませんでした。")
        End If
        Me.Invalidate()
    End Sub

    ' Form DragEnter
    Private Sub Form6_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter
        ' Accepting these formats turns the cursor into a copy cursor; anything else shows a
        ' no-drop cursor and DragDrop is never raised.
        If e.Data.GetDataPresent(DataFormats.Bitmap) _
             Or e.Data.GetDataPresent(DataFormats.Text) _
             Or e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub
    Private Sub Form6_Load( _
        ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles MyBase.Load
        ' With no texture yet, the form shows a blank bitmap at a reduced height; otherwise it
        ' shows the shared texture at full height.
        If Form1.MattTexture Is Nothing Then

            Dim bm As New Bitmap(PictureBox1.Width, PictureBox1.Height)
            PictureBox1.Image = bm

            Me.Height = 263
        Else
            PictureBox1.Image = Form1.MattTexture
            Me.Height = myFormHeight
        End If
        TextBox1.Text = CType(TrackBar1.Value, String)
        TextBox2.Text = CType(TrackBar2.Value, String)
        TextBox3.Text = CType(TrackBar3.Value, String)
        TextBox4.Text = CType(TrackBar4.Value, String)

        Button1.Visible = False 'Set Visible False before The execution of clipping.

        Button9.Visible = False 'Set Visible False before The execution of rotation.
    End Sub

    Private Sub TrackBar1_MouseDown( _
        ByVal sender As Object, _
        ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles TrackBar1.MouseDown
        SetButtonsInVisibleOnTrackMouseDown()
    End Sub

    Private Sub TrackBar1_ValueChanged( _
        ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles TrackBar1.ValueChanged

        TextBox1.Text = CType(TrackBar1.Value, String)

    End Sub

    Private Sub TrackBar2_MouseDown( _
        ByVal sender As Object, _
        ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles TrackBar2.MouseDown
        SetButtonsInVisibleOnTrackMouseDown()
    End Sub

    Private Sub TrackBar2_ValueChanged( _
        ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles TrackBar2.ValueChanged

        TextBox2.Text = CType(TrackBar2.Value, String)
        ' The caption follows the direction of the change relative to 100, the neutral value;
        ' TrackBar3 and TrackBar4 use the same scheme.
        If TrackBar2.Value > 100 Then
            Button13.Text = "鮮やかに"
        ElseIf TrackBar2.Value < 100 Then
            Button13.Text = "濁らせる"
        Else
            Button13.Text = "彩度変更"
        End If
    End Sub

    Private Sub TrackBar3_MouseDown( _
      ByVal sender As Object, _
      ByVal e As System.Windows.Forms.MouseEventArgs) _
      Handles TrackBar3.MouseDown
        SetButtonsInVisibleOnTrackMouseDown()
    End Sub


    Private Sub TrackBar3_ValueChanged( _
        ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles TrackBar3.ValueChanged

        TextBox3.Text = CType(TrackBar3.Value, String)
        If TrackBar3.Value > 100 Then
            Button14.Text = "明るくする"
        ElseIf TrackBar3.Value < 100 Then
            Button14.Text = "暗くする"
        Else
            Button14.Text = "明度変更"
        End If

    End Sub

    Private Sub TrackBar4_MouseDown( _
        ByVal sender As Object, _
        ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles TrackBar4.MouseDown
        SetButtonsInVisibleOnTrackMouseDown()
    End Sub

    Private Sub TrackBar4_ValueChanged( _
      ByVal sender As System.Object, ByVal e As System.EventArgs) _
      Handles TrackBar4.ValueChanged

        TextBox4.Text = CType(TrackBar4.Value, String)
        If TrackBar4.Value > 100 Then
            Button15.Text = "強くする"
        ElseIf TrackBar4.Value < 100 Then
            Button15.Text = "弱くする"
        Else
            Button15.Text = "コントラスト変更"
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Reloads the file that was last imported, which discards every edit made since then, and
        ' reveals the clip and rotate buttons.
        ConvertImage(Form1.Importedtexture)
        Form1.MattTexture = CType(PictureBox1.Image, Bitmap)
        Button1.Visible = True
        Button9.Visible = True
    End Sub
    Public Sub New()

        ' Set before InitializeComponent so the form receives the DragEnter and DragDrop events
        ' handled above.
        Me.AllowDrop = True
        ' この呼び出しはデザイナで必要です。
        InitializeComponent()

    End Sub
    ''' <summary>
    ''' Converts hue, saturation and lightness, each from 0 to 1, to bytes by the usual piecewise
    ''' HSL formula. For H = 0, S = 1 and L = 0.5 it gives p = 1 and q = 0, and the red, green and
    ''' blue channels come out as 255, 0 and 0.
    ''' </summary>
    Public Function HSL2RGB(ByVal pHSL As doubleHSL) As byteRGB
        Dim K(2) As Double
        ' Out-of-range input is only reported to the debug output; the function then ends without
        ' a Return, so the caller gets the default byteRGB.
        If (0 > pHSL.H Or pHSL.H > 1 Or _
            0 > pHSL.S Or pHSL.S > 1 Or _
                0 > pHSL.L Or pHSL.L > 1) Then
            Debug.WriteLine("HSLの値が不正")
            Debug.WriteLine("pHSL.S  =  " & CType(pHSL.S, String))
            Debug.WriteLine("pHSL.L  =  " & CType(pHSL.L, String))
        Else
            Dim pRGB As byteRGB
            ' Zero saturation is a pure grey, so each channel is simply 255 times the lightness.
            If (pHSL.S = 0) Then
                pRGB.R = CType(255 * pHSL.L, Byte)
                pRGB.G = pRGB.R
                pRGB.B = pRGB.R
            Else
                Dim p As Double
                ' p is the top of the channel range and q = 2L - p is its bottom; for L = 0.25 and
                ' S = 0.5, p = 0.375 and q = 0.125.
                If (pHSL.L < 0.5) Then
                    p = pHSL.L * (pHSL.S + 1)
                Else
                    p = pHSL.L + pHSL.S - pHSL.L * pHSL.S
                End If
                Dim q As Double = 2 * pHSL.L - p
                ' Red, green and blue take the hue offset by -2/3, 0 and -1/3; adding 1 to a
                ' negative offset below folds it back into 0 to 1, so red's offset matches H +
                ' 1/3.
                K(0) = pHSL.H - 2 / 3
                K(1) = pHSL.H
                K(2) = pHSL.H - 1 / 3
                Dim i As Byte
                ' Each offset falls in one of four pieces: a rising ramp below 1/6, p up to 1/2, a
                ' falling ramp up to 2/3, and q after that.
                For i = 0 To 2
                    If (K(i) < 0) Then
                        K(i) += 1
                    End If
                    If (6 * K(i) < 1) Then
                        K(i) = q + 6 * K(i) * (p - q)
                    ElseIf (2 * K(i) < 1) Then
                        K(i) = p
                    ElseIf (3 * K(i) < 2) Then
                        K(i) = q + 6 * (2 / 3 - K(i)) * (p - q)
                    Else
                        K(i) = q
                    End If
                Next
                ' CType from Double to Byte rounds to the nearest whole number; p and q lie
                ' between 0 and 1, so the product stays between 0 and 255.
                pRGB.R = CType(255 * K(0), Byte)
                pRGB.G = CType(255 * K(1), Byte)
                pRGB.B = CType(255 * K(2), Byte)
            End If
            Return pRGB
        End If
    End Function
    '　ＯＫボタン押下
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        ' Passes the current picture to Form1 before Form1.AddMatTexture runs, since that call
        ' works from Form1.MattTexture.
        Form1.MattTexture = CType(PictureBox1.Image, Bitmap)
        Form1.AddMatTexture()            '　マット画像の追加

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Clears the texture on Form1 only; the image shown in this dialog is kept.
        Form1.PictureBox2.Image = Nothing
        Form1.MattTexture = Nothing
        Form1.Refresh()
        Button1.Visible = False 'Set Visible False before The execution of clipping.
    End Sub
    Private Sub ImportTextureImage()
        Try
            Dim defaultfolder As String = "マイ　ピクチャー"
            With OpenFileDialog1

                .Filter = "画像ァイル(*.jpg,*.bmp,*.gif,*png)|*.jpg;*.bmp;*.gif;*.png|すべてのファイル (*.*)|*.*"
                .Title = "マット画像の取り込み"
                .FileName = ""
                .InitialDirectory = defaultfolder
                .Multiselect = False
                If .ShowDialog() = DialogResult.OK Then
                    ' The path is recorded in both places: strDropedFile is the fallback for
                    ' ChangeColor, and Importedtexture is the path Button2 reloads.
                    strDropedFile = .FileName
                    Form1.Importedtexture = strDropedFile
                    ConvertImage(strDropedFile)
                    Me.Height = myFormHeight

                End If
                .Dispose()
            End With
            Button1.Visible = True
            Button9.Visible = True

        Catch
            MessageBox.Show(Err.Description)
        End Try
    End Sub


    ''' <summary>
    ''' Loads an image file as an independent 32bpp ARGB copy and makes it the shared texture. Any
    ''' error is shown in a message box and the current image is kept.
    ''' </summary>
    Private Sub ConvertImage(ByVal strFile As String)
        Try
            Dim bm1 As Bitmap = CType(Bitmap.FromFile(strFile), Bitmap)
            Dim rect As New Rectangle(0, 0, bm1.Width, bm1.Height)
            ' The 32bpp ARGB copy matters because indexed formats such as many GIFs cannot be used
            ' with SetPixel or Graphics.FromImage, which ChangeColor and Button11_Click rely on.
            PictureBox1.Image = bm1.Clone(rect, System.Drawing.Imaging.PixelFormat.Format32bppArgb)
            Form1.MattTexture = CType(PictureBox1.Image, Bitmap)
            ' Disposing the loaded bitmap releases the lock that Bitmap.FromFile keeps on the
            ' file; the clone does not depend on it.
            bm1.Dispose()
        Catch
            MessageBox.Show(Err.Description)
        End Try
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        '　画像を取り込む

        ImportTextureImage()
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' Puts every slider at its neutral value: no hue shift, 100 percent saturation, brightness
        ' and contrast, and 50, which gives a scale ratio of 1.0.
        TrackBar1.Value = 0
        TrackBar2.Value = 100
        TrackBar3.Value = 100
        TrackBar4.Value = 100
        TrackBar5.Value = 50
        ProgressBar1.Value = 0
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        '　クリップボードより貼り付け
        DoPaste()
    End Sub
    Private Sub DoPaste()
        Try
            Dim ClpObj As IDataObject = Clipboard.GetDataObject
            ' Clipboard bitmaps follow the same path as a file import, through a temporary file
            ' and ConvertImage.
            If ClpObj.GetDataPresent(DataFormats.Bitmap) Then
                Dim myBitmap As Bitmap = _
                CType(ClpObj.GetData(DataFormats.Bitmap), Bitmap)
                ' The clipboard image is written to a file in the temporary folder so
                ' Importedtexture has a path for Button2 to reload, and ConvertImage turns it into
                ' the same 32bppArgb form as a file import.
                Dim strFilePath As String = IO.Path.Combine(IO.Path.GetTempPath(), "myImage.bmp")
                myBitmap.Save(strFilePath)
                Form1.Importedtexture = strFilePath
                Application.DoEvents()
                ConvertImage(strFilePath)
                myBitmap.Dispose()
                Button1.Visible = True  'Set Visible of Button1(切り出し) True
                Button9.Visible = True  'Set Visible of Button9(回転) True
                Me.Height = myFormHeight

            ElseIf ClpObj.GetDataPresent(DataFormats.Locale) Then
                MessageBox.Show("ホームページの背景は、一度保存してから、参照ボタンまたは、ドラッグ＆ドロップで、取り込んでください")
            Else
                MsgBox("画像が取得できませんでした。")
            End If

        Catch
            Me.Close()
            MessageBox.Show(Err.Description)
        End Try
    End Sub

    '90度回転ボタン
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        ' Rotates the image object in place, so Form1.MattTexture changes too whenever it is the
        ' same object; the box is then resized to the swapped width and height.
        PictureBox1.Image.RotateFlip(RotateFlipType.Rotate90FlipNone)
        PictureBox1.Width = PictureBox1.Image.Width
        PictureBox1.Height = PictureBox1.Image.Height

        PictureBox1.Invalidate()
    End Sub

    '　色相変更
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ChangeColor(1)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub PictureBox1_MouseDown( _
        ByVal sender As System.Object, _
        ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles PictureBox1.MouseDown
        '　切り取り範囲を指示する
        ' AutoSize shows the image unscaled at the picture box origin, so client coordinates equal
        ' image pixel coordinates, even when Panel3 is scrolled.
        startPoint = PictureBox1.PointToClient(Control.MousePosition)
        Me.Cursor = Cursors.Cross
    End Sub

    Private Sub PictureBox1_MouseUp( _
        ByVal sender As Object, _
        ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles PictureBox1.MouseUp
        Dim endPoint As Point = PictureBox1.PointToClient(Control.MousePosition)

        ' Width and height are signed: a drag up or to the left gives negative values.
        ClippingRect.X = startPoint.X
        ClippingRect.Y = startPoint.Y
        ClippingRect.Width = endPoint.X - startPoint.X
        ClippingRect.Height = endPoint.Y - startPoint.Y

        ' PictureBox1_Paint draws the outline over the image, so the image, which may also be
        ' Form1.MattTexture, keeps its pixels.
        PictureBox1.Invalidate()
        Me.Cursor = Cursors.Default
        isClipRectExists = True
    End Sub

    Private Sub PictureBox1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint
        If isClipRectExists Then
            e.Graphics.DrawRectangle(Pens.DeepSkyBlue, ClippingRect)
        End If
    End Sub
    Private Sub DoClipping()
        Try
            ' Cut from the image as it is now, after any rotation or scaling since the selection.
            PictureBox1.Image = _
                CType(PictureBox1.Image, Bitmap).Clone(ClippingRect, Imaging.PixelFormat.Format32bppArgb)
            Form1.MattTexture = CType(PictureBox1.Image, Bitmap)
            PictureBox1.Invalidate()
            ' Clearing the flag takes the outline off the clipped image.
            isClipRectExists = False
        Catch
            MessageBox.Show(Err.Description)
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        '　切り取りの実行
        DoClipping()
    End Sub
    ''' <summary>
    ''' Called from every track bar's MouseDown handler; only the clip button is hidden, and it
    ''' stays hidden until a new image is loaded or reloaded.
    ''' </summary>
    Private Sub SetButtonsInVisibleOnTrackMouseDown()
        Button1.Visible = False 'Trackbarの際に、Buttonを消去する。
    End Sub


    '貼り付けメニュー
    Private Sub TestToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestToolStripMenuItem.Click
        '　クリップボードより貼り付け
        DoPaste()
    End Sub


    Private Sub Button10_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Dim fileOK As Boolean = True
        Try
            Dim defaultfolder As String = "マイ　ドキュメント"
            With SaveFileDialog1
                .InitialDirectory = defaultfolder
                .Filter = "JPG ファイル (*.jpg)|*.jpg"

                If .ShowDialog() = DialogResult.OK Then

                    Dim saveFileName As String = .FileName
                    ' The match must be exact, character for character, before the user is asked
                    ' to confirm replacing the original image.
                    If saveFileName = Form1.ImageFileName Then
                        If _
                         MessageBox.Show(
                            "元の画像を置き換えようとしています。" & vbLf & _
                            "本当に置き換えますか？", "置き換えの確認", _
                            MessageBoxButtons.YesNo, _
                            MessageBoxIcon.Question) = _
                                DialogResult.No Then

                            fileOK = False
                        End If
                    End If

                    If fileOK = True Then
                        ' Saves the displayed image as JPEG, which stores no alpha channel.
                        PictureBox1.Image.Save(saveFileName, System.Drawing.Imaging.ImageFormat.Jpeg)

                    End If
                End If
                .Dispose()
            End With
        Catch
            MessageBox.Show(Err.Description)
        End Try
    End Sub


    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        ChangeColor(1)
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        ChangeColor(2)
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        ChangeColor(3)
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        ChangeColor(4)
    End Sub

    Private Sub TrackBar5_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackBar5.MouseDown
        SetButtonsInVisibleOnTrackMouseDown()
    End Sub

    Private Sub TrackBar5_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar5.ValueChanged
        Try
            ' For example, a value of 75 gives a ratio of 1.5 and TextBox5 shows 1.5; 25 gives
            ' 0.5.
            ratio = TrackBar5.Value / 50
            TextBox5.Text = CType(Math.Round(ratio, 1), String)
            If TrackBar5.Value > 50 Then
                Button11.Text = "拡大する"
            ElseIf TrackBar5.Value < 50 Then
                Button11.Text = "縮小する"
            Else
                Button11.Text = "拡大縮小"
            End If
        Catch
            MessageBox.Show(Err.Description)
        End Try
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click

        Try
            ' The new size is the current size times ratio, for example 200 x 100 at 1.5 becomes
            ' 300 x 150; the Single values are rounded when they become the bitmap's Integer size.
            Dim rect As New RectangleF(0, 0, _
                CType(ratio * PictureBox1.Image.Width, Single), _
                CType(ratio * PictureBox1.Image.Height, Single))

            Dim myImg As Bitmap = New Bitmap( _
                CType(rect.Width, Integer), _
                CType(rect.Height, Integer), _
                Imaging.PixelFormat.Format32bppArgb)

            Dim gp As Graphics = Graphics.FromImage(myImg)

            Dim rectDT As RectangleF

            If ratio <= 1.0 Then
                rectDT = rect
            Else
                ' When enlarging, the image is drawn ratio pixels wider and taller than the
                ' bitmap, for example 301.5 x 151.5 into 300 x 150, so the drawing's outermost
                ' right and bottom edges fall outside the bitmap and are cut off.
                rectDT = New RectangleF(0, 0, CType(ratio * PictureBox1.Image.Width + _
                    1.0 * ratio, Single), CType(ratio * PictureBox1.Image.Height + _
                    1.0 * ratio, Single))

            End If
            gp.DrawImage(PictureBox1.Image, rectDT)

            ' The clone is published and the drawing surface is disposed, so the shown image does
            ' not depend on myImg or gp.
            Dim myBitmap As Bitmap = CType(myImg.Clone, Bitmap)
            PictureBox1.Image = myBitmap
            Form1.MattTexture = myBitmap
            myImg.Dispose()
            gp.Dispose()
        Catch
            MessageBox.Show(Err.Description)
        End Try
    End Sub

    Private Sub TrackBar6_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ChangeColor(5)
    End Sub
End Class
