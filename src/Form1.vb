' Lays out and paints a framed-picture preview around an image that is either imported from the
' menu or dropped on the form. CenterImage centres PictureBox1 on the form and then builds
' outward, each box sized or placed from the one before it: PictureBox6 around 1, PictureBox4
' around 6, PictureBox5 around 4, PictureBox2 centred on 5, PictureBox7 around 2, and PictureBox3
' around 7. CuttingMatt and DrawCutFaces paint four shaded bevel faces into a box's own bitmap.
' PictureBox3's Paint handler fills four textured trapezoids from ImageSet and then tiles
' MattTexture into PictureBox2. Properties expose the shared state outside the class, and
' Form1_Load must create the collections and set Depth before the first paint reads them.
Imports System.Runtime.InteropServices
Imports System.IO
Imports System.Windows.Forms.Form
Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Variables"
    ''' <summary>
    ''' Counts every call to AddMatTexture, including calls that return early, because the increment
    ''' comes before the checks.
    ''' </summary>
    Dim AddMatTextureCalls As Long

    Private ImportedImage As Image
    ''' <summary>
    ''' Declared WithEvents so cd_HelpRequest follows whichever dialog is assigned here;
    ''' ShowColorDialog reassigns it to ColorDialog1, and the handler moves with that assignment.
    ''' </summary>
    Private WithEvents cd As New ColorDialog
    ''' <summary>
    ''' True while ShowColorDialog's modal dialog is open, so that AddMatTexture skips its work
    ''' during repaints that happen behind the dialog.
    ''' </summary>
    Private isCallingColorDialog As Boolean = False
    ''' <summary>
    ''' Custom colours carried from one colour dialog call to the next; it is Nothing until the
    ''' first dialog closes.
    ''' </summary>
    Private myColors() As Integer
    ''' <summary>
    ''' Set both by the menu import and by a file drop; ImageFileName reads and writes it.
    ''' </summary>
    Private myFileName As String

    ''' <summary>
    ''' When set, this brush is painted over all four frame trapezoids after their textures.
    ''' DisposeAll disposes it.
    ''' </summary>
    Private covBrush As SolidBrush
    Private covAlpha As Integer
    Private covBaseColor As Color

    ''' <summary>
    ''' Extra mat margin per side between PictureBox6 and PictureBox4. A value of 0 makes
    ''' SetBox4Size copy PictureBox1's size instead. Form1_Load sets both margins to 2.
    ''' </summary>
    Private dW As Integer
    Private dH As Integer

    ''' <summary>
    ''' VB Collections are 1-based. DrawTrapezoids uses ImageSet items 1 to 4 as the top, bottom,
    ''' left and right frame textures.
    ''' </summary>
    Private texInitialImageSet As Collection
    Private texImageSet As Collection
    ''' <summary>
    ''' Frame depth in pixels. It is the inset of the trapezoids' inner edge, and SetBox3Size adds
    ''' it to each side of PictureBox7.
    ''' </summary>
    Private texDepth As Integer

    Private texGamma As Single

    ''' <summary>
    ''' Holds the text after the last backslash of the path, which appears in the main and preview
    ''' window titles. OnPaint rebuilds it from the full path.
    ''' </summary>
    Private TitleFileName As String
    Private TitleFileNameFullPath As String

    Private strImportedMattTexture As String
    Private myMattTexureImage As Bitmap
    Private DroppedImage As Image

    ''' <summary>
    ''' Used for the two mat bevels, PictureBox6 and PictureBox5. wfram is used for the PictureBox7
    ''' bevel.
    ''' </summary>
    Private wmatt As Integer = 3 'Width of Mat ' Original 15 pixels
    Private wfram As Integer = 2 'widht of Frame shape
    ''' <summary>
    ''' Added to a bevel box's height and subtracted from its top, so the top face comes out eps
    ''' pixels thicker than the other three. SetBox3Size also adds it to PictureBox3's height.
    ''' </summary>
    Private eps As Integer = 1   'epsilon: shaing width
    ''' <summary>
    ''' Holds the face colours in the order top, right, bottom, left, which matches the order of the
    ''' brushes that DrawCutFaces receives. CuttingMatt overwrites it on every call.
    ''' </summary>
    Private SecColor() As Color = {Color.White, Color.White, Color.White, Color.White}
    ''' <summary>
    ''' The bottom face of each mat bevel uses this colour unchanged, and the other faces use darker
    ''' versions of it. ShadeFrame plays the same role for the PictureBox7 bevel.
    ''' </summary>
    Private BottomColor As Color = Color.White
    Private ShadeFrame As Color = Color.Indigo


#End Region
#Region "Methods & Functions"

    ''' <summary>
    ''' On Error Resume Next lets the remaining Dispose calls run when a field is still Nothing, for
    ''' example when no image was ever dropped. The form can reach this method from both the Close
    ''' menu and the Disposed event.
    ''' </summary>
    Private Sub DisposeAll()
        On Error Resume Next
        ImportedImage.Dispose()
        myMattTexureImage.Dispose()
        MattTexture.Dispose()
        DroppedImage.Dispose()
        covBrush.Dispose()
        cd.Dispose()
    End Sub

    ''' <summary>
    ''' PictureBox3_Paint has no Handles clause, so it is attached here, after InitializeComponent
    ''' has created PictureBox3.
    ''' </summary>
    Public Sub New()

        Me.AllowDrop = True

        ' フォーム上でのデザインされたコントロールの初期化のために、Designer の呼び出しが必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        AddHandler PictureBox3.Paint, AddressOf PictureBox3_Paint
    End Sub


    ''' <summary>
    ''' While DroppedImage is set, every repaint puts it back into PictureBox1 and resizes the box.
    ''' An import from the menu clears it.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(e)
        If Not (DroppedImage Is Nothing) Then
            PictureBox1.Image = DroppedImage
            SetBox1Size(DroppedImage)
            ' A bitmap drop does not change TitleFileNameFullPath, so in that case the title keeps
            ' showing the previous file.
            SetImageTitle(TitleFileNameFullPath)
        End If
    End Sub

    Private Sub SetBox1Size(ByVal myImage As Image)
        ' Keeps the box height and sets the width to match the image's aspect ratio. For example,
        ' an 800x600 image in a box 300 high gives a width of 400. Stretching then fills the box
        ' without distortion.
        PictureBox1.Width = CInt(myImage.Width / myImage.Height * PictureBox1.Height)
        PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
    End Sub
    Private Sub SetBox3Size()
        ' The outer frame box is PictureBox7 plus Depth on each side, with eps more in height. For
        ' example, 200x150 with Depth 30 and eps 1 gives 260x211.
        PictureBox3.Width = CInt(PictureBox7.Width + Depth * 2.0#)
        PictureBox3.Height = CInt(PictureBox7.Height + Depth * 2.0# + eps)

    End Sub
    Private Sub SetBox4Size()
        ' Zero margins mean the box takes PictureBox1's size. Otherwise it is PictureBox6 plus the
        ' margin on each side; for example, a width of 406 with dW 2 gives 410.
        If dW = 0 Then
            PictureBox4.Width = PictureBox1.Width
        Else
            PictureBox4.Width = PictureBox6.Width + dW * 2
        End If

        If dH = 0 Then
            PictureBox4.Height = PictureBox1.Height
        Else
            PictureBox4.Height = PictureBox6.Height + dH * 2
        End If

    End Sub
    Private Sub SetImageTitle(ByVal myFilepath As String)
        Dim myLen As Integer
        ' InStrRev returns the 1-based position of the last backslash, or 0 if there is none.
        ' Substr counts from 0, so the same number starts just after the backslash. For
        ' "C:\a\b.jpg", the position is 5 and the result is "b.jpg". A path with no backslash is
        ' kept whole, and the length argument only needs to reach the end.
        myLen = InStrRev(myFilepath, "\", , CompareMethod.Text)
        TitleFileName = Microsoft.JScript.StringPrototype.substr(myFilepath, myLen, Len(myFilepath))
        Me.Text = "水彩額シミュレーター　" + TitleFileName

    End Sub
    Private Sub Form1_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
         DisposeAll()
    End Sub

#End Region
#Region "Drag and Drop"
    ''' <summary>
    ''' Takes only the first file of a file drop. Image.FromFile keeps that file open for as long as
    ''' the image lives.
    ''' </summary>
    Private Sub Form1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop

        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            ' オブジェクトをファイル名の配列で取得します。
            Dim s() As String = CType(e.Data.GetData(DataFormats.FileDrop), String())

            ' 配列の第 1 オブジェクトを表示します。
            Try
                DroppedImage = Image.FromFile(s(0))
                TitleFileNameFullPath = s(0)
                myFileName = s(0)
            Catch ex As Exception
                'At here occured by No decodeer, must be shown by mesege with OK, not cancel
                MessageBox.Show(ex.Message)
                Exit Sub
            End Try

        End If


        ' This check runs after the file branch, so a drop that offers both formats ends up
        ' showing the bitmap. A bitmap drop leaves myFileName and the full path unchanged.
        If e.Data.GetDataPresent(DataFormats.Bitmap) Then
            Try
                DroppedImage = CType(e.Data.GetData(DataFormats.Bitmap), Image)
            Catch ex As Exception
                'At here occured by No decodeer, must be shown by mesege with OK, not cancel
                MessageBox.Show(ex.Message)
                Exit Sub
            End Try

        End If


        ' Invalidate only schedules OnPaint, which puts DroppedImage into PictureBox1. Sizing and
        ' centring run here at once so the layout is ready before that paint.
        Me.Invalidate() 'to Refresh Form
        SetBox1Size(DroppedImage)
        CenterImage()

    End Sub

    Private Sub Form1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter

        ' Copy is the only effect offered, and only for bitmaps or file lists. Any other data
        ' shows the no-drop cursor, and DragDrop is not raised for it.
        If e.Data.GetDataPresent(DataFormats.Bitmap) Or e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If

    End Sub

#End Region

    Private Sub 画像の取り込みToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 画像の取り込みToolStripMenuItem.Click

        Try

            Dim InitDir As String = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
            With OpenFileDialog1
                .Filter = "画像ァイル(*.jpg,*.bmp,*.gif,*png)|*.jpg;*.bmp;*.gif;*.png|すべてのファイル (*.*)|*.*"
                .Title = "画像の取り込み"
                .FileName = ""
                .InitialDirectory = InitDir
                .Multiselect = False

                If .ShowDialog() = DialogResult.OK Then
                    myFileName = .FileName 'Filename has to kep for Form2
                    ' SetBox1Size below switches the mode to StretchImage. This is harmless
                    ' because it also sets the width to the image's aspect ratio.
                    PictureBox1.SizeMode = PictureBoxSizeMode.Zoom
                    ' Image.FromStream needs its stream while the image lives, so the file is
                    ' copied into a MemoryStream that stays with the image and the file is closed.
                    Using fs As New FileStream(myFileName, FileMode.Open, FileAccess.Read)
                        Dim ms As New MemoryStream
                        fs.CopyTo(ms)
                        ImportedImage = Image.FromStream(ms)
                        fs.Close()
                    End Using

                    ' Clearing DroppedImage stops OnPaint from putting an earlier dropped image
                    ' back over the imported one.
                    DroppedImage = Nothing
                    PictureBox1.Image = ImportedImage
                    SetBox1Size(ImportedImage)
                    SetImageTitle(myFileName)
                End If
                .Dispose()
            End With
            ' Runs even when the dialog was cancelled, so the layout is rebuilt either way.
            CenterImage()
            Me.Refresh()
        Catch

            MessageBox.Show(Err.Description)
        End Try
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        InitalImageset = New Collection
        ImageSet = New Collection

        ' These starting sizes mainly serve the Depth calculation below. CenterImage then resizes
        ' PictureBox4 and PictureBox3 from the chain, but Depth keeps the value computed here.
        PictureBox4.Width = PictureBox1.Width + 12
        PictureBox4.Height = PictureBox1.Height + 12

        PictureBox3.Width = PictureBox2.Width + 60
        PictureBox3.Height = PictureBox2.Height + 60

        ' Depth is half the width gap between PictureBox3 and PictureBox7, rounded on assignment
        ' to the Integer property. For example, widths of 460 and 400 give 30.
        Depth = (PictureBox3.Width - PictureBox7.Width) * 0.5
        dW = 2
        dH = 2
        CenterImage()

    End Sub

#Region "Centering Image2"

    ''' <summary>
    ''' Order matters: each step reads the size or position set by the step before it. Positions are
    ''' computed in Double and rounded when assigned. Me.Width and Me.Height are the outer window
    ''' size, not the client area. The brightness arguments are passed in the order bottom, right,
    ''' left, top.
    ''' </summary>
    Sub CenterImage()
        Try
            'Centering for Box1
            PictureBox1.Left = Me.Width * 0.5 - PictureBox1.Width * 0.5
            PictureBox1.Top = Me.Height * 0.5 - PictureBox1.Height * 0.5
            CuttingMatt(PictureBox6, PictureBox1, 255, 220, 160, 100, wmatt, eps, BottomColor)
            SetBox4Size()
            BoxLocation(PictureBox4, PictureBox6)
            CuttingMatt(PictureBox5, PictureBox4, 255, 220, 160, 100, wmatt, eps, BottomColor)
            ' Only centres PictureBox2 on PictureBox5; PictureBox2's size is left as it is.
            BoxLocation(PictureBox2, PictureBox5)
            ' At this point PictureBox7 has not yet been resized by the next line. The SetBox3Size
            ' call after CuttingMatt is the one that matches its new size.
            SetBox3Size()
            CuttingMatt(PictureBox7, PictureBox2, 255, 220, 160, 100, wfram, eps, ShadeFrame)
            SetBox3Size()
            BoxLocation(PictureBox3, PictureBox7)


        Catch
            MessageBox.Show(Err.Description)
        End Try

    End Sub
#End Region

    ''' <summary>
    ''' Centres OuterBox on InnerBox and then raises it by eps pixels, without changing either size.
    ''' </summary>
    Private Sub CuttedBoxLocation(ByVal OuterBox As System.Windows.Forms.PictureBox, ByVal InnerBox As System.Windows.Forms.PictureBox)
        OuterBox.Left = InnerBox.Left + InnerBox.Width * 0.5 - OuterBox.Width * 0.5
        OuterBox.Top = InnerBox.Top + InnerBox.Height * 0.5 - OuterBox.Height * 0.5 - eps
    End Sub
    ''' <summary>
    ''' Centres OuterBox on InnerBox without resizing it. For example, an inner box at left 100 and
    ''' width 400 with an outer width of 420 gives a left of 90.
    ''' </summary>
    Private Sub BoxLocation(ByVal OuterBox As System.Windows.Forms.PictureBox, ByVal InnerBox As System.Windows.Forms.PictureBox)
        OuterBox.Left = InnerBox.Left + InnerBox.Width * 0.5 - OuterBox.Width * 0.5
        OuterBox.Top = InnerBox.Top + InnerBox.Height * 0.5 - OuterBox.Height * 0.5
    End Sub

    ''' <summary>
    ''' Makes BoxMattCut wmatt larger per side and eps taller, then centres it on BoxInside and
    ''' raises it by eps.
    ''' </summary>
    Private Sub CuttedBoxSizeAndLocation(ByVal BoxMattCut As System.Windows.Forms.PictureBox, ByVal BoxInside As System.Windows.Forms.PictureBox)
        BoxMattCut.Width = BoxInside.Width + wmatt * 2
        BoxMattCut.Height = BoxInside.Height + wmatt * 2 + eps
        BoxMattCut.Left = BoxInside.Left + BoxInside.Width * 0.5 - BoxMattCut.Width * 0.5
        BoxMattCut.Top = BoxInside.Top + BoxInside.Height * 0.5 - BoxMattCut.Height * 0.5 - eps
    End Sub

