' Tests that a project exported to MS Project XML comes out with the expected tasks and can be
' read back in. Exporta drives frmExportMSPM through its own text box and button, writing to a
' fresh temporary file, and returns the path. Both tests then examine that file and delete it in
' Finally, even when an assertion fails. Camp reads a task's child field by local name and is
' shared by the XML checks.
Imports System.Reflection
Imports System.Xml.Linq
Imports GarneTo.ConstructPM
Imports GarneTo.PMDatasets

''' <summary>
''' The MS Project XML exchange: frmExportMSPM writes the project's activities through
''' dsActivitatiExport and NewDataSet into an XML file and corrects its text; ImportMPP reads such
''' a file back (its writing into a new Jet project file stops at OleDb here).
''' </summary>
Public Class ExportImportTests

    Private Shared Function Exporta(ByVal ds As pmDataSet) As String
        ' The hyphen-free Guid gives each call its own file, so the tests never share or overwrite
        ' an export; the caller deletes it.
        Dim fisier As String = Path.Combine(Path.GetTempPath(), "MSPM_" & Guid.NewGuid().ToString("N") & ".xml")
        Using frm As New frmExportMSPM(ds), ferestre As New FerestreModale()
            frm.Show()
            CType(frm.Controls.Find("txtLocatieExport", True)(0), TextBox).Text = fisier
            CType(frm.Controls.Find("btnExport", True)(0), Button).PerformClick()
            ' The collected messages must be exactly the one success text; any further dialog
            ' shown during the export adds an entry and fails here.
            Assert.Equal(New String() {": Export terminat cu succes!"}, ferestre.Mesaje.ToArray())
        End Using
        Return fisier
    End Function

    <Fact>
    Public Sub ExportulScrieTaskurileCuNiveluriDurateSiLegaturi()
        Dim fisier As String = Exporta(Proiect.Nou())
        Try
            Dim text As String = File.ReadAllText(fisier)
            ' Booleans are written as 1 and 0.
            Assert.DoesNotContain(">true<", text)
            Assert.DoesNotContain(">false<", text)

            Dim doc As XDocument = XDocument.Parse(text)
            ' Matching on LocalName finds the elements whatever XML namespace they are written in.
            Dim taskuri As List(Of XElement) = doc.Descendants().Where(Function(x) x.Name.LocalName = "Task").ToList()
            ' The project summary task 0, then the activities depth-first: 1, 2, 3, 4.
            Dim nume As List(Of String) = taskuri.Select(Function(t) Camp(t, "Name")).ToList()
            ' The summary task has no Name element, so Camp returns Nothing for it rather than an
            ' empty string.
            Assert.Equal(New String() {Nothing, "Structura", "Fundatii", "Zidarie", "Finisaje"}, nume.ToArray())
            ' The outline level follows nesting depth: Fundatii and Zidarie sit at 2 under
            ' Structura at 1, and Finisaje returns to 1.
            Assert.Equal(New String() {"0", "1", "2", "2", "1"}, taskuri.Select(Function(t) Camp(t, "OutlineLevel")).ToArray())
            Assert.Equal("1.1", Camp(taskuri(2), "WBS"))
            Assert.Equal("1", Camp(taskuri(1), "Summary"))
            Assert.Equal("0", Camp(taskuri(4), "Summary"))
            ' 3 days of 8 hours; start at 08:00, end at 17:00 on the day before dataSfarsit.
            Assert.Equal("PT24H0M0S", Camp(taskuri(2), "Duration"))
            Assert.Equal(Proiect.Luni.AddHours(8), DateTimeOffset.Parse(Camp(taskuri(2), "Start")).DateTime)
            Assert.Equal(Proiect.Luni.AddDays(2).AddHours(17), DateTimeOffset.Parse(Camp(taskuri(2), "Finish")).DateTime)
            ' Zidarie follows Fundatii (task UID 2) finish to start.
            Dim leg As XElement = taskuri(3).Elements().Single(Function(x) x.Name.LocalName = "PredecessorLink")
            Assert.Equal("2", Camp(leg, "PredecessorUID"))
            Assert.Equal("1", Camp(taskuri(3), "Critical"))
            Assert.Equal("0", Camp(taskuri(4), "Critical"))
        Finally
            File.Delete(fisier)
        End Try
    End Sub

    <Fact>
    Public Sub ImportulCitesteFisierulExportat()
        Dim fisier As String = Exporta(Proiect.Nou())
        Try
            Using frm As New ImportMPP(ActivitatiHost.Principal())
                CType(frm.Controls.Find("tbCale", True)(0), TextBox).Text = fisier
                ' CreeazaDS and dsMPP are non-public, so reflection calls the method and reads
                ' back the DataSet it builds from the file named in tbCale.
                GetType(ImportMPP).GetMethod("CreeazaDS", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm, Nothing)
                Dim dsMPP As DataSet = CType(GetType(ImportMPP).GetField("dsMPP", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(frm), DataSet)
                Dim taskuri As DataTable = dsMPP.Tables("Task")
                ' Five rows: the project summary task followed by the four activities.
                Assert.Equal(5, taskuri.Rows.Count)
                Assert.Equal("Zidarie", taskuri.Rows(3)("Name"))
                Assert.Equal("2", dsMPP.Tables("PredecessorLink").Rows(0)("PredecessorUID").ToString())
                Assert.Equal(Proiect.Luni.AddHours(8), CDate(dsMPP.Tables("Project").Rows(0)("StartDate")))
            End Using
        Finally
            File.Delete(fisier)
        End Try
    End Sub

    Private Shared Function Camp(ByVal t As XElement, ByVal nume As String) As String
        ' Nothing marks an absent element, which the checks above tell apart from an element with
        ' empty text.
        Dim e As XElement = t.Elements().FirstOrDefault(Function(x) x.Name.LocalName = nume)
        Return If(e Is Nothing, Nothing, e.Value)
    End Function

End Class
