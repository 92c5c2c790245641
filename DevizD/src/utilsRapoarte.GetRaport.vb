' Turns a numeric report code into a ready Crystal Reports document built on the shared DSRapoarte
' dataset (_DSRap) of a utilsRapoarte instance. The shared getRaport creates that instance and
' picks one builder property by codFisier. If the builder finds no data, getRaport can fall back
' to an empty report template. It then returns the instance's RezultatRaport carrying both the
' report and the dataset. The builders read and change the single OptiuniRaportare row, set
' orientation, header and footer identifiers, line colours and fonts, and call SetDataSource last.
' Option Compare Text makes string "=" tests such as Orientare_Tip = "Landscape" case-insensitive.
Option Compare Text
Imports GarneTo.Utilitare
Imports System.Data.SqlClient
Imports GarneTo.Utilitare.SqlFunctions
Imports Microsoft.Win32
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.IO
Imports FormatareControale.FormatareControale
Imports GarneTo.Utilitare.LaboratorTestare
Partial Public Class utilsRapoarte

#Region "Variabile"
    ''' <summary>
    ''' Builds the technical-sheet report on crr10 once fillC10 has run. The report is produced only
    ''' when FisaTehnica then holds rows. Otherwise it returns Nothing, and getRaport substitutes an
    ''' empty crr10 unless the caller asked for Nothing on empty data.
    ''' </summary>
    Private ReadOnly Property getF5() As Object
        Get
            ' OptiuniRaportare must hold at least one row: indexing the empty array returned by
            ' Select() throws IndexOutOfRangeException.
            Dim drOpt As DSRapoarte.OptiuniRaportareRow = _DSRap.OptiuniRaportare.Select()(0)
            fillC10(drOpt)
            Dim nivelStructura As Long = getNivelStructuraApelant(_codStructura)
            ' Both codes start at -1 before getCodDGprintabil. The codDG it leaves is what selects
            ' the centralizer type below.
            Dim codStructuraDG As Long = -1
            Dim codDG As Long = -1
            getCodDGprintabil(nivelStructura, codDG, codStructuraDG)
            Dim tipCentr As TipCentralizator = getTipCentralizator(codDG)
            ' Only Tip2016 yields "2016". Every other centralizer type prints with the "2008"
            ' layout.
            If tipCentr = TipCentralizator.Tip2016 Then
                drOpt.TipHG = "2016"
            Else
                drOpt.TipHG = "2008"
            End If

            If _DSRap.FisaTehnica.Count > 0 Then
                ' These option edits go into the row that is bound to the report by SetDataSource
                ' at the end, so the report shows them.
                drOpt.Denumire_Raport_Afisata = "FISA TEHNICA Nr.  ......."
                drOpt.RaportDeschis = "F5"
                Dim rpt As New crr10

                Dim height As Integer
                If drOpt.Orientare_Tip = "Landscape" Then
                    rpt.PrintOptions.PaperOrientation = PaperOrientation.Landscape

                    ' The same height is applied to every section of the main report and of each
                    ' subreport. Portrait skips this loop and keeps the section heights as
                    ' designed.
                    height = 4964

                    For Each sectiune As CrystalDecisions.CrystalReports.Engine.Section In rpt.ReportDefinition.Sections
                        formatsectiuneRaport(sectiune, height)
                    Next

                    For Each rptEnum As CrystalDecisions.CrystalReports.Engine.ReportDocument In rpt.Subreports
                        For Each sectiune As CrystalDecisions.CrystalReports.Engine.Section In rptEnum.ReportDefinition.Sections
                            formatsectiuneRaport(sectiune, height)
                        Next
                    Next

                    ' Landscape passes the "mixt" variant to the identifier formatting, while
                    ' portrait passes an empty variant.
                    formatareIdentificatorAntet(drOpt.Orientare_Tip, "mixt", "C10", drOpt, rpt)
                    formatareIdentificatorFooter(drOpt.Orientare_Tip, "mixt", "C10", drOpt, rpt)
                Else
                    rpt.PrintOptions.PaperOrientation = PaperOrientation.Portrait

                    formatareIdentificatorAntet(drOpt.Orientare_Tip, "", "C10", drOpt, rpt)
                    formatareIdentificatorFooter(drOpt.Orientare_Tip, "", "C10", drOpt, rpt)
                End If
                ' The first argument is True only for landscape. No trial-stamp picture object is
                ' passed here, only the stamp space.
                incarcaPozeImaginiInRapoarte(drOpt.Orientare_Tip = "Landscape", drOpt, Nothing, rpt.spatiuStampila)
                formatareCuloareLiniiRaport(rpt.ReportDefinition.Sections, rpt.Subreports, drOpt.Culoare_linii_tabel)
                ' All four identifier subreports are recoloured whatever the orientation, so each
                ' of these names must exist in the crr10 design.
                formatareCuloareLiniiSubraport(rpt.Subreports("_IdentificatorPortret.rpt"), drOpt.Culoare_linii_identificator, drOpt)
                formatareCuloareLiniiSubraport(rpt.Subreports("_IdentificatorPortretSubsol.rpt"), drOpt.Culoare_linii_identificator, drOpt)
                formatareCuloareLiniiSubraport(rpt.Subreports("_IdentificatorLandscape.rpt"), drOpt.Culoare_linii_identificator, drOpt)
                formatareCuloareLiniiSubraport(rpt.Subreports("_IdentificatorLandscapeSubsol.rpt"), drOpt.Culoare_linii_identificator, drOpt)
                ' Fonts are applied after all line colours, and the export flag of the instance is
                ' passed through.
                formatareFontTextObject(rpt.ReportDefinition.Sections, rpt.Subreports, drOpt.Font_Tip, drOpt.Font_Size, _exportRaptDinDosRap, drOpt)

                ' Binding comes last so that the option edits made above are part of the data the
                ' report reads.
                rpt.SetDataSource(_DSRap)
                Return rpt
            End If

            Return Nothing
        End Get
    End Property
    ''' <summary>
    ''' Returns an unbound, unformatted crr6ISC when Tabel_C1 has rows. The dataset reaches the
    ''' caller only through RezultatRaport.DataSource.
    ''' </summary>
    Private ReadOnly Property getC6Consum() As Object
        Get
            If _DSRap.Tabel_C1.Count > 0 Then
                Return New crr6ISC
            Else
                Return Nothing
            End If

        End Get
    End Property
    ''' <summary>
    ''' Always returns a new crrRaportComandaDC, so code 999 never yields Nothing.
    ''' </summary>
    Private ReadOnly Property getRaportComandaDC() As Object
        Get
            Dim r As New crrRaportComandaDC
            Return r
        End Get
    End Property
