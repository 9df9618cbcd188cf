' TEMPORARY placeholder, replaced by the real form.
Public Class Dialog5
    Inherits System.Windows.Forms.Form
End Class
