' Stand-in for the one member of Microsoft.JScript that Form1.SetImageTitle calls; that assembly
' is not in Mono and no registry serves it. Written from its caller, not from the original.
Namespace Global.Microsoft.JScript

    Public NotInheritable Class StringPrototype

        ''' <summary>
        ''' The part of thisob from the 0-based start, at most length characters; a start past the
        ''' end gives an empty string.
        ''' </summary>
        Public Shared Function substr(ByVal thisob As Object, ByVal start As Double, ByVal length As Object) As String
            Dim s As String = CStr(thisob)
            Dim first As Integer = CInt(Math.Max(0, Math.Min(start, s.Length)))
            Return s.Substring(first, Math.Max(0, Math.Min(CInt(length), s.Length - first)))
        End Function
    End Class
End Namespace
