<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The program's default instances, made fresh for each test.
''' </summary>
Friend Module TestApp
    ''' <summary>
    ''' A new default Form1, shown as the application framework shows it, so that Load has laid
    ''' out the boxes. Windows an earlier test left open are closed first.
    ''' </summary>
    Function NewMainForm() As Form1
        For Each w As Form In New ArrayList(Application.OpenForms)
            w.Dispose()
        Next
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

    ''' <summary>
    ''' Answers the dialog's next ShowDialog with path as a person would: a timer types it into the
    ''' file name box of Mono's dialog and clicks the dialog's open button.
    ''' </summary>
    Sub AnswerFileDialog(ByVal dialog As FileDialog, ByVal path As String)
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               t.Stop()
                               Dim bf = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
                               CType(GetType(FileDialog).GetField("fileNameComboBox", bf).GetValue(dialog), Control).Text = path
                               CType(GetType(FileDialog).GetField("openSaveButton", bf).GetValue(dialog), Button).PerformClick()
                           End Sub
        t.Start()
    End Sub

    ''' <summary>
    ''' Raises a control's event through its protected On... method, as Windows Forms does.
    ''' </summary>
    Sub Raise(ByVal c As Control, ByVal method As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {e})
    End Sub

    ''' <summary>
    ''' Drops a file on the control, as from a file manager.
    ''' </summary>
    Sub DropFile(ByVal c As Control, ByVal path As String)
        Dim data As New DataObject(DataFormats.FileDrop, New String() {path})
        Raise(c, "OnDragDrop", New DragEventArgs(data, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
    End Sub
End Module
