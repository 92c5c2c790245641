' Declares a class with no members here, importing the Crystal Reports engine namespace.
Imports CrystalDecisions.CrystalReports.Engine
Public Class frmImportLST

End Class