#Region "Colors and Matt and Frame"

    ''' <summary>
    ''' Recolours PictureBox2's background. The invalidate repaints the frame, and that paint runs
    ''' AddMatTexture, which tiles MattTexture back over the new colour whenever a texture is set.
    ''' </summary>
    Private Sub マットToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles マットToolStripMenuItem.Click


        Try
            ShowColorDialog(PictureBox2)
            PictureBox3.Invalidate()
        Catch
            MessageBox.Show(Err.Description)

        End Try

    End Sub

    Private Sub 木枠ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles フレームToolStripMenuItem.Click

        ' Recolours PictureBox3's background, which shows wherever the trapezoids leave it
        ' uncovered. Refresh repaints the form and its children at once.
        ShowColorDialog(PictureBox3)
        Me.Refresh()

    End Sub


    ''' <summary>
    ''' Assigns the chosen colour to the box's BackColor only when the user confirms. The box's
    ''' current colour is preselected in the dialog.
    ''' </summary>
    Public Sub ShowColorDialog(ByVal box As PictureBox)
        isCallingColorDialog = True
        ' Because cd is WithEvents, this assignment moves the HelpRequest handler onto
        ' ColorDialog1.
        cd = ColorDialog1

        Try
            cd.Color = box.BackColor

            cd.AllowFullOpen = True
            'You can get the system colors using user interface, if you put "false" in next line.
            cd.SolidColorOnly = False
            ' Shows the dialog's Help button; clicking it raises HelpRequest, which cd_HelpRequest
            ' handles.
            cd.ShowHelp = True
            cd.CustomColors = myColors
            If cd.ShowDialog() = DialogResult.OK Then
                box.BackColor = cd.Color
            End If

            ' Custom colours are read back after either result and passed to the next dialog.
            myColors = cd.CustomColors

            isCallingColorDialog = False
        Catch
            MessageBox.Show(Err.Description)
            Exit Sub
        End Try

    End Sub

