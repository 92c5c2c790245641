Imports GarneTo.ConstructPM
Imports GarneTo.PMDatasets

''' <summary>
''' The recurring-activity dialog: OK adds a summary activity under the chosen parent and one
''' activity under it for each occurrence of the pattern, into the project's dataset.
''' </summary>
Public Class AddActRecTests

    Private Shared Function Control(Of T As Control)(ByVal frm As Form, ByVal nume As String) As T
        Return CType(frm.Controls.Find(nume, True)(0), T)
    End Function

    ''' <summary>Fills the dialog with a name and a count of occurrences, lets arrange pick the pattern, and presses OK.</summary>
    Private Shared Sub Adauga(ByVal ds As pmDataSet, ByVal codObiect As Long, ByVal aparitii As Integer, ByVal arrange As Action(Of Form))
        Using frm As New AddActRec(ds, codObiect, -1), ferestre As New FerestreModale()
            frm.Show()
            Control(Of TextBox)(frm, "txtDenumireActivitate").Text = "Inspectie"
            Control(Of RadioButton)(frm, "rbOprire").Checked = True
            Control(Of NumericUpDown)(frm, "nudAp").Value = aparitii
            arrange(frm)
            Control(Of Button)(frm, "btnOK").PerformClick()
            Assert.Empty(ferestre.Mesaje)
        End Using
    End Sub

    Private Shared Function Aparitii(ByVal ds As pmDataSet) As pmDataSet.ActivitateRow()
        Dim sumar As pmDataSet.ActivitateRow = ds.Activitate.Select("denumire = 'Inspectie'").Cast(Of pmDataSet.ActivitateRow)().Single()
        Return ds.Activitate.Select("codObiect = " & sumar.idActivitate, "indexInParent").Cast(Of pmDataSet.ActivitateRow)().ToArray()
    End Function

    <Fact>
    Public Sub Zilnic_SubOActivitateFaraCopii_AdaugaSumarulPrimulSubEa()
        Dim ds As pmDataSet = Proiect.Nou()
        ds.WBS.AddWBSRow(3, "numeric")
        ' Finisaje (4) has no activities under it yet.
        Adauga(ds, 4, 2, Sub(frm) Control(Of RadioButton)(frm, "rbZi").Checked = True)

        Dim sumar As pmDataSet.ActivitateRow = ds.Activitate.Select("denumire = 'Inspectie'").Cast(Of pmDataSet.ActivitateRow)().Single()
        Assert.Equal(4, sumar.codObiect)
        Assert.Equal(1, sumar.indexInParent)
        Assert.Equal({Proiect.Luni, Proiect.Luni.AddDays(1)}, Aparitii(ds).Select(Function(r) r.dataInceput.Date))
    End Sub

    <Fact>
    Public Sub Saptamanal_PornitIntrOZiAleasa_IncepeChiarInZiuaDeStart()
        Dim ds As pmDataSet = Proiect.Nou()
        ' Monday and Wednesday, from Wednesday 4 June, for two weeks.
        Adauga(ds, 0, 2, Sub(frm)
                             Control(Of RadioButton)(frm, "rbSapt").Checked = True
                             Control(Of CheckBox)(frm, "cbLuni").Checked = True
                             Control(Of CheckBox)(frm, "cbMiercuri").Checked = True
                             Control(Of DateTimePicker)(frm, "dtpDI").Value = Proiect.Luni.AddDays(2)
                         End Sub)

        Assert.Equal({Proiect.Luni.AddDays(2), Proiect.Luni.AddDays(7), Proiect.Luni.AddDays(9)},
                     Aparitii(ds).Select(Function(r) r.dataInceput.Date))
    End Sub

    <Fact>
    Public Sub Lunar_Ziua31_InLunaDeStartMaiScurta_SarePesteLunileScurte()
        Dim ds As pmDataSet = Proiect.Nou()
        ' The project starts in June, which has 30 days; two months from it: June has no 31st.
        Adauga(ds, 0, 2, Sub(frm)
                             Control(Of RadioButton)(frm, "rbLunar").Checked = True
                             Control(Of NumericUpDown)(frm, "nudLun").Value = 31
                         End Sub)

        Dim rand As pmDataSet.ActivitateRow = Assert.Single(Aparitii(ds))
        Assert.Equal(New Date(2025, 7, 31), rand.dataInceput.Date)
        Assert.Equal("Inspectie 1", rand.denumire)
    End Sub

End Class
