' Builds a current-price export package and hands it off for FTP upload, driving the whole run
' from the constructor on a BackgroundWorker. The constructor stores the target folder, package
' version and worker, prepares the version tables, then runs each selected category step and
' reports progress after each one. For materials, validated priced rows are read from
' MaterialTehnologic and paired with a one-row version table in a DataSet. That DataSet is
' archived to an .ispamt file and passed to the upload helper. The fields cale, versiune and
' denPachet carry state between these steps.
Option Compare Text

Imports System.Data.SqlClient
Imports System.ComponentModel
Imports GarneTo.Utilitare
Imports GarneTo.FormatareControale

Public Class clsExportPreturiActualeIntern
    ''' <summary>
    ''' Export al preturilor actuale intr-un pachet care se va unpload pe FTP
    ''' </summary>
    ''' <param name="exportMat">daca se doreste exportarea materialelor</param>
    ''' <param name="exportMan">daca se doreste exportarea manoperei</param>
    ''' <param name="exportUtil">daca se doreste exportarea utilajelor</param>
    ''' <param name="exportTran">daca se doreste exportarea transporturilor</param>
    ''' <param name="bgw">backgroundworker-ul pe care ruleaza metoda de fata</param>
    Public Sub New(ByVal exportMat As Boolean, ByVal exportMan As Boolean, ByVal exportUtil As Boolean, ByVal exportTran As Boolean, ByRef bgw As BackgroundWorker, ByVal calea As String, ByVal versiunePachet As String)
        ' The fields must be set before any export step runs, because exportMateriale and
        ' UrcaPeFTP read cale, versiune and denPachet.
        cale = calea
        versiune = versiunePachet
        bgo = bgw
        ' Columns have to exist before exportMateriale adds its version row, or Rows.Add would
        ' have no columns to fill.
        addColoaneVersiune()
        If exportMat = True Then
            exportMateriale()
        End If
        ' ReportProgress throws InvalidOperationException unless the worker's
        ' WorkerReportsProgress is true. Progress advances 50, 60, 70, 99 whether or not each
        ' category was selected.
        bgo.ReportProgress(50)
        If exportMan = True Then
            exportManopera()
        End If
        bgo.ReportProgress(60)
        If exportUtil = True Then
            exportUtilaj()
        End If
        bgo.ReportProgress(70)
        If exportTran = True Then
            exportTransport()
        End If
        bgo.ReportProgress(99)
    End Sub

    ''' <summary>
    ''' Filled by exportMateriale and then moved into that call's DataSet. A DataTable can belong to
    ''' only one DataSet, so materials can be exported once per instance.
    ''' </summary>
    Private _tblPA_MaterialTehnologic As New DataTable("PreturiActuale_MaterialTehnologic")
    Private _tblVersiuneMat As New DataTable("XmlCompatibil")
    Private _tblVersiuneMan As New DataTable("XmlCompatibil")
    Private _tblVersiuneUt As New DataTable("XmlCompatibil")
    Private _tblVersiuneTr As New DataTable("XmlCompatibil")
    Private cnn As SqlConnection
    Private adp As SqlDataAdapter = Nothing
    Private cale As String
    Private versiune As String
    Private denPachet As String
    Private bgo As BackgroundWorker

    ''' <summary>
    ''' Each column is added without a type and so defaults to String. The Now() and enum values in
    ''' the version row are therefore stored as text.
    ''' </summary>
    Private Sub addColoaneVersiune()
        _tblVersiuneMat.Columns.Add("versiuneXmlCompatibila")
        _tblVersiuneMat.Columns.Add("codPachet")
        _tblVersiuneMat.Columns.Add("Data")
        _tblVersiuneMat.Columns.Add("TipCategorie")
        _tblVersiuneMat.Columns.Add("Tipfisier")
        _tblVersiuneMat.Columns.Add("DenumirePachetOriginala")
        _tblVersiuneMat.Columns.Add("codMaxPachet")
        _tblVersiuneMat.Columns.Add("Versiune")

        _tblVersiuneMan.Columns.Add("versiuneXmlCompatibila")
        _tblVersiuneMan.Columns.Add("codPachet")
        _tblVersiuneMan.Columns.Add("Data")
        _tblVersiuneMan.Columns.Add("TipCategorie")
        _tblVersiuneMan.Columns.Add("Tipfisier")
        _tblVersiuneMan.Columns.Add("DenumirePachetOriginala")
        _tblVersiuneMan.Columns.Add("codMaxPachet")
        _tblVersiuneMan.Columns.Add("Versiune")

        _tblVersiuneUt.Columns.Add("versiuneXmlCompatibila")
        _tblVersiuneUt.Columns.Add("codPachet")
        _tblVersiuneUt.Columns.Add("Data")
        _tblVersiuneUt.Columns.Add("TipCategorie")
        _tblVersiuneUt.Columns.Add("Tipfisier")
        _tblVersiuneUt.Columns.Add("DenumirePachetOriginala")
        _tblVersiuneUt.Columns.Add("codMaxPachet")
        _tblVersiuneUt.Columns.Add("Versiune")

        _tblVersiuneTr.Columns.Add("versiuneXmlCompatibila")
        _tblVersiuneTr.Columns.Add("codPachet")
        _tblVersiuneTr.Columns.Add("Data")
        _tblVersiuneTr.Columns.Add("TipCategorie")
        _tblVersiuneTr.Columns.Add("Tipfisier")
        _tblVersiuneTr.Columns.Add("DenumirePachetOriginala")
        _tblVersiuneTr.Columns.Add("codMaxPachet")
        _tblVersiuneTr.Columns.Add("Versiune")
    End Sub


    Private Sub exportMateriale()
        Dim are As Boolean = False


        ' Open sits outside the Try, so if the connection fails the Finally block never runs and
        ' the exception propagates unchanged.
        cnn = New SqlConnection(utilDB.dataBaseConnectionString)
        cnn.Open()

        Try
            Dim sql As String

            ' Takes materials with codes below 50000000 or above 100000000, a positive price and
            ' Validat_DC = 1. For example, code 60000000 is excluded. A null or empty supplier is
            ' replaced by a fixed name, and every row gets the same constant price-type label.
            sql = " SELECT M.codMaterial, M.UM, M.PretulMeu_DC As PretActual, M.MonedaPretulMeu_DC As MonedaPretActual, " & _
                  "        'PA: VelleVia' As TipPretActual, CASE WHEN FurnizorPretActual IS NULL OR FurnizorPretActual='' " & _
                  "                                              THEN 'VelleVia' " & _
                  "                                              ELSE FurnizorPretActual " & _
                  "                                              END As FurnizorPretActual, " & _
                  "        M.DataValidare_DC AS DataPretActual " & vbCrLf & _
                  " FROM MaterialTehnologic M " & _
                  "   WHERE (M.codMaterial<50000000 OR M.codMaterial>100000000) AND " & _
                  "       (NOT M.PretulMeu_DC Is NULL AND M.PretulMeu_DC>0) AND " & _
                  "         M.Validat_DC = 1 " & _
                  " "

            adp = New SqlDataAdapter("", cnn)
            adp.SelectCommand.CommandText = sql
            adp.Fill(_tblPA_MaterialTehnologic)

            'populare informatii versiune

            Dim versiuneXMLCompatibila As String
            versiuneXMLCompatibila = "328"
            ' With versiune "5": denPachet is "pa_materiale_v_5", codPachet is
            ' "PA_MAT_Materiale_V5", and the file is cale\PA_MAT_Materiale_V5.ispamt.
            denPachet = "pa_materiale_v_" & versiune

            Dim codPachet As String
            codPachet = "PA_MAT_Materiale_V" & versiune


            ' Clearing first keeps the version table to exactly one row describing this package.
            _tblVersiuneMat.Rows.Clear()
            ' Values follow the column order from addColoaneVersiune, with codMaxPachet fixed at
            ' 0.
            _tblVersiuneMat.Rows.Add(versiuneXMLCompatibila, codPachet, Now(), enum_tipCategorieOferteSauNorme.Norme, enum_tipContinut_fisier_arhiva.pretObiect, denPachet, 0, versiune)

            Dim mysqlF As New clsMysqlFunctii(denPachet, codPachet, denPachet & ".ispamt", Now(), "", 0, GarneTo.Utilitare.Optim.getIntegerValue(versiune))

            Dim ds As New DataSet("PA_Materiale")
            ds.Tables.Add(_tblPA_MaterialTehnologic)
            ds.Tables.Add(_tblVersiuneMat)

            '################################################################################################
            Dim arhiv As New clsArhiveP
            Dim arhivaXml As String = arhiv.arhivaXmlOf
            Arhivare.arhiveaza(cale & "\" & codPachet & ".ispamt", ds, False, "", arhivaXml)

            '################################################################################################
            'Urcare fisier PA_MAT_Materiale_V pe FTP
            UrcaPeFTP(cale & "\" & codPachet & ".ispamt", ".ispamt")
            '################################################################################################

        Catch ex As Exception
            ' Callers receive a plain Exception carrying only the original message, without the
            ' original type or stack trace.
            Throw New Exception(ex.Message)
        Finally
            ' Runs after both success and failure of the fill, archive or upload, so the
            ' connection opened above is closed either way.
            cnn.Close()
        End Try

    End Sub

    Private Sub exportManopera()


    End Sub

    Private Sub exportUtilaj()

    End Sub

    Private Sub exportTransport()

    End Sub

    ''' <summary>
    ''' Reads denPachet, so it must run after exportMateriale has assigned that field.
    ''' </summary>
    Private Sub UrcaPeFTP(ByVal numeFisierManifestZip As String, ByVal ext As String)
        ' The file path, package name and extension go only into the clsFtpIntern constructor, and
        ' nothing else is called on the object here.
        Dim clsFtpExportDate As New clsFtpIntern(numeFisierManifestZip, denPachet, ext)
    End Sub

End Class