#End Region
#Region "Window Handle"


    Private Sub PickUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles カラー採取ToolStripMenuItem.Click
        Dialog2.Show()
    End Sub

    Private Sub CopyImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles プレビューToolStripMenuItem.Click

        ' Each click opens a new preview window, titled with the current file name.
        Dim frm2 As New Form2
        frm2.Text = "プレビュー　" + TitleFileName
        frm2.Show()
    End Sub

    Private Sub サイズToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles サイズToolStripMenuItem.Click
        Dialog1.ShowDialog()
    End Sub

    Private Sub ヘルプToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ヘルプToolStripMenuItem.Click

        Dialog5.Show()
    End Sub
    Private Sub cd_HelpRequest(ByVal sender As Object, ByVal e As System.EventArgs) Handles cd.HelpRequest
        Dialog4.Show()
    End Sub

#End Region
#Region "Properties"

    Public Property ImageFileName() As String
        Get
            Return myFileName
        End Get
        Set(ByVal Value As String)
            myFileName = Value
        End Set
    End Property

    Private Sub 閉じるToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 閉じるToolStripMenuItem.Click
        ' Form1_Disposed may run DisposeAll again after Close; On Error Resume Next in DisposeAll
        ' absorbs any failure from that repeat.
        DisposeAll()
        Me.Close()
    End Sub

    Private Sub プロフェッショナルToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dialog1.Show()
    End Sub

