Partial Class frmFormatareCheckBox
    Inherits System.Windows.Forms.Form

End Class
