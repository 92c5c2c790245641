Imports GarneTo.DataSourceComponents
Imports GarneTo.DataSourceComponents.DSDate

Public Class MultiProgressBarTests

    ''' <summary>
    ''' Two rows as the forms add them (20 pixels high, label 150 wide, 0 to 100, green on
    ''' silver): each is drawn as its own bar, filled to its value.
    ''' </summary>
    <Fact>
    Public Sub OBaraPeRandUmplutaCatValoarea()
        Dim progres As New ProgressBarSourceDataTable
        progres.AddProgressBarSourceRow(1, 20, "Deviz", 150, 0, 0, 100, "Green", "Silver")
        progres.AddProgressBarSourceRow(2, 20, "Structura", 150, 0, 0, 100, "Green", "Silver")
        CType(progres.Select("codProgress=1")(0), ProgressBarSourceRow)("ValoareActuala") = 50
        progres.FindBycodProgress(2).ValoareActuala = 100

        Using bara As New MultiProgressBar
            bara.Size = New Size(350, 40)
            bara.dataSource = progres
            Using imagine As New Bitmap(350, 40)
                bara.DrawToBitmap(imagine, New Rectangle(0, 0, 350, 40))
                ' The bars run from x=150 to x=348: the first is green up to about x=249.
                Assert.Equal(Color.Green.ToArgb, imagine.GetPixel(200, 10).ToArgb)
                Assert.Equal(Color.Silver.ToArgb, imagine.GetPixel(300, 10).ToArgb)
                Assert.Equal(Color.Green.ToArgb, imagine.GetPixel(200, 30).ToArgb)
                Assert.Equal(Color.Green.ToArgb, imagine.GetPixel(300, 30).ToArgb)
            End Using

            progres.FindBycodProgress(2).ValoareActuala = 0
            Using imagine As New Bitmap(350, 40)
                bara.DrawToBitmap(imagine, New Rectangle(0, 0, 350, 40))
                Assert.Equal(Color.Silver.ToArgb, imagine.GetPixel(200, 30).ToArgb)
            End Using
        End Using
    End Sub

End Class
