Imports GarneTo.Utilitare
Namespace Global.GarneTo.DSSocEduTableAdapters

    Partial Public Class tblTemplateContractTableAdapter

    End Class

End Namespace
