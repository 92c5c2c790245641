Imports GarneTo.Utilitare
Namespace Global.GarneTo.DSSocEduTableAdapters

    Partial Public Class tblPredarePrimireTableAdapter

    End Class

End Namespace
