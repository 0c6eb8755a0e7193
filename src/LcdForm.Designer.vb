Partial Class LcdForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents LcdPic As System.Windows.Forms.PictureBox

End Class
