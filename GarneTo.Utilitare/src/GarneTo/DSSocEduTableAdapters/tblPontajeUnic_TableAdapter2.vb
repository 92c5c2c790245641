Imports GarneTo.Utilitare
Imports System.Data.SqlClient
Imports GarneTo.DBUtile
Imports GarneTo.FunctiiUtile


Namespace Global.GarneTo.DSSocEduTableAdapters

End Namespace
