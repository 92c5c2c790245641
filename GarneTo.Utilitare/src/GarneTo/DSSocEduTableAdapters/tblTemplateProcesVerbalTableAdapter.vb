Imports GarneTo.Utilitare
Namespace Global.GarneTo.DSSocEduTableAdapters


    Partial Public Class tblTemplateProcesVerbalTableAdapter

    End Class

End Namespace