#End Region
    ''' <summary>
    ''' Nothing for a Date is Date.MinValue, so on the first call the elapsed time is huge and the
    ''' splash shows the initialization text.
    ''' </summary>
    Private Shared _dataDeschidereAnterioaraRaport As Date = Nothing
    ''' <summary>
    ''' Shared entry point: builds a utilsRapoarte for the given structure, file code and page data,
    ''' dispatches on codFisier, and returns its RezultatRaport. When a builder returns Nothing and
    ''' returneazaNothingDacaEGol is False, an empty template of the matching report class is used
    ''' instead.
    ''' </summary>
    Public Shared Function getRaport(ByVal paginaDeStart As Long, ByVal codFisier As Long, ByVal codStructura As Long, ByVal codStructuraSursa As Long, ByVal returneazaNothingDacaEGol As Boolean, ByVal afiseazaSplashScreen As Boolean, ByVal demo As Boolean, ByVal SimbolRaport As String, ByVal nrPaginiTotale As Integer, ByVal exportRaport As Boolean, ByVal deschisDinPM As Boolean) As utilsRapoarte.RezultatRaport
        Dim splashLoader As SplashScreen2
        ' TimeSpan.Days counts whole days only. For example, 36 hours since the last report gives
        ' Days = 1, which is not > 1, so the "Generarea raportului" text is shown. After 48 hours
        ' it is 2, and the initialization text appears.
        If Now.Subtract(_dataDeschidereAnterioaraRaport).Days > 1 Then
            splashLoader = New SplashScreen2("Initializarea componentei ""Crystal Report""")
        Else
            splashLoader = New SplashScreen2("Generarea raportului")
        End If
        ' The splash is always created but is shown, and closed in Finally, only when
        ' afiseazaSplashScreen is True. The Finally closes it even when a builder throws.
        If afiseazaSplashScreen Then splashLoader.Show()
        Try


            Dim rpt As Object = Nothing
            Dim simbCapitol As String = String.Empty
            ' String.Replace is case-sensitive regardless of Option Compare Text. For example,
            ' "crr5.rpt" becomes "crr5", but ".RPT" is not removed. A Nothing SimbolRaport throws
            ' here.
            Dim u As New utilsRapoarte(paginaDeStart, codStructura, codStructuraSursa, codFisier, demo, SimbolRaport.Replace(".rpt", ""), nrPaginiTotale, exportRaport, deschisDinPM)
            ' Each case calls one builder and then applies the empty-template fallback. Codes 4, 5
            ' and 33 share getC5 with different tipRaportC5 values and a crr5 fallback. Code 47
            ' also uses getC5 but falls back to crrPuncte. Codes with no case leave rpt as
            ' Nothing.
            Select Case codFisier
                Case 1
                    rpt = u.getC1
                    ' The fallback applies only when the caller did not ask for Nothing and the
                    ' builder found no data.
                    If Not returneazaNothingDacaEGol And rpt Is Nothing Then
                        rpt = New crr1
                    End If

                Case 2
                    rpt = u.getC2
                    If Not returneazaNothingDacaEGol And rpt Is Nothing Then
                        rpt = New crr2
                    End If
                Case 3
                    rpt = u.getC3
                    If Not returneazaNothingDacaEGol And rpt Is Nothing Then
                        rpt = New crr3
                    End If
                Case 4
                    rpt = u.getC5(tipRaportC5.C4)
                    If Not returneazaNothingDacaEGol And rpt Is Nothing Then
                        rpt = New crr5
                    End If
                Case 5
                    rpt = u.getC5(tipRaportC5.C5)
                    If Not returneazaNothingDacaEGol And rpt Is Nothing Then
                        rpt = New crr5
                    End If
                Case 6
                    rpt = u.getC6
                    If Not returneazaNothingDacaEGol And rpt Is Nothing Then
                        rpt = New crr6
                    End If
                Case 7
                    rpt = u.getC7
                    If Not returneazaNothingDacaEGol And rpt Is Nothing Then
                        rpt = New crr7
                    End If
                Case 8
                    rpt = u.getC8
                    If Not returneazaNothingDacaEGol And rpt Is Nothing Then
                        rpt = New crr8
                    End If
                Case 9
                    rpt = u.getC9
                    If Not returneazaNothingDacaEGol And rpt Is Nothing Then
                        rpt = New crr9
                    End If
                Case 10
                    rpt = u.getC10
                    If Not returneazaNothingDacaEGol And rpt Is Nothing Then
                        rpt = New crr10
                    End If
                Case 11
                    rpt = u.getC11
                    If Not returneazaNothingDacaEGol And rpt Is Nothing Then
                        rpt = New crr11
                    End If
                Case 12
                    rpt = u.getDO
                    If Not returneazaNothingDacaEGol And rpt Is Nothing Then
                        rpt = New crrDO_2002
                    End If
                Case 13
                    rpt = u.getDG
                    If Not returneazaNothingDacaEGol And rpt Is Nothing Then
                        rpt = New crrDG_2008
                    End If
                Case 15
                    rpt = u.getCSP
                    If Not returneazaNothingDacaEGol And rpt Is Nothing Then
                        rpt = New crrCSP
                    End If
                Case 16
                    rpt = u.getC6Consum
                    If Not returneazaNothingDacaEGol And rpt Is Nothing Then
                        rpt = New crr6ISC
                    End If


                Case 25
                    rpt = u.getC5AM
                    If Not returneazaNothingDacaEGol And rpt Is Nothing Then
                        rpt = New crr5AM
                    End If

                Case 26
                    rpt = u.getC6AM
                    If Not returneazaNothingDacaEGol And rpt Is Nothing Then
                        rpt = New crr6AM
                    End If

                Case 27
                    rpt = u.getC7AM
                    If Not returneazaNothingDacaEGol And rpt Is Nothing Then
                        rpt = New crr7AM
                    End If

                Case 28
                    rpt = u.getC8AM
                    If Not returneazaNothingDacaEGol And rpt Is Nothing Then
                        rpt = New crr8AM
                    End If

                Case 29
                    rpt = u.getC9AM
                    If Not returneazaNothingDacaEGol And rpt Is Nothing Then
                        rpt = New crr9AM
                    End If


                Case 31
                    rpt = u.getF1
                    If Not returneazaNothingDacaEGol And rpt Is Nothing Then
                        rpt = New crrF1
                    End If

                Case 32
                    rpt = u.getF2
                    If Not returneazaNothingDacaEGol And rpt Is Nothing Then
                        rpt = New crrF2
                    End If
                Case 33
                    rpt = u.getC5(tipRaportC5.F3)
                    If Not returneazaNothingDacaEGol And rpt Is Nothing Then
                        rpt = New crr5
                    End If
                ' Codes 34 and 56 both fall back to crr11, and codes 35 and 57 to crr10.
                Case 34
                    rpt = u.getF4
                    If Not returneazaNothingDacaEGol And rpt Is Nothing Then
                        rpt = New crr11
                    End If
                Case 35
                    rpt = u.getF5
                    If Not returneazaNothingDacaEGol And rpt Is Nothing Then
                        rpt = New crr10
                    End If
                Case 36
                    rpt = u.getF6
                    If Not returneazaNothingDacaEGol And rpt Is Nothing Then
                        rpt = New crr1
                    End If

                ' Codes 44 and 45 use the same builder, differing only in the Boolean passed, and
                ' both fall back to LA5.
                Case 44
                    rpt = u.getLA5(False)
                    If Not returneazaNothingDacaEGol And rpt Is Nothing Then
                        rpt = New LA5
                    End If

                Case 45
                    rpt = u.getLA5(True)
                    If Not returneazaNothingDacaEGol And rpt Is Nothing Then
                        rpt = New LA5
                    End If

                Case 50
                    rpt = u.getAC
                    If Not returneazaNothingDacaEGol And rpt Is Nothing Then
                        rpt = New crrAC
                    End If

                Case 46
                    rpt = u.getBCP
                    If Not returneazaNothingDacaEGol And rpt Is Nothing Then
                        rpt = New crrBCP
                    End If

                Case 47
                    rpt = u.getC5(tipRaportC5.P5)
                    If Not returneazaNothingDacaEGol And rpt Is Nothing Then
                        rpt = New crrPuncte
                    End If

                Case 48
                    rpt = u.getC6beneficiar
                    If Not returneazaNothingDacaEGol And rpt Is Nothing Then
                        rpt = New crr6
                    End If

                Case 56
                    rpt = u.getF4AM
                    If Not returneazaNothingDacaEGol And rpt Is Nothing Then
                        rpt = New crr11
                    End If

                Case 57
                    rpt = u.getF5AM
                    If Not returneazaNothingDacaEGol And rpt Is Nothing Then
                        rpt = New crr10
                    End If

                Case 58
                    rpt = u.getCL5(tipRaportCL5.CL4)
                    If Not returneazaNothingDacaEGol And rpt Is Nothing Then
                        rpt = New CL5
                    End If

                Case 59
                    rpt = u.getCL5(tipRaportCL5.CL5)
                    If Not returneazaNothingDacaEGol And rpt Is Nothing Then
                        rpt = New CL5
                    End If

                Case 61
                    rpt = u.getDPU
                    If Not returneazaNothingDacaEGol And rpt Is Nothing Then
                        rpt = New crrDPU
                    End If

                ' No fallback is needed: getPaginaAlba always builds a report.
                Case 7001
                    rpt = u.getPaginaAlba

                Case 999
                    rpt = u.getRaportComandaDC
            End Select
            ' The timestamp is recorded only after dispatch succeeds. If a builder throws, the
            ' next call still shows the initialization message.
            _dataDeschidereAnterioaraRaport = Now

            ' Some builders already store the report in _rezultatRaport.Raport. This assignment
            ' sets it to the final rpt, including any fallback template.
            u._rezultatRaport.Raport = rpt
            u._rezultatRaport.DataSource = u._DSRap
            Return u._rezultatRaport

        Finally
            If afiseazaSplashScreen Then splashLoader.Close()

        End Try
    End Function
    ''' <summary>
    ''' Exposes the first options row of the dataset, with the same non-empty precondition as the
    ''' builders.
    ''' </summary>
    Public Function getOptiuniRaportareNew() As DSRapoarte.OptiuniRaportareRow
        Return _DSRap.OptiuniRaportare.Select()(0)
    End Function
    ''' <summary>
    ''' Returns codStructura followed by its substructure codes as a comma-separated list. For
    ''' example, 12 with substructures "15, 18" gives "12, 15, 18", and 12 with none gives "12".
    ''' </summary>
    Private Shared Function getCoduriStructuriFillare(ByVal codStructura As Long) As String
        Dim codStru As String = codStructura.ToString
        Dim toateNivelele As Boolean = False
        Dim toateStructurile As Boolean = False
        Dim coduriSubStructuri As String
        Dim codPadre As String = ""
        coduriSubStructuri = UtilInv.getCoduriSubStructuri(codStru, toateNivelele, toateStructurile, codPadre)
        ' The separator is added only when substructures exist, so the list never ends in a
        ' dangling comma.
        If coduriSubStructuri.Length > 0 Then
            coduriSubStructuri = ", " & coduriSubStructuri
        End If
        coduriSubStructuri = codStructura & coduriSubStructuri
        Return coduriSubStructuri
    End Function


