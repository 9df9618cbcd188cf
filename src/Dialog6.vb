' TEMPORARY placeholder, replaced by the real form.
Public Class Dialog6
    Inherits System.Windows.Forms.Form
End Class
