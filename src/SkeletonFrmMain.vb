' Skeleton: stands in until this part is written.
Public Class InPW
    Inherits Form
End Class
Partial Class FrmMain
    Private Sub StateChange(ByVal sender As Object, ByVal e As EventArgs)
    End Sub
End Class
