Imports GarneTo.Utilitare
Namespace Global.GarneTo.DSSocEduTableAdapters


End Namespace