#Region "formare CUPRINS"

    ''' <summary>
    ''' Builds the table of contents from the dossier rows marked for printing. Each row becomes one
    ''' Cuprins entry holding its chapter title and start page. The report is built in forced
    ''' portrait, with page numbering, closing and footer turned off.
    ''' </summary>
    Public ReadOnly Property getCuprins(ByVal dt As GarneTo.Utilitare.dsDosarRaportare.dtDosarRaportareDataTable, ByVal denumireProiect As String) As RezultatRaport
        Get
            Dim dsc As DSRapoarte.CuprinsRow
            Dim dr As GarneTo.Utilitare.dsDosarRaportare.dtDosarRaportareRow
            Dim rpt As crrCuprins
            ' Clearing first keeps repeated calls on the same instance from accumulating entries.
            _DSRap.Cuprins.Clear()
            Dim drOpt As DSRapoarte.OptiuniRaportareRow =
            _DSRap.OptiuniRaportare.Select()(0)
            Dim denumireRaport As String

            For Each dr In dt.Select("Tipareste=TRUE AND codFisier<>8001")
                dsc = _DSRap.Cuprins.NewCuprinsRow
                ' Codes 7001, 13 and 31 keep their Denumire unchanged as the chapter title.
                If dr.codFisier <> 7001 AndAlso dr.codFisier <> 8001 AndAlso dr.codFisier <> 13 AndAlso dr.codFisier <> 31 Then
                    denumireRaport = ""
                    ' The full name is kept when report codes are shown or for code 32. Otherwise
                    ' the text up to the first "-" and the following space is dropped. For
                    ' example, "C5 - Lista cantitati" has IndexOf("-") = 3, so Substring(5) gives
                    ' "Lista cantitati".
                    If drOpt.Cod_raport_Afisare OrElse dr.codFisier = 32 Then
                        denumireRaport = dr.Denumire
                    Else
                        denumireRaport = dr.Denumire.Substring(dr.Denumire.IndexOf("-") + 2)
                    End If
                    ' The prefix is the whitespace of Descriere left after removing its trimmed
                    ' text, which keeps its indentation. Next comes the name with every " -
                    ' cumulat obiect" and ", pe obiect" removed, then " - " and the trimmed
                    ' description. For example, "  Obiect 1" with "Lista - cumulat obiect" gives "
                    ' Lista - Obiect 1".
                    dsc.Capitol = _
                    If(dr.Descriere.Trim.Length = 0, dr.Descriere, dr.Descriere.Replace(dr.Descriere.Trim, "")) & _
                    denumireRaport. _
                    Replace(" - cumulat obiect", "") _
                    .Replace(", pe obiect", "") & " - " & dr.Descriere.Trim
                Else
                    dsc.Capitol = dr.Denumire

                End If

                dsc.NrPag = GarneTo.Utilitare.Optim.getLongValue(dr.PaginaStart)
                dsc.IncludeInCuprins = dr.Tipareste
                _DSRap.Cuprins.AddCuprinsRow(dsc)
            Next
            ' Only a non-empty contents list produces a report. Otherwise the property returns
            ' Nothing.
            If _DSRap.Cuprins.Count > 0 Then
                drOpt.RaportDeschis = denumireProiect
                ' These edits change the one options row of _DSRap, so any later report built from
                ' this instance sees them too.
                drOpt.Curs_euro_Afisare = False
                rpt = New crrCuprins
                ' AcceptChanges commits the new Cuprins rows and the option edits, leaving every
                ' row Unchanged before binding.
                _DSRap.AcceptChanges()
                With drOpt
                    .ID_Pagina_Nr_Pag = False
                    .ID_Pagina_Subsol_Nr_Pag_Afisare = False
                    .Incheiere_Afisare = False
                    .PageFooter = ""
                End With
                ' The contents page is always laid out as portrait, whatever Orientare_Tip holds.
                ' For that reason only the two portrait identifier subreports are recoloured
                ' below.
                formatareIdentificatorAntet("Portret", "", "Cuprins", drOpt, rpt)
                formatareIdentificatorFooter("Portret", "", "Cuprins", drOpt, rpt)

                ' Here the first object of the trial-stamp section is passed as the picture
                ' target, together with the stamp space.
                incarcaPozeImaginiInRapoarte(False, drOpt, rpt.sectiunePozaStampilaTrial.ReportObjects(0), rpt.spatiuStampila)
                formatareCuloareLiniiRaport(rpt.ReportDefinition.Sections, rpt.Subreports, drOpt.Culoare_linii_tabel)

                formatareCuloareLiniiSubraport(rpt.Subreports("_IdentificatorPortret.rpt"), drOpt.Culoare_linii_identificator, drOpt)

                formatareCuloareLiniiSubraport(rpt.Subreports("_IdentificatorPortretSubsol.rpt"), drOpt.Culoare_linii_identificator, drOpt)

                formatareFontTextObject(rpt.ReportDefinition.Sections, rpt.Subreports, drOpt.Font_Tip, drOpt.Font_Size, _exportRaptDinDosRap, drOpt)


                rpt.SetDataSource(_DSRap)
                _rezultatRaport.Raport = rpt
                Return _rezultatRaport
            End If

            Return Nothing
        End Get
    End Property
#End Region


#Region "RAPORT IMAGINI"
    ''' <summary>
    ''' Reads the whole file at cale into a byte array and replaces the contents of
    ''' ImaginiInRapoarte with one row for it. When the file does not exist, nothing is read and the
    ''' table is left untouched.
    ''' </summary>
    Private Sub fillRaportImagine(ByRef cale As String, ByRef denumire As String)
        Dim fs As System.IO.FileStream
        If System.IO.File.Exists(cale) Then
            Try

                ' The file is opened for reading only. A file locked by another program ends up
                ' in the Catch and shows the message.
                fs = New System.IO.FileStream(cale, FileMode.Open, FileAccess.Read)
                ' The upper bound is Length - 1, so the array holds exactly Length bytes. An empty
                ' file gives an empty array.
                Dim bin(fs.Length - 1) As Byte
                fs.Read(bin, 0, fs.Length)
                ' The table is cleared only after the read has succeeded, so a failed read keeps
                ' the previous image row.
                _DSRap.ImaginiInRapoarte.Clear()
                _DSRap.ImaginiInRapoarte.AddImaginiInRapoarteRow(denumire, cale, bin, Nothing)
                fs.Close()
            Catch
                MsgBox("Fisierul " & cale & " nu poate fi accesat. Verificati ca aceasta sa nu fie deschisa de alta aplicatie")
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Builds the image report from the file at cale. It returns Nothing when ImaginiInRapoarte is
    ''' still empty after the file has been read.
    ''' </summary>
    Public ReadOnly Property getRaportImagine(ByVal cale As String, ByVal denumire As String) As RezultatRaport
        Get
            Dim drOpt As DSRapoarte.OptiuniRaportareRow = _DSRap.OptiuniRaportare.Select()(0)
            fillRaportImagine(cale, denumire)
            If _DSRap.ImaginiInRapoarte.Count > 0 Then
                Dim rpt As New crrRaportImagine

                rpt.SetDataSource(_DSRap)

                _rezultatRaport.Raport = rpt

                Return _rezultatRaport
            End If

            Return Nothing
        End Get
    End Property
