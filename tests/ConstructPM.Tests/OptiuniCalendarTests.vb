Imports GarneTo.ConstructPM
Imports GarneTo.PMDatasets

''' <summary>
''' The calendar options of the project properties (frmOptiuniCalendar over the project's
''' pmDataSet): OK writes the checked days with their hours into zileLucratoare.
''' </summary>
Public Class OptiuniCalendarTests

    <Fact>
    Public Sub Ok_ZileSalvateDoarCaCifre_SeScriuCuOreleStandard()
        Dim ds As pmDataSet = Proiect.Nou()
        ds.Proiect(0).zileLucratoare = "135"
        Using ferestre As New FerestreModale(), frm As New frmOptiuniCalendar(ds)
            frm.Show()
            CType(frm.Controls.Find("btnOk", True)(0), Button).PerformClick()
            Assert.Empty(ferestre.Mesaje)
        End Using
        Assert.Equal("1-8-3-8-5-8", ds.Proiect(0).zileLucratoare)
    End Sub

End Class