#End Region
    '*********Really Drawing Surfaces###########

    ''' <summary>
    ''' The four sides of the frame, each with its outer edge first (points 0-1) and its inner edge
    ''' after (points 2-3), as myTexture and linGrBrush read them; then the mat texture.
    ''' </summary>
    Private Sub PictureBox3_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim w As Integer = PictureBox3.Width
        Dim h As Integer = PictureBox3.Height
        ' For example, with w 260, h 211 and Depth 30, the top trapezoid is (0,0), (260,0),
        ' (230,30), (30,30). Its inner edge is inset by Depth on both sides.
        Dim PointU() As Point = {New Point(0, 0), New Point(w, 0), New Point(w - Depth, Depth), New Point(Depth, Depth)}
        Dim PointD() As Point = {New Point(w, h), New Point(0, h), New Point(Depth, h - Depth), New Point(w - Depth, h - Depth)}
        Dim PointL() As Point = {New Point(0, h), New Point(0, 0), New Point(Depth, Depth), New Point(Depth, h - Depth)}
        Dim PointR() As Point = {New Point(w, 0), New Point(w, h), New Point(w - Depth, h - Depth), New Point(w - Depth, Depth)}
        DrawTrapezoids(PictureBox3, e, Depth, PointU, PointD, PointL, PointR)
        ' Because this runs on every frame repaint, PictureBox2's texture image is rebuilt each
        ' time PictureBox3 paints.
        AddMatTexture()
    End Sub

    ''' <summary>
    ''' With an empty ImageSet the method returns before drawing, so only PictureBox3's BackColor
    ''' shows. Otherwise items 1 to 4 must exist and convert to Bitmap, because each is passed to
    ''' myTexture unchecked.
    ''' </summary>
    Private Sub DrawTrapezoids(ByVal box As PictureBox, ByVal e As System.Windows.Forms.PaintEventArgs, ByVal Depth As Integer, ByVal PointU() As Point, ByVal PointD() As Point, ByVal PointL() As Point, ByVal PointR() As Point)
        '//////////////////////////////////////////
        '// Drawing PictureBox with Texture sur
        '// faces. Inside function: myTexture
        '// and myPicture
        '// Big troubles was a naming of width
        '// and height
        '//////////////////////////////////////////

        If ImageSet.Count = 0 Then
            Exit Sub
        End If
        ' AddLines joins the four points into one open figure. FillPath fills it as if it were
        ' closed.
        Dim myPathU = New System.Drawing.Drawing2D.GraphicsPath
        Dim myPathD = New System.Drawing.Drawing2D.GraphicsPath
        Dim myPathL = New System.Drawing.Drawing2D.GraphicsPath
        Dim myPathR = New System.Drawing.Drawing2D.GraphicsPath
        myPathU.AddLines(PointU)
        myPathD.AddLines(PointD)
        myPathL.AddLines(PointL)
        myPathR.AddLines(PointR)
        ' Collection items come back as Object, and the Bitmap parameter converts them at run
        ' time.
        Dim BrushU As System.Drawing.TextureBrush = myTexture(ImageSet(1), PointU)
        Dim BrushD As System.Drawing.TextureBrush = myTexture(ImageSet(2), PointD)
        Dim BrushL As System.Drawing.TextureBrush = myTexture(ImageSet(3), PointL)
        Dim BrushR As System.Drawing.TextureBrush = myTexture(ImageSet(4), PointR)
        Dim GradientU As System.Drawing.Drawing2D.LinearGradientBrush = linGrBrush(PointU)
        Dim GradientD As System.Drawing.Drawing2D.LinearGradientBrush = linGrBrush(PointD)
        Dim GradientL As System.Drawing.Drawing2D.LinearGradientBrush = linGrBrush(PointL)
        Dim GradientR As System.Drawing.Drawing2D.LinearGradientBrush = linGrBrush(PointR)


        ' Paint the frame.
        e.Graphics.FillPath(BrushU, myPathU)
        e.Graphics.FillPath(BrushD, myPathD)
        e.Graphics.FillPath(BrushL, myPathL)
        e.Graphics.FillPath(BrushR, myPathR)
        ' Drawn after the textures, so a translucent CoverBrush colour tints the frame rather than
        ' replacing it.
        If CoverBrush IsNot Nothing Then
            e.Graphics.FillPath(CoverBrush, myPathU)
            e.Graphics.FillPath(CoverBrush, myPathD)
            e.Graphics.FillPath(CoverBrush, myPathL)
            e.Graphics.FillPath(CoverBrush, myPathR)
        End If


        BrushU.Dispose()
        BrushD.Dispose()
        BrushL.Dispose()
        BrushR.Dispose()

        GradientU.Dispose()
        GradientD.Dispose()
        GradientL.Dispose()
        GradientR.Dispose()
        myPathU.Dispose()
        myPathD.Dispose()
        myPathL.Dispose()
        myPathR.Dispose()

    End Sub


    ''' <summary>
    ''' Runs from the midpoint of the outer edge (points 0 and 1) to the midpoint of the inner edge
    ''' (points 2 and 3). The end point is nudged 2 pixels further along the shared axis. For the
    ''' top side that gives (130,0) to (130,32).
    ''' </summary>
    Private Function linGrBrush(ByVal points As Point()) As Drawing2D.LinearGradientBrush

        Dim p1 As New Point((points(0).X + points(1).X) * 0.5, (points(0).Y + points(1).Y) * 0.5)
        Dim p2 As New Point((points(2).X + points(3).X) * 0.5, (points(2).Y + points(3).Y) * 0.5)

        If p1.X = p2.X Then
            If p1.Y < p2.Y Then
                p2.Y += 2
            Else
                p2.Y -= 2
            End If
        ElseIf p1.Y = p2.Y Then
            If p1.X < p2.X Then
                p2.X += 2
            Else
                p2.X -= 2
            End If
        End If

        Return New System.Drawing.Drawing2D.LinearGradientBrush(p1, _
                                                      p2, _
                                                      Color.FromArgb(255, 255, 0, 0), _
                                                      Color.FromArgb(255, 0, 0, 255))

    End Function

    ''' <summary>
    ''' Orientation is chosen by comparing the edge midpoints. A shared X means top or bottom, and a
    ''' shared Y means left or right. The texture's height is then scaled to Depth: for example, a
    ''' texture 60 high with Depth 30 gives a scale of 0.5. RotateTransform, ScaleTransform and
    ''' Matrix.Translate all prepend by default, so the texture is scaled first, then shifted, then
    ''' turned.
    ''' </summary>
    Private Function myTexture(ByVal image1 As Bitmap, ByVal points As Point()) As System.Drawing.TextureBrush
        '' Specify an origin for the texture.
        Dim matx As New System.Drawing.Drawing2D.Matrix(1.0F, 0.0F, 0.0F, 1.0F, _
                                                        0.0F, 0.0F)
        Dim brush As New System.Drawing.TextureBrush(image1)
        brush.WrapMode = System.Drawing.Drawing2D.WrapMode.Tile


        '/////////////////////////////////////////////
        '//Svakle repeate
        '//Find a case: Left-Right depend on (points(0)) or points(2), if points(0).X = points(2).X
        '//Find a case: Up-down depend on  points(0).Y and points(2).Y if points(0).Y = points(2).Y

        'if Disatnace depend on  points(0) and points(1), if points(0).Y = points(2).Y

        Dim p1 As New Point((points(0).X + points(1).X) * 0.5, (points(0).Y + points(1).Y) * 0.5)
        Dim p2 As New Point((points(2).X + points(3).X) * 0.5, (points(2).Y + points(3).Y) * 0.5)
        Dim texScale As Single
        Dim texShift As Single

        If p1.X = p2.X Then
            If p1.Y < p2.Y Then
                ' Top side: the outer edge is at y = 0, so an unrotated tile starting at 0 fills
                ' exactly one band of height Depth.
                texScale = CSng(Depth / (ImageSet(1).Height))
                brush.ScaleTransform(1.0F, texScale)
            Else
                ' Bottom side: after the 180-degree turn, the texture runs upward from the origin.
                ' The texOffset shift moves a tile edge onto y = PictureBox3.Height, so one scaled
                ' tile lines up with the bottom band.
                brush.RotateTransform(180.0F)
                ' The Transform getter returns a copy, so the copy is translated and then assigned
                ' back.
                matx = brush.Transform

                texScale = CSng(Depth / (ImageSet(2).Height))
                texShift = texOffset(Me.PictureBox3.Height, CInt(image1.Height * texScale))
                matx.Translate(0.0F, texShift)  '//will Move to Right direction + 2.0
                brush.Transform = matx
                '//brush.scaleXform has stored the sequence "ScaletransXform(Scaleing), and move

                brush.ScaleTransform(1.0F, texScale)
                brush.Transform.Translate(0.0F, texShift)


            End If
        ElseIf p1.Y = p2.Y Then
            If p1.X < p2.X Then

                ' Left side: a 270-degree turn maps the texture's height onto +X. A tile edge then
                ' lies on x = 0 and needs no shift.
                brush.RotateTransform(270.0F)
                texScale = CSng(Depth / (ImageSet(3).Height))
                brush.ScaleTransform(1.0F, texScale)

            Else
                ' Right side: a 90-degree turn maps the texture's height onto -X. The shift puts a
                ' tile edge on x = PictureBox3.Width.
                brush.RotateTransform(90.0F)
                matx = brush.Transform

                texScale = CSng(Depth / (ImageSet(4).Height))

                texShift = texOffset(Me.PictureBox3.Width, CInt(image1.Height * texScale))
                matx.Translate(0.0F, texShift)
                brush.Transform = matx
                '//brush.scaleXform has stored the sequence "ScaletransXform(Scaleing), and move

                brush.ScaleTransform(1.0F, texScale)
                brush.Transform.Translate(0.0F, texShift)


            End If
        End If

        Return brush

    End Function
    '//As far as calculating one img of from Div., is okay.
    Private Function texOffset(ByVal picWidth As Integer, ByVal patWidth As Integer) As Integer
        Return (Int((picWidth) / (patWidth)) + 1) * patWidth - (picWidth)
    End Function

    Friend Property InitalImageset() As Collection
        Get
            Return texInitialImageSet
        End Get
        Set(ByVal Value As Collection)
            texInitialImageSet = Value
        End Set
    End Property

    Friend Property ImageSet() As Collection
        Get
            Return texImageSet
        End Get
        Set(ByVal Value As Collection)
            texImageSet = Value
        End Set
    End Property

    ''' <summary>
    ''' Changing Depth changes PictureBox3's size only at the next CenterImage. The trapezoids pick
    ''' it up at the next paint.
    ''' </summary>
    Friend Property Depth() As Integer
        Get
            Return texDepth
        End Get
        Set(ByVal Value As Integer)
            texDepth = Value
        End Set
    End Property


    Private Sub カタログフレームToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles カタログフレームToolStripMenuItem.Click
        Try
            Dialog6.Show()
        Catch
            MessageBox.Show(Err.Description)
        End Try
    End Sub

    Friend Property Alpha() As Integer
        Get
            Return covAlpha
        End Get
        Set(ByVal Value As Integer)
            covAlpha = Value
        End Set
    End Property
    ''' <summary>
    ''' Whatever brush is held here when the form is disposed gets disposed through covBrush by
    ''' DisposeAll.
    ''' </summary>
    Friend Property CoverBrush() As SolidBrush
        Get
            Return covBrush
        End Get
        Set(ByVal Value As SolidBrush)
            covBrush = Value
        End Set
    End Property

    Friend Property BaseColor() As Color
        Get
            Return covBaseColor
        End Get
        Set(ByVal Value As Color)
            covBaseColor = Value
        End Set
    End Property

    Private Sub マットToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles マットToolStripMenuItem1.Click
        ' Recolours PictureBox4, then repaints the frame so AddMatTexture runs again.
        ShowColorDialog(PictureBox4)
        PictureBox3.Invalidate()
    End Sub

    ''' <summary>
    ''' Takes effect at the next CenterImage through SetBox4Size. Zero means PictureBox4 takes
    ''' PictureBox1's size.
    ''' </summary>
    Friend Property WdblMatSlit() As Integer
        Get
            Return dW
        End Get
        Set(ByVal Value As Integer)
            dW = Value
        End Set
    End Property
    Friend Property HdblmatSlit() As Integer 'Removing a tape away
        Get
            Return dH
        End Get
        Set(ByVal Value As Integer)
            dH = Value
        End Set
    End Property

    Private Sub ガンマ補正ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ガンマ補正ToolStripMenuItem.Click
        Dialog7.Show()
    End Sub

    Friend Property FrameGamma() As Single
        Get
            Return texGamma
        End Get
        Set(ByVal value As Single)
            texGamma = value
        End Set
    End Property

    Private Sub カラー獲得ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles カラー獲得ToolStripMenuItem.Click
        Form5.Show()
    End Sub

    Private Sub マット１の質感ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles マット１の質感ToolStripMenuItem.Click

        ' Show returns immediately, so this repaint uses whatever MattTexture already holds, not
        ' anything chosen in Form6 afterwards.
        Form6.Show()

        PictureBox3.Invalidate()
    End Sub

    Public Property MattTexture() As Bitmap
        'Texture　Texture　Texture　　↓for Mat (papar fields)
        Get
            Return myMattTexureImage
        End Get
        Set(ByVal Value As Bitmap)
            myMattTexureImage = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns without drawing while Form5 is visible, while the colour dialog is open, or when no
    ''' texture is set. Otherwise it replaces PictureBox2's image with a new bitmap of the box's
    ''' current size, disposing the old one first. It then tiles the texture from (0,0), covering
    ''' the background colour.
    ''' </summary>
    Public Sub AddMatTexture()
        Try
            AddMatTextureCalls += 1

            If Form5.Visible() Then
                Exit Sub
            End If

            If isCallingColorDialog Then Exit Sub

            If MattTexture Is Nothing Then
                Exit Sub
            End If

            If PictureBox2.Image IsNot Nothing Then PictureBox2.Image.Dispose()
            PictureBox2.Image = New Bitmap(PictureBox2.Width, PictureBox2.Height)
            Dim g As Graphics = Graphics.FromImage(PictureBox2.Image)
            'Casting by TextureBrush Constructor
            Dim myMatTexture As New TextureBrush(MattTexture)

            myMatTexture.WrapMode = System.Drawing.Drawing2D.WrapMode.Tile

            '////////////////////////////////////////////////////
            '// 1. PictureBox2 frame color, which had been painted by a user, already remooved
            '// and replace by Sopme
            '////////////////////////////////////////////////////
            g.FillRectangle(myMatTexture, 0, 0, PictureBox2.Width, PictureBox2.Height)
            g.Dispose()
            myMatTexture.Dispose()
        Catch
            MessageBox.Show(Err.Description)
            Exit Sub
        End Try
    End Sub

    Public Property Importedtexture() As String
        Get
            Return strImportedMattTexture
        End Get
        Set(ByVal value As String)
            strImportedMattTexture = value
        End Set
    End Property

    Private Sub RefreshCuttings()
        ' Repaints the three bevel boxes from the bitmaps that DrawCutFaces stored in them.
        PictureBox6.Invalidate()
        PictureBox5.Invalidate()
        PictureBox7.Invalidate()
    End Sub

    ''' <summary>
    ''' Subtracts IDark from each channel and clamps at 0; the result is opaque. For example,
    ''' (200,150,50) darkened by 95 gives (105,55,0). A channel equal to IDark also ends at 0.
    ''' </summary>
    Private Function DarkenColor(ByVal OrgColor As Color, ByVal IDark As Byte) As Drawing.Color
        Dim rbyte As Byte = OrgColor.R
        Dim gbyte As Byte = OrgColor.G
        Dim bbyte As Byte = OrgColor.B
        If rbyte > IDark Then
            rbyte -= IDark
        Else : rbyte = 0
        End If
        If gbyte > IDark Then
            gbyte -= IDark
        Else : gbyte = 0
        End If
        If bbyte > IDark Then
            bbyte -= IDark
        Else : bbyte = 0
        End If
        Return Color.FromArgb(rbyte, gbyte, bbyte)
    End Function

#Region "Cutting Surface theough"

    ''' <summary>
    ''' Makes BoxMattCut Iwmatt larger on every side and Ieps taller, placed so that BoxInside sits
    ''' flush inside the bevel. For example, an inside box at (100,50) of size 400x300 with Iwmatt 3
    ''' and Ieps 1 gives (97,46) and 406x307. The bottom then lies at 353, 3 below the inside box's
    ''' 350.
    ''' </summary>
    Private Sub CuttingMatt(ByVal BoxMattCut As System.Windows.Forms.PictureBox, ByVal BoxInside As System.Windows.Forms.PictureBox, _
                            ByVal BottomBright As Integer, ByVal RightBright As Integer, ByVal LeftBright As Integer, ByVal TopBright As Integer, ByVal Iwmatt As Integer, ByVal Ieps As Integer, ByVal CutFaceColor As Color)

        SecColor(0) = Color.FromArgb(TopBright, TopBright, TopBright)
        SecColor(1) = Color.FromArgb(RightBright, RightBright, RightBright)
        SecColor(2) = Color.FromArgb(BottomBright, BottomBright, BottomBright)
        SecColor(3) = Color.FromArgb(LeftBright, LeftBright, LeftBright)

        ' Parameter order is bottom, right, left, top. With the 255, 220, 160, 100 that
        ' CenterImage passes, the top face is darkened by 155, the right by 35, the left by 95,
        ' and the bottom keeps CutFaceColor. BottomBright must be at least each other value and no
        ' more than 255 above it, or the Byte argument of DarkenColor overflows.
        SecColor(0) = DarkenColor(CutFaceColor, BottomBright - TopBright)
        SecColor(1) = DarkenColor(CutFaceColor, BottomBright - RightBright)
        SecColor(2) = CutFaceColor
        SecColor(3) = DarkenColor(CutFaceColor, BottomBright - LeftBright)

        Dim bMatTopSign = New SolidBrush(SecColor(0))
        Dim bMatRightSign = New SolidBrush(SecColor(1))
        Dim bMatBottomSign = New SolidBrush(SecColor(2))
        Dim bMatLeftSign = New SolidBrush(SecColor(3))

        'Color design for the three dimantions of Image.
        Dim myBrushes() As System.Drawing.Brush = {bMatTopSign, bMatRightSign, _
                                                   bMatBottomSign, bMatLeftSign}

        '**************************************************************************
        ' By review the width code from Form's, rather than PictureBoxes: ClientSize
        '**************************************************************************

        BoxMattCut.Width = BoxInside.Width + Iwmatt * 2
        BoxMattCut.Height = BoxInside.Height + Iwmatt * 2 + Ieps

        BoxMattCut.Top = BoxInside.Top - Iwmatt - Ieps
        BoxMattCut.Left = BoxInside.Left - Iwmatt

        DrawCutFaces(BoxMattCut, myBrushes, Iwmatt)

        ' The brushes are no longer needed once the faces have been filled into the box's bitmap.
        bMatTopSign.Dispose()
        bMatRightSign.Dispose()
        bMatBottomSign.Dispose()
        bMatLeftSign.Dispose()

    End Sub


    Public Sub DrawCutFaces(ByVal Box As System.Windows.Forms.PictureBox, ByVal myBrushes() As System.Drawing.Brush, ByVal Iwmatt As Integer)
        ' ewidth is the border thickness per side, so the faces start inside the border. The outer
        ' rectangle runs from (ewidth, ewidth) to the client size. The inner rectangle is inset by
        ' Iwmatt, with the field eps added at the top rather than a parameter.
        Dim ewidth As Single = CSng((Box.Width - Box.ClientSize.Width) / 2)

        Dim TopPointAlpha As New PointF
        TopPointAlpha.X = ewidth
        TopPointAlpha.Y = ewidth

        Dim TopPointBeta As New PointF
        TopPointBeta.X = Box.ClientSize.Width
        TopPointBeta.Y = ewidth

        Dim BottomPointGamma As New PointF
        BottomPointGamma.X = TopPointBeta.X
        BottomPointGamma.Y = Box.ClientSize.Height

        Dim BottomPointDelta As New PointF
        BottomPointDelta.X = TopPointAlpha.X
        BottomPointDelta.Y = BottomPointGamma.Y

        Dim TopPointRev_A As New PointF
        TopPointRev_A.X = TopPointAlpha.X + Iwmatt
        TopPointRev_A.Y = TopPointBeta.Y + Iwmatt + eps

        Dim TopPointRev_B As New PointF
        TopPointRev_B.X = TopPointBeta.X - Iwmatt
        TopPointRev_B.Y = TopPointRev_A.Y

        Dim BottomPointRev_G As New PointF
        BottomPointRev_G.X = TopPointRev_B.X
        BottomPointRev_G.Y = BottomPointGamma.Y - Iwmatt

        Dim BottomPointRev_D As New PointF
        BottomPointRev_D.X = TopPointRev_A.X
        BottomPointRev_D.Y = BottomPointRev_G.Y
        ' The bitmap is the box's full size and starts transparent. The four faces meet on the
        ' corner diagonals, and the middle is left unpainted. For example, 406x307 with no border
        ' has an inner rectangle from (3,4) to (403,304).
        If Box.Image IsNot Nothing Then Box.Image.Dispose()
        Box.Image = New Bitmap(Box.Width, Box.Height)

        Dim g As Graphics = Graphics.FromImage(Box.Image)
        '// Path UP
        g.FillPolygon(myBrushes(0), _
                                New PointF() {TopPointAlpha, _
                                              TopPointBeta, _
                                              TopPointRev_B, _
                                              TopPointRev_A})
        '//Path Right
        g.FillPolygon(myBrushes(1), _
                               New PointF() {TopPointBeta, _
                                              BottomPointGamma, _
                                              BottomPointRev_G, _
                                              TopPointRev_B})
        '//Path Bottom
        g.FillPolygon(myBrushes(2), _
                               New PointF() {BottomPointGamma, _
                                              BottomPointDelta, _
                                              BottomPointRev_D, _
                                              BottomPointRev_G})
        '//Path Left
        g.FillPolygon(myBrushes(3), _
                               New PointF() {BottomPointDelta, _
                                             TopPointAlpha, _
                                             TopPointRev_A, _
                                             BottomPointRev_D})
        g.Dispose()

        'Invalidate need to refresh 
        Box.Invalidate()

    End Sub
#End Region

#Region "Public Property"
    ''' <summary>
    ''' Like the other layout properties here, a change takes effect at the next CenterImage, which
    ''' rebuilds every bevel.
    ''' </summary>
    Public Property MattEdgeWidth() As Integer
        Get
            Return wmatt
        End Get
        Set(ByVal Value As Integer)
            wmatt = Value
        End Set
    End Property

    Public Property MattEdgeColor() As Color
        Get
            Return BottomColor
        End Get
        Set(ByVal Value As Color)
            BottomColor = Value
        End Set
    End Property

    Public Property FrameShadeWidth() As Integer
        Get
            Return wfram
        End Get
        Set(ByVal Value As Integer)
            wfram = Value
        End Set
    End Property

    Public Property FrameShadeColor() As Color
        Get
            Return ShadeFrame
        End Get
        Set(ByVal Value As Color)
            ShadeFrame = Value
        End Set
    End Property

    Private Sub オプションToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Form7.Show()
    End Sub

#End Region


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' DoEvents lets pending messages run before Refresh repaints the form at once.
        CenterImage()
        Application.DoEvents()
        Me.Refresh()
    End Sub

#Region "Trush line"
    Private Sub カタログToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles カタログToolStripMenuItem.Click
        ' Opens the catalogue window without blocking this form.
        Catalogue.Show()
    End Sub

    Private Sub オプションToolStripMenuItem_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles オプションToolStripMenuItem.Click
        Form7.Show()
    End Sub

    ''' <summary>
    ''' 100 pixels of margin around PictureBox3, or around PictureBox1 on each side where it is
    ''' larger.
    ''' </summary>
    Public Sub FitWindowSize()
        Try
            ' For example, a PictureBox3 of 460x360 makes the window 560x460. CenterImage then
            ' re-centres everything, because positions are computed from the window size.
            Me.Width = PictureBox3.Width + 100
            Me.Height = PictureBox3.Height + 100

            If PictureBox1.Width > PictureBox3.Width Then
                Me.Width = PictureBox1.Width + 100
            End If
            If PictureBox1.Height > PictureBox3.Height Then
                Me.Height = PictureBox1.Height + 100
            End If
            CenterImage()
            Me.Refresh()
        Catch
            MessageBox.Show(Err.Description)
        End Try
    End Sub

#End Region
End Class
