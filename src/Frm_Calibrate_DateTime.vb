' A page the tree opens; its content is not in the project.
Public Class Frm_Calibrate_DateTime
    Inherits System.Windows.Forms.Form
End Class
