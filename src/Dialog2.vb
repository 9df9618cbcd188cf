' TEMPORARY placeholder, replaced by the real form.
Public Class Dialog2
    Inherits System.Windows.Forms.Form
End Class
