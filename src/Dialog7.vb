' TEMPORARY placeholder, replaced by the real form.
Public Class Dialog7
    Inherits System.Windows.Forms.Form
End Class
