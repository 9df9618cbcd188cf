<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The program's default instances, made fresh for each test.
''' </summary>
Friend Module TestApp
    ''' <summary>
    ''' A new default Form1, shown as the application framework shows it, so that Load has laid
    ''' out the boxes.
    ''' </summary>
    Function NewMainForm() As Form1
        WaterColorFrameSimulator.My.MyProject.Forms.Form1 = Nothing
        Dim f As Form1 = WaterColorFrameSimulator.My.MyProject.Forms.Form1
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>
    ''' A bitmap of one colour, saved as a PNG file in the temporary folder.
    ''' </summary>
    Function SavePicture(ByVal name As String, ByVal w As Integer, ByVal h As Integer, ByVal c As Color) As String
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), name)
        Using bm As New Bitmap(w, h), g As Graphics = Graphics.FromImage(bm)
            g.Clear(c)
            bm.Save(path, Imaging.ImageFormat.Png)
        End Using
        Return path
    End Function

    ''' <summary>
    ''' What the control paints, through its own Paint handlers.
    ''' </summary>
    Function Painted(ByVal c As Control) As Bitmap
        Dim bm As New Bitmap(c.Width, c.Height)
        c.DrawToBitmap(bm, New Rectangle(0, 0, c.Width, c.Height))
        Return bm
    End Function
End Module