#End Region
#Region "RAPOARTE PLOMABE"
#Region "PAGINA Alba"
    ''' <summary>
    ''' Builds a blank page that carries only the header and footer identifiers. It turns
    ''' ID_Pagina_Afisare on and loads the header data from the database over one connection, then
    ''' formats the report like the other builders. It always returns a report and also stores it in
    ''' _rezultatRaport.
    ''' </summary>
    Private ReadOnly Property getPaginaAlba() As crrPaginaAlba
        Get
            Dim drOpt As DSRapoarte.OptiuniRaportareRow = _DSRap.OptiuniRaportare.Select()(0)

            drOpt.ID_Pagina_Afisare = True
            Dim rpt As New crrPaginaAlba

            ' The connection is opened before the Try, so a failed Open propagates without
            ' reaching Finally. Once it is open, Finally closes it even if a fill throws.
            Dim cn As New SqlConnection(_DataBaseConnectionString)
            cn.Open()
            Try
            Dim selCmd As New SqlCommand("", cn)

            ' The command may run as long as the connection's own timeout allows. The same command
            ' object is handed to both header fills in turn.
            selCmd.CommandTimeout = cn.ConnectionTimeout
            Fill_AntetRaport(selCmd, drOpt)
            Fill_ElementeAntet(selCmd, drOpt)
            Finally
                cn.Close()
            End Try


            Dim height As Integer
            If drOpt.Orientare_Tip = "Landscape" Then
                rpt.PrintOptions.PaperOrientation = PaperOrientation.Landscape


                ' Unlike getF5, the landscape identifiers here are formatted before the section
                ' heights are applied.
                height = 4989

                formatareIdentificatorAntet(drOpt.Orientare_Tip, "mixt", "PaginaAlba", drOpt, rpt)
                formatareIdentificatorFooter(drOpt.Orientare_Tip, "mixt", "PaginaAlba", drOpt, rpt)

                For Each sectiune As CrystalDecisions.CrystalReports.Engine.Section In rpt.ReportDefinition.Sections
                    formatsectiuneRaport(sectiune, height)
                Next

                For Each rptEnum As CrystalDecisions.CrystalReports.Engine.ReportDocument In rpt.Subreports
                    For Each sectiune As CrystalDecisions.CrystalReports.Engine.Section In rptEnum.ReportDefinition.Sections
                        formatsectiuneRaport(sectiune, height)
                    Next
                Next
            Else
                rpt.PrintOptions.PaperOrientation = PaperOrientation.Portrait


                formatareIdentificatorAntet(drOpt.Orientare_Tip, "", "PaginaAlba", drOpt, rpt)
                formatareIdentificatorFooter(drOpt.Orientare_Tip, "", "PaginaAlba", drOpt, rpt)

            End If
            ' All four identifier subreports are recoloured whatever the orientation, so all four
            ' names must exist in the crrPaginaAlba design.
            incarcaPozeImaginiInRapoarte(False, drOpt, rpt.sectiunePozaStampilaTrial.ReportObjects(0), rpt.spatiuStampila)
            formatareCuloareLiniiRaport(rpt.ReportDefinition.Sections, rpt.Subreports, drOpt.Culoare_linii_tabel)
            formatareCuloareLiniiSubraport(rpt.Subreports("_IdentificatorPortret.rpt"), drOpt.Culoare_linii_identificator, drOpt)
            formatareCuloareLiniiSubraport(rpt.Subreports("_IdentificatorLandscape.rpt"), drOpt.Culoare_linii_identificator, drOpt)
            formatareCuloareLiniiSubraport(rpt.Subreports("_IdentificatorPortretSubsol.rpt"), drOpt.Culoare_linii_identificator, drOpt)
            formatareCuloareLiniiSubraport(rpt.Subreports("_IdentificatorLandscapeSubsol.rpt"), drOpt.Culoare_linii_identificator, drOpt)
            formatareFontTextObject(rpt.ReportDefinition.Sections, rpt.Subreports, drOpt.Font_Tip, drOpt.Font_Size, _exportRaptDinDosRap, drOpt)

            ' Binding follows the header fills, so the report reads the header rows just loaded
            ' into _DSRap.
            rpt.SetDataSource(_DSRap)
            _rezultatRaport.Raport = rpt
            Return rpt
        End Get
    End Property
#End Region
#End Region
End Class
