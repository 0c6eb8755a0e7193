' A page the tree opens; its content is not in the project.
Public Class Frm_Current
    Inherits System.Windows.Forms.Form
End Class
