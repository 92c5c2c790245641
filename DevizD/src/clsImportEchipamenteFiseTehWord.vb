' Sets up an import that reads tables out of a Word document into DataTables. The constructor
' stores a parameter list, and MySetup takes the import mode from it, builds the two table schemas
' and, in the mode that covers both kinds of import, loads the file whose path is at index 2.
' citireContinutTabel walks every cell of a Word table and gives each table its own copy of the
' ten-column template.
Imports Microsoft.Office.Interop

Partial Public Class clsImportEchipamenteFiseTehWord
    ''' <summary>
    ''' Schema from creareDataTable: an integer table code, a string table type and two integer
    ''' codes.
    ''' </summary>
    Dim _dtProprietati As New DataTable("Proprietati")
    ''' <summary>
    ''' Template of ten string columns, copied per Word table in citireContinutTabel.
    ''' </summary>
    Dim _dtGeneric As New DataTable("Generic")

    Dim _HashInfo As Hashtable = New Hashtable

    ''' <summary>
    ''' Used as an ArrayList: index 4 holds the import mode and index 2 the file path.
    ''' </summary>
    Dim _param As Object 'pt ca fac atatea parametrii
    Enum _tipImportFisiere
        numaiEchipamente
        ambele
        numaiFisele
    End Enum

    Sub New(ByRef bgw As ComponentModel.BackgroundWorker, ByVal param As Object)
        ' Must be set before MySetup, which reads it.
        _param = param
        MySetup(bgw)
    End Sub


    Private _tipImport As _tipImportFisiere
    Private Sub MySetup(ByRef bgw As ComponentModel.BackgroundWorker)
        ' Index 4 must convert to the enum, e.g. 1 gives ambele; a non-ArrayList param throws
        ' here.
        _tipImport = CType(CType(_param, ArrayList)(4), _tipImportFisiere)
        ' Columns must exist before any file is read.
        creareDataTable()

        ' The other two modes load nothing here.
        If _tipImport = _tipImportFisiere.ambele Then
            incarcaFisierEchipamenteInDataSet(CType(_param, ArrayList)(2).ToString)
        End If

    End Sub


    Private Sub incarcaFisierEchipamenteInDataSet(ByVal caleFisier As String)

        citireFisierWord(caleFisier)

    End Sub


    Private Sub creareDataTable()
        _dtProprietati.Columns.Add("codTabel", Type.GetType("System.Int32"))
        _dtProprietati.Columns.Add("TipTabel", Type.GetType("System.String"))
        _dtProprietati.Columns.Add("codParinteEchipament", Type.GetType("System.Int32"))
        _dtProprietati.Columns.Add("codFrateMaiMare", Type.GetType("System.Int32"))


        _dtGeneric.Columns.Add("col1", Type.GetType("System.String"))
        _dtGeneric.Columns.Add("col2", Type.GetType("System.String"))
        _dtGeneric.Columns.Add("col3", Type.GetType("System.String"))
        _dtGeneric.Columns.Add("col4", Type.GetType("System.String"))
        _dtGeneric.Columns.Add("col5", Type.GetType("System.String"))
        _dtGeneric.Columns.Add("col6", Type.GetType("System.String"))
        _dtGeneric.Columns.Add("col7", Type.GetType("System.String"))
        _dtGeneric.Columns.Add("col8", Type.GetType("System.String"))
        _dtGeneric.Columns.Add("col9", Type.GetType("System.String"))
        _dtGeneric.Columns.Add("col10", Type.GetType("System.String"))

    End Sub


    Private Sub citireContinutTabel(ByRef WordTable As Word.Table)
        Dim dtTemp As DataTable = _dtGeneric.Copy
        ' Word rows and columns are numbered from 1.
        For I As Integer = 1 To WordTable.Rows.Count Step 1
            For c As Integer = 1 To WordTable.Columns.Count Step 1
                ' With merged cells some grid positions have no cell and Cell raises an error, so
                ' that position is skipped.
                Try
                    Dim val As String = WordTable.Cell(I, c).Range.Text

                Catch ex As Exception
                    Continue For
                End Try

            Next
        Next

    End Sub


End Class
