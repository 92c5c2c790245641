' Builds Crystal Reports report objects from one shared pmDataSet, filling each with data and
' parameter values before returning it to the caller. The constructor reads the first Proiect row
' once and caches the investment name, beneficiary and contractor as strings, which the
' activity-list and resource-list reports pass on as parameters. Most reports are bound to the
' whole dataset, while the activity list is bound to a filtered DataView. The resource list first
' rebuilds the ListaResurse table of the shared dataset on each call, from displayed activities
' and their attached resources.
Option Strict On
Option Explicit On 

Imports GarneTo.PMClase
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Public Class GenerareRapoarte

    ''' <summary>
    ''' The constructor stores the passed reference, so report methods read the dataset's contents
    ''' as they are at call time.
    ''' </summary>
    Private ds As GarneTo.PMDatasets.pmDataSet
    Private dwRapoarte As DataView
    ''' <summary>
    ''' Set once in the constructor; a DBNull column becomes an empty string, so the report
    ''' parameters always receive a string.
    ''' </summary>
    Private contractant, beneficiar, investitie As String

    Public Sub New(ByRef ds As GarneTo.PMDatasets.pmDataSet)
        Me.ds = ds
        ' se completeaza tabela Proiect
        If IsDBNull(Me.ds.Proiect.Select()(0).Item("denumireProiect")) Then
            Me.investitie = ""
        Else
            Me.investitie = Me.ds.Proiect.Select()(0).Item("denumireProiect").ToString
        End If
        If IsDBNull(Me.ds.Proiect.Select()(0).Item("beneficiar")) Then
            Me.beneficiar = ""
        Else
            Me.beneficiar = Me.ds.Proiect.Select()(0).Item("beneficiar").ToString
        End If
        If IsDBNull(Me.ds.Proiect.Select()(0).Item("contractant")) Then
            Me.contractant = ""
        Else
            Me.contractant = Me.ds.Proiect.Select()(0).Item("contractant").ToString
        End If

    End Sub


    Private Sub IncarcaActivitati()
        ' se incarca datele de la radacina in jos
        Dim ats As GarneTo.PMDatasets.pmDataSet.ActivitateRow()
        Dim atc As GarneTo.PMDatasets.pmDataSet.ActivitateDataTable = New GarneTo.PMDatasets.pmDataSet.ActivitateDataTable
        ' Keeps rows with codObiect 0 that are displayed and have idSalvare 99.
        ats = CType(ds.Activitate.Select("codObiect=0 AND afisata=True AND idSalvare=" & 99 & ""), GarneTo.PMDatasets.pmDataSet.ActivitateRow())
        Dim row As GarneTo.PMDatasets.pmDataSet.ActivitateRow
        For Each row In ats
            atc.AddActivitateRow(row)
        Next

    End Sub

    Private Sub IncarcaActivitatiRecursiv(ByRef at As GarneTo.PMDatasets.pmDataSet.ActivitateDataTable)

    End Sub

    ''' <summary>
    ''' filtru only goes into the report title, e.g. filtru "toate" gives "Lista activitati
    ''' (toate)"; the rows shown are set by the fixed RowFilter below.
    ''' </summary>
    Public Function GenerareRaportListaActivitati(ByVal filtru As String) As RaportActivitati
        Dim rapActivitati As New RaportActivitati
        Dim tab As New DataTable
        ' se filtreaza datele dupa conditia data
        dwRapoarte = New DataView(CType(ds.Activitate, DataTable))
        dwRapoarte.RowFilter = "(idSalvare = " & 99 & ") AND afisata = true"
        rapActivitati.SetDataSource(dwRapoarte)

        ' se seteaza parametrii raportului
        Dim parFieldBeneficiar As New ParameterDiscreteValue
        parFieldBeneficiar.Value = beneficiar
        ' Names passed to Find must match parameters defined in the report; the investment value
        ' goes to the parameter named investitia.
        rapActivitati.ParameterFields.Find("beneficiar", rapActivitati.Name).CurrentValues.AddValue(parFieldBeneficiar.Value)

        Dim parFieldContractant As New ParameterDiscreteValue
        parFieldContractant.Value = contractant
        rapActivitati.ParameterFields.Find("contractant", rapActivitati.Name).CurrentValues.AddValue(parFieldContractant.Value)

        Dim parFieldInvestitie As New ParameterDiscreteValue
        parFieldInvestitie.Value = investitie
        rapActivitati.ParameterFields.Find("investitia", rapActivitati.Name).CurrentValues.AddValue(parFieldInvestitie.Value)

        Dim parField As New ParameterDiscreteValue
        parField.Value = "Lista activitati (" & filtru & ")"
        rapActivitati.ParameterFields.Find("Titlu", rapActivitati.Name).CurrentValues.AddValue(parField.Value)

        Return rapActivitati
    End Function

    ''' <summary>
    ''' BugetComparativ is used by three methods that differ only in the titlu and activitate
    ''' parameters: this one and the over-budget activities report pass activitate True, the
    ''' over-budget resources report passes False.
    ''' </summary>
    Public Function GenerareRaportBugetComparativ() As BugetComparativ
        Dim raport As New BugetComparativ
        raport.SetDataSource(ds)
        Dim parField As New ParameterDiscreteValue
        parField.Value = "Buget comparativ"
        raport.ParameterFields.Find("titlu", raport.Name).CurrentValues.AddValue(parField.Value)
        Dim parField1 As New ParameterDiscreteValue
        parField1.Value = True
        raport.ParameterFields.Find("activitate", raport.Name).CurrentValues.AddValue(parField1.Value)
        Return raport
    End Function

    ''' <summary>
    ''' Fluxuri and Buget receive the whole dataset and no parameters.
    ''' </summary>
    Public Function GenerareRaportFluxuri() As Fluxuri
        Dim raport As New Fluxuri
        raport.SetDataSource(ds)
        Return raport
    End Function

    Public Function GenerareRaportActivitatiCeAuDepasitBugetul() As BugetComparativ
        Dim raport As New BugetComparativ
        raport.SetDataSource(ds)
        Dim parField As New ParameterDiscreteValue
        parField.Value = "Activitati ce au depasit bugetul"
        raport.ParameterFields.Find("titlu", raport.Name).CurrentValues.AddValue(parField.Value)
        Dim parField1 As New ParameterDiscreteValue
        parField1.Value = True
        raport.ParameterFields.Find("activitate", raport.Name).CurrentValues.AddValue(parField1.Value)
        Return raport
    End Function

    Public Function GenerareRaportResurseCeAuDepasitBugetul() As BugetComparativ
        Dim raport As New BugetComparativ
        raport.SetDataSource(ds)
        Dim parField As New ParameterDiscreteValue
        parField.Value = "Resurse ce au depasit bugetul"
        raport.ParameterFields.Find("titlu", raport.Name).CurrentValues.AddValue(parField.Value)
        Dim parField1 As New ParameterDiscreteValue
        parField1.Value = False
        raport.ParameterFields.Find("activitate", raport.Name).CurrentValues.AddValue(parField1.Value)
        Return raport
    End Function

    Public Function GenerareRaportBuget() As Buget
        Dim raport As New Buget
        raport.SetDataSource(ds)
        Return raport
    End Function

    ''' <summary>
    ''' Selects displayed activities with idSalvare 99, gathers their attached resources of type
    ''' tipRes, merges them by idResursa into ListaResurse, then binds the report to the dataset.
    ''' </summary>
    Public Function GenerareRaportListaResurse(ByVal tipRes As TipResursa, ByVal filtru As String) As ListaResurse
        Dim raport As New ListaResurse
        ' se sterg toate items ale tabelei virtuale listaresurse
        ds.ListaResurse.Clear()

        ' Built as a comma list of activity ids for an IN clause, e.g. ids 3, 7 and 9 give "(3, 7,
        ' 9)"; i tells whether a separator is needed before the next id.
        Dim conditieFiltrareResurse As String = "("
        Dim i As Integer = 0
        Dim conditieFiltrareActivitati As String = "afisata = true AND idSalvare=" & 99 & ""
        Dim atds() As GarneTo.PMDatasets.pmDataSet.ActivitateRow
        atds = CType(ds.Activitate.Select(conditieFiltrareActivitati), GarneTo.PMDatasets.pmDataSet.ActivitateRow())
        ' cat timp mai are activitati in selectia activitatilor
        Dim at As GarneTo.PMDatasets.pmDataSet.ActivitateRow
        For Each at In atds
            If i > 0 Then
                conditieFiltrareResurse += ", " & at.idActivitate.ToString
            Else
                conditieFiltrareResurse &= at.idActivitate.ToString
            End If
            i += 1
        Next
        conditieFiltrareResurse &= ")"
        Dim rows() As GarneTo.PMDatasets.pmDataSet.AtasataRow
        ' With no matching activities the list would be the empty "()", so no select is run
        ' and no attached resource is taken.
        If atds.Length <> 0 Then
            ' The resource type is compared as the integer value of the TipResursa enum.
            rows = CType(ds.Atasata.Select("idActivitate IN " & conditieFiltrareResurse & " AND tip = " & CInt(tipRes).ToString & "  AND idSalvare=" & 99 & ""), GarneTo.PMDatasets.pmDataSet.AtasataRow())
        Else
            rows = New GarneTo.PMDatasets.pmDataSet.AtasataRow() {}
        End If
        Dim r As GarneTo.PMDatasets.pmDataSet.AtasataRow
        Dim res As GarneTo.PMDatasets.pmDataSet.ListaResurseRow
        ' se vor aduna toate resursele cu acelasi id
        For Each r In rows
            ' Lookup by idResursa means each resource gets one row; a repeat adds its quantity,
            ' e.g. two attachments of resource 5 with cantitate 2 and 3 give one row with
            ' cantitate 5. Name, price, type and unit come from the first attachment met.
            res = ds.ListaResurse.FindByidResursa(r.idResursa)
            If Not (res Is Nothing) Then
                res.cantitate += r.cantitate
            Else
                res = ds.ListaResurse.NewListaResurseRow
                ' se trec  in tabela datele ce
                res.cantitate = r.cantitate
                res.denumire = r.denumireRes
                res.idResursa = r.idResursa
                res.pret = r.pret
                ' tip is narrowed to a byte for the ListaResurse column.
                res.tip = CByte(r.tip)
                res.um = r.um
                ' se adauga randul ne a mai fiind in datatble -ul 'listaresurse'
                ds.ListaResurse.AddListaResurseRow(res)
            End If
        Next
        ' Bound only after ListaResurse is filled, so the report reads the merged rows.
        raport.SetDataSource(ds)
        Dim parFieldBeneficiar As New ParameterDiscreteValue
        parFieldBeneficiar.Value = beneficiar
        raport.ParameterFields.Find("beneficiar", raport.Name).CurrentValues.AddValue(parFieldBeneficiar.Value)

        Dim parFieldContractant As New ParameterDiscreteValue
        parFieldContractant.Value = contractant
        raport.ParameterFields.Find("contractant", raport.Name).CurrentValues.AddValue(parFieldContractant.Value)

        Dim parFieldInvestitie As New ParameterDiscreteValue
        parFieldInvestitie.Value = investitie
        raport.ParameterFields.Find("investitia", raport.Name).CurrentValues.AddValue(parFieldInvestitie.Value)

        Dim parField As New ParameterDiscreteValue
        ' The title names the resource type chosen by tipRes and appends filtru, e.g. manopera
        ' with filtru "etapa 1" gives "Lista manopera (etapa 1)".
        Select Case tipRes
            Case TipResursa.material
                parField.Value = "Lista materiale (" & filtru & ")"
            Case TipResursa.manopera
                parField.Value = "Lista manopera (" & filtru & ")"
            Case TipResursa.utilaj
                parField.Value = "Lista utilaje (" & filtru & ")"
            Case TipResursa.transport
                parField.Value = "Lista transporturi (" & filtru & ")"
            Case TipResursa.echipamente
                parField.Value = "Lista echipamente (" & filtru & ")"
        End Select
        raport.ParameterFields.Find("Titlu", raport.Name).CurrentValues.AddValue(parField.Value)
        Return raport
    End Function
End Class
