''' <summary>
''' The CPV codes and work categories of a structure (updateDBClient 169.0022): the Structura
''' columns that hold them and the two lists they are chosen from, which the step fills from
''' CPVCategorii.xml.
''' </summary>
Public Class agCPV

    Public Shared ReadOnly Property sqlAddColsInStructura() As String
        Get
            Return "ALTER TABLE Structura ADD codCPV nvarchar(240) NULL, CPV nvarchar(400) NULL, " & _
                   "codCategorieLucrari nvarchar(240) NULL, CategorieLucrari nvarchar(400) NULL"
        End Get
    End Property

    Public Shared ReadOnly Property sqlCreateTblCPVStructura() As String
        Get
            Return "CREATE TABLE CPV_Structura (codCpv nvarchar(240) NULL, Denumire nvarchar(400) NULL)"
        End Get
    End Property

    Public Shared ReadOnly Property sqlCreateTblCategoriiLucrariStructura() As String
        Get
            Return "CREATE TABLE Categorii_Lucrari_Structura (codCategorie nvarchar(240) NULL, Denumire nvarchar(400) NULL)"
        End Get
    End Property

End Class
