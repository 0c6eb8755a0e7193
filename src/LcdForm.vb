' Each time the form repaints, it draws a fixed red prompt asking the user to select a controller
' type.
Imports System.Drawing.Drawing2D
Partial Public Class LcdForm

    Private Sub LcdForm_Paint(ByVal sender As System.Object, _
                    ByVal e As System.Windows.Forms.PaintEventArgs) _
                    Handles Me.Paint
        Dim cmdx, cmdy As Byte
        cmdx = 159
        cmdy = 52
        ' Using disposes the font after each paint, since Paint can run many times.
        Using LcdFont As New Font("Arial", 15, FontStyle.Bold)
            e.Graphics.DrawString("Please Select ContorlType", LcdFont, Brushes.Red, cmdx, cmdy)
        End Using

    End Sub

End Class
