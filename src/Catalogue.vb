' TEMPORARY placeholder, replaced by the real form.
Public Class Catalogue
    Inherits System.Windows.Forms.Form
End Class
