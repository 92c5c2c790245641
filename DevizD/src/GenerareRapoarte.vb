' Builds Crystal Reports report objects for one project. Each public function creates a new
' report, binds it to the shared dsGantt dataset (or to a sorted view of its Task table), fills in
' its named parameters and returns it to the caller without showing it. The beneficiary,
' contractor and investment header values come from the ProiectPM passed to the constructor. Three
' functions return the same BugetComparativ report type and differ only in the title text and in
' the true or false value of the activitate parameter.
Option Compare Text

Imports CrystalDecisions.Shared
Imports GarneTo.ConstructPM

Public Class GenerareRapoarte
    Private ds As dsGantt
    Private _pr As ProiectPM
    ''' <summary>
    ''' Replaced by a new view on each call to GenerareRaportListaActivitati, so the report last
    ''' returned by that function keeps its own view.
    ''' </summary>
    Private dwRapoarte As DataView
    Private contractant As String
    Private beneficiar As String
    Private investitie As String
    ''' <summary>
    ''' The three header strings are read from pr only once, here. The activity list report uses
    ''' these copies, while Fluxuri and Buget read _pr again each time they are called.
    ''' </summary>
    Public Sub New(ByRef ds As dsGantt, ByVal pr As ProiectPM)
        Me.ds = ds
        Me._pr = pr
        investitie = pr.DenumireProiect
        beneficiar = pr.Beneficiar
        contractant = pr.Executant
    End Sub

    Public Function GenerareRaportListaActivitati(ByVal filtru As String) As RaportActivitati
        Dim cr As New RaportActivitati
        dwRapoarte = New DataView(ds.Task)
        ' The row filter is cleared, so every Task row goes into the report.
        dwRapoarte.RowFilter = ""
        ' Sorting by the PozitieGeneral column puts the activities in their general position
        ' order.
        dwRapoarte.Sort = ds.Task.PozitieGeneralColumn.ColumnName
        cr.SetDataSource(dwRapoarte)
        'parametri rapoarte
        Dim crParameterDiscreteValue1 As New ParameterDiscreteValue()
        With crParameterDiscreteValue1
            .Value = beneficiar
        End With
        ' Find looks up the parameter by name within this report, and AddValue sets its current
        ' value.
        cr.ParameterFields.Find("beneficiar", cr.Name).CurrentValues.AddValue(crParameterDiscreteValue1.Value)
        Dim crParameterDiscreteValue2 As New ParameterDiscreteValue()
        With crParameterDiscreteValue2
            .Value = contractant
        End With
        cr.ParameterFields.Find("contractant", cr.Name).CurrentValues.AddValue(crParameterDiscreteValue2.Value)
        Dim crParameterDiscreteValue3 As New ParameterDiscreteValue()
        With crParameterDiscreteValue3
            .Value = investitie
        End With
        cr.ParameterFields.Find("investitia", cr.Name).CurrentValues.AddValue(crParameterDiscreteValue3.Value)
        Dim crParameterDiscreteValue4 As New ParameterDiscreteValue()
        With crParameterDiscreteValue4
            ' filtru appears only in the title. For example, "in curs" gives the title "Lista
            ' activitati (in curs)".
            .Value = "Lista activitati (" + filtru + ")"
        End With
        cr.ParameterFields.Find("Titlu", cr.Name).CurrentValues.AddValue(crParameterDiscreteValue4.Value)

        Return cr
    End Function

    Public Function GenerareRaportBugetComparativ() As BugetComparativ
        Dim cr As New BugetComparativ
        cr.SetDataSource(ds)
        Dim crParameterDiscreteValue1 As New ParameterDiscreteValue()
        With crParameterDiscreteValue1
            .Value = "Buget comparativ"
        End With
        cr.ParameterFields.Find("titlu", cr.Name).CurrentValues.AddValue(crParameterDiscreteValue1.Value)
        Dim crParameterDiscreteValue2 As New ParameterDiscreteValue()
        With crParameterDiscreteValue2
            ' True makes this BugetComparativ report work at activity level.
            ' GenerareRaportResurseCeAuDepasitBugetul passes False instead.
            .Value = True
        End With
        cr.ParameterFields.Find("activitate", cr.Name).CurrentValues.AddValue(crParameterDiscreteValue2.Value)

        Return cr
    End Function

    Public Function GenerareRaportFluxuri() As Fluxuri
        Dim cr As New Fluxuri
        cr.SetDataSource(ds)

        ' SetParameterValue sets a parameter in one call, which replaces the
        ' ParameterDiscreteValue steps used above. These values are read from _pr when the
        ' function runs.
        cr.SetParameterValue("Beneficiar", _pr.Beneficiar)
        cr.SetParameterValue("Contractant", _pr.Executant)
        cr.SetParameterValue("DenumireProiect", _pr.DenumireProiect)

        Return cr
    End Function

    Public Function GenerareRaportActivitatiCeAuDepasitBugetul() As BugetComparativ
        Dim cr As New BugetComparativ
        cr.SetDataSource(ds)
        Dim crParameterDiscreteValue1 As New ParameterDiscreteValue()
        With crParameterDiscreteValue1
            .Value = "Activitati ce au depasit bugetul"
        End With
        cr.ParameterFields.Find("titlu", cr.Name).CurrentValues.AddValue(crParameterDiscreteValue1.Value)
        Dim crParameterDiscreteValue2 As New ParameterDiscreteValue()
        With crParameterDiscreteValue2
            .Value = True
        End With
        cr.ParameterFields.Find("activitate", cr.Name).CurrentValues.AddValue(crParameterDiscreteValue2.Value)

        Return cr
    End Function

    Public Function GenerareRaportResurseCeAuDepasitBugetul() As BugetComparativ
        Dim cr As New BugetComparativ
        cr.SetDataSource(ds)
        Dim crParameterDiscreteValue1 As New ParameterDiscreteValue()
        With crParameterDiscreteValue1
            .Value = "Resurse ce au depasit bugetul"
        End With
        cr.ParameterFields.Find("titlu", cr.Name).CurrentValues.AddValue(crParameterDiscreteValue1.Value)
        Dim crParameterDiscreteValue2 As New ParameterDiscreteValue()
        With crParameterDiscreteValue2
            ' False is the only difference from the two activity-level BugetComparativ functions,
            ' apart from the title.
            .Value = False
        End With
        cr.ParameterFields.Find("activitate", cr.Name).CurrentValues.AddValue(crParameterDiscreteValue2.Value)

        Return cr
    End Function

    Public Function GenerareRaportBuget() As Buget
        Dim cr As New Buget
        cr.SetDataSource(ds)
        ' Uses the same three header parameters as GenerareRaportFluxuri, also read from _pr at
        ' call time.
        cr.SetParameterValue("Beneficiar", _pr.Beneficiar)
        cr.SetParameterValue("Contractant", _pr.Executant)
        cr.SetParameterValue("DenumireProiect", _pr.DenumireProiect)
        Return cr
    End Function

End Class
