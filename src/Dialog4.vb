' TEMPORARY placeholder, replaced by the real form.
Public Class Dialog4
    Inherits System.Windows.Forms.Form
End Class
