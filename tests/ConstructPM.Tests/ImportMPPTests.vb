' Checks that loading a second MS Project XML file into the import window replaces the data read
' from the first, rather than adding to it. Fisier writes each file to the temp folder. The test
' puts its path in the window's tbCale box and calls the private CreeazaDS by reflection, then
' reads the private dsMPP dataset the same way.
Imports System.Reflection
Imports GarneTo.ConstructPM

''' <summary>
''' The MS Project XML import window: each file the user picks is read into the window's dataset,
''' from which the import later takes the project and its tasks.
''' </summary>
Public Class ImportMPPTests

    ''' <summary>
    ''' Builds a minimal Project XML file whose Name is nume plus ".xml" and whose tasks get UID and
    ''' ID equal to their index, so Fisier("Scoala", "Scoala", "Fundatii") yields tasks 0 and 1.
    ''' </summary>
    Private Shared Function Fisier(ByVal nume As String, ByVal ParamArray taskuri As String()) As String
        Dim cale As String = Path.Combine(Path.GetTempPath(), "MPP_" & Guid.NewGuid().ToString("N") & ".xml")
        File.WriteAllText(cale, "<Project xmlns=""http://schemas.microsoft.com/project""><Name>" & nume & ".xml</Name>" &
                          "<StartDate>2025-06-02T08:00:00</StartDate><FinishDate>2025-06-20T17:00:00</FinishDate><Tasks>" &
                          String.Concat(taskuri.Select(Function(t, i) "<Task><UID>" & i & "</UID><ID>" & i & "</ID><Name>" & t & "</Name></Task>")) &
                          "</Tasks></Project>")
        Return cale
    End Function

    <Fact>
    Public Sub AlDoileaFisierAles_InlocuiesteDateleCeluiDintai()
        Dim primul As String = Fisier("Pod", "Pod", "Pile", "Tablier")
        Dim alDoilea As String = Fisier("Scoala", "Scoala", "Fundatii")
        Try
            Using frm As New ImportMPP(ActivitatiHost.Principal())
                Dim cale As TextBox = CType(frm.Controls.Find("tbCale", True)(0), TextBox)
                ' CreeazaDS is private, so it is reached by reflection; Invoke with Nothing passes
                ' it no arguments.
                Dim creeaza As MethodInfo = GetType(ImportMPP).GetMethod("CreeazaDS", BindingFlags.Instance Or BindingFlags.NonPublic)
                cale.Text = primul
                creeaza.Invoke(frm, Nothing)
                cale.Text = alDoilea
                creeaza.Invoke(frm, Nothing)

                Dim dsMPP As DataSet = CType(GetType(ImportMPP).GetField("dsMPP", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(frm), DataSet)
                ' Only Scoala's project row and its two tasks remain, so nothing from Pod survives
                ' the second call.
                Assert.Equal("Scoala.xml", Assert.Single(dsMPP.Tables("Project").Rows.Cast(Of DataRow)())("Name"))
                Assert.Equal({"Scoala", "Fundatii"}, dsMPP.Tables("Task").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("Name"))))
            End Using
        Finally
            File.Delete(primul)
            File.Delete(alDoilea)
        End Try
    End Sub

End Class
