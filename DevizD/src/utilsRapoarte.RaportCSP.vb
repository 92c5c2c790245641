' Builds report data and report objects from the Structura hierarchy. For the CSP report, getCSP
' asks the user for a date interval, FILL_CSP copies values from the payment-situation children of
' the source structure into _DSRap.Tabel_CSP, and the report is bound to _DSRap only after that
' fill. A second group maps a structure's Nivel to the quantity columns of a settlement report
' and, as a side effect, writes the report title into the options row. The last group builds an
' extra SQL filter from the current deviz, resource-group and position fields, rebuilds
' one-resource articles for Obiect_Cheltuieli estimates, and fills the recapitulation tables. All
' SQL is assembled by splicing comma-separated code lists into IN clauses, so callers must pass
' well-formed lists of codes.
Option Compare Text

Imports GarneTo.Utilitare
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient

Partial Public Class utilsRapoarte


#Region "CSP"

    ''' <summary>
    ''' Shows the interval dialog for the source structure and returns Nothing on cancel. When the
    ''' user confirms, it fills _DSRap and returns a configured crrCSP bound to it. The property has
    ''' no declared type, so callers receive the report as Object. Using still disposes the dialog
    ''' when Return runs inside it.
    ''' </summary>
    Private ReadOnly Property getCSP()
        Get
            Using frmI As New frmInterval(_codStructuraSursa, frmInterval.TipInterval.BCP)
            If frmI.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Select()(0) throws if OptiuniRaportare has no rows, so the options table must be
                ' filled before this property is read. The same row is handed ByRef to the filler
                ' and the formatting helpers below.
                Dim linieOptiuni As DSRapoarte.OptiuniRaportareRow = DirectCast(_DSRap.OptiuniRaportare.Select()(0), DSRapoarte.OptiuniRaportareRow)
                ' Must run before the report object is built, because SetDataSource below binds
                ' whatever _DSRap holds at that moment.
                FILL_CSP(linieOptiuni, frmI.DataInceput, frmI.DataSfarsit)
                If True Or _DSRap.Tabel_CProd.Count > 0 Then
                    ' Set on the options row before that row is handed to the formatting helpers
                    ' below.
                    linieOptiuni.Text_verticala_dreapta_Afisare = False
                    '-----------------------------------------------
                    Dim p As New crrCSP
                    ' Header and footer use the portrait layout. The two subreports recoloured
                    ' below are the portrait header and footer files, so these names must stay in
                    ' step with that layout.
                    formatareIdentificatorAntet("Portret", "", "CSP", linieOptiuni, p)
                    formatareIdentificatorFooter("Portret", "", "CSP", linieOptiuni, p)
                    ' Targets the first object of the trial-stamp section and the stamp space of
                    ' this report.
                    incarcaPozeImaginiInRapoarte(True, linieOptiuni, p.sectiunePozaStampilaTrial.ReportObjects(0), p.spatiuStampila)
                    formatareCuloareLiniiRaport(p.ReportDefinition.Sections, p.Subreports, linieOptiuni.Culoare_linii_tabel)
                    formatareCuloareLiniiSubraport(p.Subreports("_IdentificatorPortret.rpt"), linieOptiuni.Culoare_linii_identificator, linieOptiuni)
                    formatareCuloareLiniiSubraport(p.Subreports("_IdentificatorPortretSubsol.rpt"), linieOptiuni.Culoare_linii_identificator, linieOptiuni)
                    ' Binding comes last, so the report sees the Tabel_CSP rows and header data
                    ' that FILL_CSP added.
                    p.SetDataSource(_DSRap)
                    Return p
                Else
                    Return Nothing
                End If
            End If
            End Using
            ' Reached only when the dialog is not closed with OK.
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Appends one Tabel_CSP row per chapter/object pair found under each payment situation in the
    ''' interval, then fills the report header through a command on the same connection. All
    ''' Structura lookups go through one in-memory table loaded at the start.
    ''' </summary>
    Private Sub FILL_CSP(ByRef linieOptiuni As DSRapoarte.OptiuniRaportareRow, ByVal dataInceput As Date, ByVal datasfarsit As Date)
        ' The connection is not opened here. Each adapter Fill opens and closes it by itself, and
        ' the command used at the end is closed explicitly.
        Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString(utilDB.denumireBazaDate, 240))
        Dim adp As SqlDataAdapter
        Dim cmd As SqlCommand

        Dim lcodStructuraSursa As String
        Dim lincludeSubstructuri As Boolean
        Dim lincludeFiliala As Boolean

        lcodStructuraSursa = _codStructuraSursa.ToString()
        lincludeSubstructuri = False
        lincludeFiliala = False

        Dim indexLogStructuri As Long = 0
        Dim dtStructuri As New DataTable
        Dim format As String
        Dim dtSituatiePlata As DataTable
        Dim codLogSituatiePlata As Long
        Dim LogStructuraRow As DataRow
        Dim codStructura As Long
        Dim drrSituatiePlata As DataRow
        Dim codStructuraSituatiePlata As Long
        Dim tipDecontSituatiePlata As enum_tipDecont
        Dim drrCapitol As DataRow
        Dim codStructuraParinte As Long
        Dim drrObiect As DataRow
        Dim codLogObiect As Long
        Dim CursEuroCapitol As Decimal
        Dim DiferentaCC As Decimal
        Dim drrObiectDinLog As DataRow
        Dim PozitieObiect As Long
        Dim ValoareEuro As Decimal
        Dim mesaj As String = ""

        'vom prelua codurile structurilor fiice.
        Dim listaStructuri As String = UtilInv.getCoduriSubStructuri(lcodStructuraSursa, lincludeSubstructuri, lincludeFiliala, mesaj)
        ' The separator is added only when there are sub-structures, so the IN list stays valid.
        ' Example: source 42 with sub-structures "7, 9" gives "42, 7, 9"; with none it is just
        ' "42".
        If listaStructuri.Length > 0 Then
            listaStructuri = ", " & listaStructuri
        End If
        'includem de asemeni si ID-ul structurii sursa
        listaStructuri = _codStructuraSursa & listaStructuri

        adp = New SqlDataAdapter("", cnn)
        ' dtStructuri holds every structure in that list. Later lookups for chapters, objects and
        ' their parents all search it, so a row outside the list is simply not found and produces
        ' no output.
        adp.SelectCommand.CommandText = "SELECT * FROM Structura WHERE codStructura IN(" & listaStructuri & ")"
        adp.Fill(dtStructuri)


        format = SetariFormatare.getFormatNumere(linieOptiuni.Numar_zecimale_afisat_Pret_total)


        'creez tabela in care preluam datele
        dtSituatiePlata = New DataTable
        indexLogStructuri = 0

        ' Selects direct children of the source whose Data lies in the interval, inclusive at both
        ' ends, in date order. Each child is one payment-situation log, and indexLogStructuri
        ' numbers them 1, 2, 3 in that order for every report row they produce.
        For Each LogStructuraRow In dtStructuri.Select("codParinte=" & _codStructuraSursa.ToString & " AND Data>=" & Optim.DataInString(dataInceput) & " AND Data<=" & Optim.DataInString(datasfarsit), "Data")
            'pentru fiecare log structura preluam situatiile de plata
            indexLogStructuri = indexLogStructuri + 1
            codLogSituatiePlata = Optim.getLongValue(LogStructuraRow.Item("codStructura"))

            adp.SelectCommand.CommandText = " SELECT L.codStructuraDecont, D.TipDecont" & _
                                            " FROM Link_SituatiiPlata_Decont L" & _
                                            " INNER JOIN Decont D ON L.codStructuraDecont=D.codStructura " & _
                                            " WHERE codStructuraSituatiePlata=" & codLogSituatiePlata
            ' Clear drops the previous log's rows but keeps the columns, so the same table is
            ' refilled for each log.
            dtSituatiePlata.Clear()
            adp.Fill(dtSituatiePlata)
            For Each drrSituatiePlata In dtSituatiePlata.Select
                codStructuraSituatiePlata = Optim.getLongValue(drrSituatiePlata.Item("codStructuraDecont"))
                ' TipDecont 0 selects the exchange-rate adjustment below; any other value keeps
                ' Valoare unchanged.
                tipDecontSituatiePlata = Optim.getLongValue(drrSituatiePlata.Item("TipDecont"))

                ' Finds the decont's own structure row, the chapter. If that decont structure is
                ' not in dtStructuri, the loop body never runs.
                For Each drrCapitol In dtStructuri.Select("codStructura=" & codStructuraSituatiePlata)
                    codStructuraParinte = Optim.getLongValue(drrCapitol.Item("codParinte"))

                    ' A zero chapter rate is replaced by 1 in the cached row itself. Both the
                    ' ratio below and the CursEuro column written to the report then use 1 instead
                    ' of 0.
                    If Optim.getDecimalValue(drrCapitol.Item("CursEuro")) = 0 Then
                        drrCapitol.Item("CursEuro") = 1
                    End If

                    ' The chapter's parent is the object. The object's own parent is the object
                    ' row inside the log, whose Pozitie becomes the report position.
                    For Each drrObiect In dtStructuri.Select("codStructura=" & codStructuraParinte)
                        PozitieObiect = Optim.getLongValue(drrObiect.Item("Pozitie"))
                        codLogObiect = Optim.getLongValue(drrObiect.Item("codParinte"))

                        ' The substitution of 1 for zero prevents Decimal division by zero, which
                        ' throws, in the ratio below.
                        CursEuroCapitol = Optim.getDecimalValue(drrObiect.Item("CursEuro"))
                        If CursEuroCapitol = 0 Then
                            CursEuroCapitol = 1
                        End If

                        ' For other decont types DiferentaCC stays 1, but that value is never
                        ' used, because the else branch below writes ValoareEuro as it is.
                        DiferentaCC = 1

                        '-------decontare initiala
                        If tipDecontSituatiePlata = 0 Then
                            ' Relative difference between the chapter and object rates. Example:
                            ' chapter rate 5 and object rate 4 give 5/4 - 1 = 0.25, so a Valoare
                            ' of 100 is reported as 100 * 1.25 = 125.
                            DiferentaCC = Optim.getDecimalValue(drrCapitol.Item("CursEuro")) / CursEuroCapitol - 1
                        End If

                        For Each drrObiectDinLog In dtStructuri.Select("codStructura=" & codLogObiect)

                            ' codStructura is reused here to hold a position, not a structure
                            ' code. It goes into the second column of the report row.
                            codStructura = Optim.getLongValue(drrObiectDinLog.Item("Pozitie")) ' asta e pozitia obiectului in deviz
                            ValoareEuro = Optim.getDecimalValue(drrCapitol.Item("Valoare"))

                            ' Chapters with Nivel 1009 report ValoareActuala plus TotalAdaugat
                            ' instead of Valoare, for example 800 + 50 = 850. That sum is never
                            ' scaled by the rate difference, whatever the decont type.
                            If Optim.getLongValue(drrCapitol("Nivel")) = 1009 Then
                                ValoareEuro = Optim.getDecimalValue(drrCapitol("ValoareActuala")) + _
                                              Optim.getDecimalValue(drrCapitol("TotalAdaugat"))
                                _DSRap.Tabel_CSP.AddTabel_CSPRow(indexLogStructuri, codStructura, PozitieObiect, "", LogStructuraRow.Item("Denumire").ToString, _
                                            drrObiect.Item("Denumire").ToString, Optim.getDateValue(drrCapitol("Data")), ValoareEuro, _
                                            Optim.getDecimalValue(drrCapitol("TVA")), Optim.getDecimalValue(drrCapitol("CursEuro")))
                            Else

                                ' Other chapters write Valoare, scaled by (1 + DiferentaCC) only
                                ' for TipDecont 0. IIf evaluates both branches, which has no
                                ' effect here because neither branch has side effects.
                                _DSRap.Tabel_CSP.AddTabel_CSPRow( _
                                    indexLogStructuri, _
                                    codStructura, _
                                    PozitieObiect, _
                                    "", _
                                    LogStructuraRow.Item("Denumire").ToString, _
                                    drrObiect.Item("Denumire").ToString, _
                                    Optim.getDateValue(drrCapitol("Data")), _
                                    Optim.getDecimalValue(IIf(tipDecontSituatiePlata = 0, ValoareEuro * (1 + DiferentaCC), ValoareEuro)), _
                                    Optim.getDecimalValue(drrCapitol("TVA")), _
                                    Optim.getDecimalValue(drrCapitol("CursEuro")))
                            End If

                        Next drrObiectDinLog
                    Next drrObiect
                Next drrCapitol
            Next drrSituatiePlata
        Next LogStructuraRow
        ' Marks every row in _DSRap as unchanged, so the added Tabel_CSP rows no longer count as
        ' pending changes.
        _DSRap.AcceptChanges()

        ' Both header fillers share this one command, which is given the connection's own timeout.
        cmd = New SqlCommand("", cnn)
        cmd.CommandTimeout = cnn.ConnectionTimeout
        Fill_AntetRaport(cmd, linieOptiuni)
        Fill_ElementeAntet(cmd, linieOptiuni)
        ' Closing a connection that is already closed does nothing, so this is fine whatever state
        ' the fillers left it in.
        cmd.Connection.Close()
    End Sub

    ''' <summary>
    ''' Reads the structure's Nivel inside the caller's transaction and delegates to the Nivel
    ''' overload. That overload also sets linieOptiuni.TitluRaport.
    ''' </summary>
    Public Shared Function getColoaneCantitati(ByRef cnn As SqlConnection, ByRef tran As SqlTransaction, ByRef linieOptiuni As DSRapoarte.OptiuniRaportareRow, ByVal codStructura As Long) As List(Of utilCalculDecontDeviz.tipCantitateCalculDecont)
        Return getColoaneCantitati(Optim.getLongValue( _
                                    utilDB.executeScalar("SELECT Nivel FROM Structura WHERE codStructura=" & codStructura.ToString(), cnn, tran)), linieOptiuni)
    End Function

    ''' <summary>
    ''' Same lookup without the caller's connection and transaction. The overloads are told apart by
    ''' parameter order: options row first, then code.
    ''' </summary>
    Private Shared Function getColoaneCantitati(ByRef linieOptiuni As DSRapoarte.OptiuniRaportareRow, ByVal codStructura As Long) As List(Of utilCalculDecontDeviz.tipCantitateCalculDecont)
        Return getColoaneCantitati(Optim.getLongValue( _
                                     utilDB.executeScalar("SELECT Nivel FROM Structura WHERE codStructura=" & codStructura.ToString)), linieOptiuni)
    End Function

    ''' <summary>
    ''' Maps a Nivel to the quantity columns of a settlement report, in order. Every branch adds one
    ''' or two entries, so the list is never empty, and levels not listed fall to Q_SC. Example:
    ''' Capitol_Situatie_Plata gives Q_deviz then Q_deviz_curent, while Capitol_Utilaje_Diverse
    ''' gives only Q_PC.
    ''' </summary>
    Private Shared Function getColoaneCantitati(ByVal nivel As Long, ByRef linieOptiuni As DSRapoarte.OptiuniRaportareRow) As List(Of utilCalculDecontDeviz.tipCantitateCalculDecont)
        Dim DTCantitati As New List(Of utilCalculDecontDeviz.tipCantitateCalculDecont)

        Select Case nivel
            Case enum_NivelStructuri.Capitol_Situatie_Plata
                DTCantitati.Add(utilCalculDecontDeviz.tipCantitateCalculDecont.Q_deviz)
                DTCantitati.Add(utilCalculDecontDeviz.tipCantitateCalculDecont.Q_deviz_curent)
            Case enum_NivelStructuri.Obiect_Investitii
                DTCantitati.Add(utilCalculDecontDeviz.tipCantitateCalculDecont.Q_deviz)
            Case enum_NivelStructuri.Obiect_Utilaje
                DTCantitati.Add(utilCalculDecontDeviz.tipCantitateCalculDecont.Q_pr_incheiere)
            Case enum_NivelStructuri.Obiect_Diverse
                DTCantitati.Add(utilCalculDecontDeviz.tipCantitateCalculDecont.Q_deviz_curent)
            Case enum_NivelStructuri.Obiect_Cheltuieli_Asoc
                DTCantitati.Add(utilCalculDecontDeviz.tipCantitateCalculDecont.Q_pv_incheiere)

            ' Among the cumulated object levels, only the investment one shows two columns; each
            ' of the others shows one.
            Case enum_NivelStructuri.Obiect_Investitii_Cumulat
                DTCantitati.Add(utilCalculDecontDeviz.tipCantitateCalculDecont.Q_deviz)
                DTCantitati.Add(utilCalculDecontDeviz.tipCantitateCalculDecont.Q_deviz_curent)
            Case enum_NivelStructuri.Obiect_Investitii_Asoc_Cumulat
                DTCantitati.Add(utilCalculDecontDeviz.tipCantitateCalculDecont.Q_deviz)
            Case enum_NivelStructuri.Obiect_Utilaje_Cumulat
                DTCantitati.Add(utilCalculDecontDeviz.tipCantitateCalculDecont.Q_pr_incheiere)
            Case enum_NivelStructuri.Obiect_Utilaje_Asoc_Cumulat
                DTCantitati.Add(utilCalculDecontDeviz.tipCantitateCalculDecont.Q_deviz_curent)
            Case enum_NivelStructuri.Obiect_Cheltuieli_Asoc_Cumulat
                DTCantitati.Add(utilCalculDecontDeviz.tipCantitateCalculDecont.Q_pv_incheiere)

            Case enum_NivelStructuri.Capitol_Utilaje
                DTCantitati.Add(utilCalculDecontDeviz.tipCantitateCalculDecont.Q_deviz)
                DTCantitati.Add(utilCalculDecontDeviz.tipCantitateCalculDecont.Q_PC)
            Case enum_NivelStructuri.Capitol_Realizari_Echipamente 'echipamente
                DTCantitati.Add(utilCalculDecontDeviz.tipCantitateCalculDecont.Q_deviz)
            Case enum_NivelStructuri.Capitol_Utilaje_Asoc
                DTCantitati.Add(utilCalculDecontDeviz.tipCantitateCalculDecont.Q_pr_incheiere)
            Case enum_NivelStructuri.Capitol_Utilaje_Diverse
                DTCantitati.Add(utilCalculDecontDeviz.tipCantitateCalculDecont.Q_PC)
            Case enum_NivelStructuri.Capitol_Cheltuieli
                DTCantitati.Add(utilCalculDecontDeviz.tipCantitateCalculDecont.Q_pv_incheiere)

            Case Else : DTCantitati.Add(utilCalculDecontDeviz.tipCantitateCalculDecont.Q_SC)
        End Select

        ' Writes the title into the options row as a side effect, so a caller that needs only the
        ' title can call this method and discard the list.
        getTitluRaportDecont(nivel, linieOptiuni)

        Return DTCantitati
    End Function

    ''' <summary>
    ''' Gets the title by calling getColoaneCantitati, which writes TitluRaport through
    ''' getTitluRaportDecont. The returned column list is discarded.
    ''' </summary>
    Public Shared Sub getTitluRaportDecont(ByRef cnn As SqlConnection, ByRef tran As SqlTransaction, ByRef linieOptiuni As DSRapoarte.OptiuniRaportareRow, ByVal codstructura As Long)
        getColoaneCantitati( _
            Optim.getLongValue( _
               utilDB.executeScalar("SELECT Nivel FROM Structura WHERE codStructura=" & codstructura.ToString(), cnn, tran)), linieOptiuni)

    End Sub

    ''' <summary>
    ''' Derives TitluRaport from the enum member name. For levels not listed here, the existing
    ''' title is left as it was.
    ''' </summary>
    Private Shared Sub getTitluRaportDecont(ByVal nivel As Long, ByRef linieOptiuni As DSRapoarte.OptiuniRaportareRow)
        Select Case nivel
            Case _
                enum_NivelStructuri.Obiect_Investitii, _
                enum_NivelStructuri.Obiect_Utilaje, _
                enum_NivelStructuri.Obiect_Diverse, _
                enum_NivelStructuri.Obiect_Cheltuieli_Asoc
                ' Drops "Obiect_", then turns underscores into spaces. For example,
                ' "Obiect_Investitii" becomes "Investitii".
                linieOptiuni.TitluRaport = CType(nivel, enum_NivelStructuri).ToString().Replace("Obiect_", "").Replace("_", " ")

            Case _
                enum_NivelStructuri.Obiect_Investitii_Cumulat, _
                enum_NivelStructuri.Obiect_Investitii_Asoc_Cumulat, _
                enum_NivelStructuri.Obiect_Utilaje_Cumulat, _
                enum_NivelStructuri.Obiect_Utilaje_Asoc_Cumulat, _
                enum_NivelStructuri.Obiect_Cheltuieli_Asoc_Cumulat
                ' Also strips "_Cumulat", so a cumulated level gets the same title as its plain
                ' form. Example: "Obiect_Utilaje_Asoc_Cumulat" becomes "Utilaje Asoc".
                linieOptiuni.TitluRaport = CType(nivel, enum_NivelStructuri).ToString().Replace("Obiect_", "").Replace("_Cumulat", "").Replace("_", " ")

            Case enum_NivelStructuri.Capitol_Situatie_Plata
                linieOptiuni.TitluRaport = "Situatie de plata"

            Case enum_NivelStructuri.Capitol_Utilaje, _
                enum_NivelStructuri.Capitol_Utilaje_Asoc, _
                enum_NivelStructuri.Capitol_Utilaje_Diverse, _
                enum_NivelStructuri.Capitol_Cheltuieli
                ' Strips the member name of enum_NivelStructuri.Capitol followed by an underscore.
                ' Example: "Capitol_Utilaje_Diverse" becomes "Utilaje Diverse".
                linieOptiuni.TitluRaport = CType(nivel, enum_NivelStructuri).ToString().Replace(CType(enum_NivelStructuri.Capitol, enum_NivelStructuri).ToString & "_", "").Replace("_", " ")

            Case enum_NivelStructuri.Capitol_Realizari_Echipamente
                linieOptiuni.TitluRaport = "Realizari echipamente"

        End Select
    End Sub
#End Region


    ''' <summary>
    ''' Returns an extra WHERE fragment over alias CD, or an empty string when none of the three
    ''' fields is set. The caller's query must therefore expose codDeviz, codGrupResursa and
    ''' PozitieInDeviz under alias CD.
    ''' </summary>
    Private Function getConditieSuplimentaraArticol() As String
        'acum filtram dupa cod deviz si pozitia in deviz.
        '(CD.codDeviz = 279 AND CD.codGrupResursa = 1807512 AND PozitieInDeviz = 37)
        If Me._codDeviz > 0 OrElse _
           Not String.IsNullOrEmpty(Me._coduriGrupResursa) OrElse _
           Me._PozitieInDeviz > 0 Then

            ' Once any field is set, all three conditions are ANDed, so an unset number filters on
            ' 0. An empty group list becomes IN (NULL), which in SQL matches no row.
            Return " AND (CD.codDeviz = " & _codDeviz & " AND CD.codGrupResursa IN (" & IIf(String.IsNullOrEmpty(_coduriGrupResursa), "NULL", _coduriGrupResursa).ToString() & ") AND CD.PozitieInDeviz = " & _PozitieInDeviz & ")"
        End If

        Return ""


    End Function


    ''' <summary>
    ''' Applies only to estimates given without deconts. If the highest Nivel among their structures
    ''' is Obiect_Cheltuieli, it rebuilds their articles inside the caller's transaction, hides the
    ''' page identifier, header, closing and euro-rate display, and returns True. Otherwise nothing
    ''' changes and it returns False.
    ''' </summary>
    Private Function SetareArticoleBP(ByRef linieOptiuni As DSRapoarte.OptiuniRaportareRow, ByVal coduriDecont As String, ByVal coduriDeviz As String, ByRef cnn As SqlConnection, ByRef tran As SqlTransaction) As Boolean
        Dim retVal As Boolean = False

        If coduriDecont.Length = 0 And coduriDeviz.Length > 0 Then

            ' MAX means the branch runs only when Obiect_Cheltuieli is the highest level among all
            ' listed devize, not merely present in one of them.
            Dim nivel As Long = Optim.getLongValue(utilDB.executeScalar("SELECT MAX(Nivel) FROM Structura WHERE codStructura IN (SELECT codStructura FROM Deviz WHERE codDeviz IN (" & coduriDeviz & "))", cnn, tran))

            If nivel = enum_NivelStructuri.Obiect_Cheltuieli Then 'C5

                ' The batch runs inside tran, so a rollback by the caller undoes it. The row count
                ' it returns is not used.
                Dim x = utilDB.executeNonQuery(getSQLAdugareArticoleResurseBP(coduriDeviz), cnn, tran)

                linieOptiuni.ID_Pagina_Afisare = False

                linieOptiuni.ID_Pagina_Text_1_Afisare = False

                linieOptiuni.ID_Pagina_Text_2_Afisare = False

                linieOptiuni.ID_Pagina_Text_3_Afisare = False

                linieOptiuni.ID_Pagina_Nr_Pag = False

                linieOptiuni.Antet_Afisare = False

                linieOptiuni.Incheiere_Afisare = False

                linieOptiuni.Curs_euro_Afisare = False

                retVal = True

            End If
        End If

        Return retVal

    End Function

    ''' <summary>
    ''' Builds one batch that replaces each listed deviz's articles with one article per resource.
    ''' It first deletes the deviz's GrupResursa rows. Each resource except those with Tip=1 and UM
    ''' '%' then becomes its own group, reusing codresursa as codGrupResursa at position 1, linked
    ''' to the deviz with quantity 1, and containing itself with quantity 1 and source 'R'. Example:
    ''' three qualifying resources become three single-resource articles.
    ''' </summary>
    Private Function getSQLAdugareArticoleResurseBP(ByVal coduriDeviz As String) As String
        Dim commandText As String = "   DELETE FROM GrupResursa " & vbCrLf & _
                                    "   WHERE codDeviz IN(" & coduriDeviz & ")" & vbCrLf & _
                                    "   " & vbCrLf & _
                                    "   " & vbCrLf & _
                                    "   INSERT INTO GrupResursa (codDeviz, codGrupResursa, PozitieInDeviz, Simbol, Denumire, DenumireAlternativa, UM, DistantaParcursa) " & vbCrLf & _
                                    "   SELECT coddeviz, codresursa, 1, Simbol, Denumire, DenumireAlternativa, UM, 1 " & vbCrLf & _
                                    "   FROM Resursa " & vbCrLf & _
                                    "   WHERE NOT (Tip=1 AND UM='%') AND codDeviz IN(" & coduriDeviz & ")" & vbCrLf & _
                                    "   " & vbCrLf & _
                                    "   " & vbCrLf & _
                                    "   INSERT INTO Link_Deviz_GrupResursa (codDeviz, codGrupResursa, PozitieInDeviz, cantitate) " & vbCrLf & _
                                    "   SELECT coddeviz, codresursa, 1, 1 " & vbCrLf & _
                                    "   FROM Resursa " & vbCrLf & _
                                    "   WHERE NOT (Tip=1 AND UM='%') AND codDeviz IN(" & coduriDeviz & ")" & vbCrLf & _
                                    "   " & vbCrLf & _
                                    "   " & vbCrLf & _
                                    "   INSERT INTO Link_GrupResursa_Resursa (codDeviz, codGrupResursa, PozitieInDeviz, codResursa, PozitieInArticol, cantitate, sursa) " & vbCrLf & _
                                    "   SELECT coddeviz, codresursa, 1, codresursa, 1, 1, 'R' " & vbCrLf & _
                                    "   FROM Resursa " & vbCrLf & _
                                    "   WHERE NOT (Tip=1 AND UM='%') AND codDeviz IN(" & coduriDeviz & ")"
        Return commandText
    End Function

    ''' <summary>
    ''' Fills dtRecap with one row per listed deviz, or per decont when decont codes are given,
    ''' joined to its recap row. prefixCodDecont, Recapitulatie and Deviz are spliced verbatim into
    ''' the SQL: a column prefix and two table names.
    ''' </summary>
    Private Shared Sub FillRecapitulatieDevizeEfectiv(ByRef adp As SqlDataAdapter, ByRef dtRecap As DataTable, ByVal coduriDeviz As String, ByVal coduriDecont As String, ByVal prefixCodDecont As String, ByVal Recapitulatie As String, ByVal Deviz As String)
        ' LEFT JOIN keeps devize that have no recap row. With deconts, the join also requires a
        ' matching codDecont, and the filter switches from the deviz list to the decont list.
        Dim commandText As String = "" & _
                                    "   SELECT " & prefixCodDecont & "D.codDeviz, R.*" & vbCrLf & _
                                    "   FROM " & Deviz & " AS D " & vbCrLf & _
                                    "       LEFT JOIN " & Recapitulatie & " AS R" & vbCrLf & _
                                    "            ON D.codDeviz =R.codDeviz " & IIf(coduriDecont <> "", vbCrLf & "           AND D.codDecont=R.codDecont", "").ToString() & vbCrLf & _
                                    "   WHERE " & IIf(coduriDecont <> "", "D.codDecont IN(" & coduriDecont & ")", "D.codDeviz IN(" & coduriDeviz & ")").ToString()

        adp.SelectCommand.CommandText = commandText
        ' Cleared first, so the table holds only this query's rows.
        dtRecap.Clear()
        adp.Fill(dtRecap)

        Dim drowRecap As DataRow
        Dim index As Integer
        For Each drowRecap In dtRecap.Select()
            ' Rows without a recap come back with NULLs from the LEFT JOIN. They get code 0, an
            ' empty name and zero in the six indexed columns (_0 to _5) of each total group, so
            ' dtRecap must already have all these columns.
            If IsDBNull(drowRecap("codRecapitulatie")) Then
                For index = 0 To 5
                    drowRecap("codRecapitulatie") = 0
                    drowRecap("Denumire") = ""
                    drowRecap("TotalIndiciMaterial_" & index) = 0
                    drowRecap("TotalIndiciGreutateMaterial_" & index) = 0
                    drowRecap("TotalIndiciManopera_" & index) = 0
                    drowRecap("TotalIndiciOreManopera_" & index) = 0
                    drowRecap("TotalIndiciUtilaj_" & index) = 0
                    drowRecap("TotalIndiciTransport_" & index) = 0
                Next
            End If
        Next

    End Sub


    ''' <summary>
    ''' Chooses between one cumulated C5 recap and the full recap for every listed code.
    ''' </summary>
    Private Sub FillRecapitulatie(ByRef linieOptiuni As DSRapoarte.OptiuniRaportareRow, ByRef adp As SqlDataAdapter, ByVal coduriDeviz As String, ByVal coduriDecont As String, ByVal prefixCodDecont As String, ByVal Recapitulatie As String, ByVal Deviz As String)
        ' Counts distinct sets of totals. The inner query groups recap rows by all 36 total
        ' columns and keeps one codDeviz per group, and the outer COUNT gives the number of
        ' groups, so 1 means every recap row in scope has identical totals.
        Dim commandText As String = "" & _
                                    "SELECT COUNT(codDeviz) " & vbCrLf & _
                                    "FROM " & vbCrLf & _
                                    "(" & vbCrLf & _
                                    "	SELECT MAX(codDeviz) AS codDeviz" & vbCrLf & _
                                    "	FROM " & Recapitulatie & vbCrLf & _
                                    "	WHERE " & IIf(coduriDecont <> "", "codDecont IN(" & coduriDecont & ")", "codDeviz IN(" & coduriDeviz & ")").ToString() & vbCrLf & _
                                    "	GROUP BY " & vbCrLf & _
                                    "		  TotalIndiciMaterial_0" & vbCrLf & _
                                    "		, TotalIndiciMaterial_1" & vbCrLf & _
                                    "		, TotalIndiciMaterial_2" & vbCrLf & _
                                    "		, TotalIndiciMaterial_3" & vbCrLf & _
                                    "		, TotalIndiciMaterial_4" & vbCrLf & _
                                    "		, TotalIndiciMaterial_5" & vbCrLf & _
                                    "		, TotalIndiciGreutateMaterial_0" & vbCrLf & _
                                    "		, TotalIndiciGreutateMaterial_1" & vbCrLf & _
                                    "		, TotalIndiciGreutateMaterial_2" & vbCrLf & _
                                    "		, TotalIndiciGreutateMaterial_3" & vbCrLf & _
                                    "		, TotalIndiciGreutateMaterial_4" & vbCrLf & _
                                    "		, TotalIndiciGreutateMaterial_5" & vbCrLf & _
                                    "		, TotalIndiciManopera_0" & vbCrLf & _
                                    "		, TotalIndiciManopera_1" & vbCrLf & _
                                    "		, TotalIndiciManopera_2" & vbCrLf & _
                                    "		, TotalIndiciManopera_3" & vbCrLf & _
                                    "		, TotalIndiciManopera_4" & vbCrLf & _
                                    "		, TotalIndiciManopera_5" & vbCrLf & _
                                    "		, TotalIndiciOreManopera_0" & vbCrLf & _
                                    "		, TotalIndiciOreManopera_1" & vbCrLf & _
                                    "		, TotalIndiciOreManopera_2" & vbCrLf & _
                                    "		, TotalIndiciOreManopera_3" & vbCrLf & _
                                    "		, TotalIndiciOreManopera_4" & vbCrLf & _
                                    "		, TotalIndiciOreManopera_5" & vbCrLf & _
                                    "		, TotalIndiciUtilaj_0" & vbCrLf & _
                                    "		, TotalIndiciUtilaj_1" & vbCrLf & _
                                    "		, TotalIndiciUtilaj_2" & vbCrLf & _
                                    "		, TotalIndiciUtilaj_3" & vbCrLf & _
                                    "		, TotalIndiciUtilaj_4" & vbCrLf & _
                                    "		, TotalIndiciUtilaj_5" & vbCrLf & _
                                    "		, TotalIndiciTransport_0" & vbCrLf & _
                                    "		, TotalIndiciTransport_1" & vbCrLf & _
                                    "		, TotalIndiciTransport_2" & vbCrLf & _
                                    "		, TotalIndiciTransport_3" & vbCrLf & _
                                    "		, TotalIndiciTransport_4" & vbCrLf & _
                                    "		, TotalIndiciTransport_5" & vbCrLf & _
                                    ") AS qqq"
        ' AndAlso runs the count query only when the cumulated C5 recap is requested. Zero recap
        ' rows give a count of 0 and take the else branch.
        If linieOptiuni.RecapitulatieCumulataC5 AndAlso Optim.getLongValue(utilDB.executeScalar(commandText, adp.SelectCommand)) = 1 Then
            Dim codDeviz As String = ""
            Dim codDecont As String = ""
            If coduriDecont <> "" Then
                ' Keeps only the last code of the comma list, for example "12, 15, 20" gives "20".
                ' With identical totals, that one row carries the values shared by all.
                codDecont = coduriDecont.Split(",")(coduriDecont.Split(",").Length - 1).Trim()
            Else
                codDeviz = coduriDeviz.Split(",")(coduriDeviz.Split(",").Length - 1).Trim()
            End If
            ' The other list is passed empty, so FillRecapitulatieDevizeEfectiv filters by
            ' whichever single code was set.
            FillRecapitulatieDevizeEfectiv(adp, _DSRap.RecapitulatieCumulataC5, codDeviz, codDecont, prefixCodDecont, Recapitulatie, Deviz)
        Else
            ' The option is written back as False on the options row, and all codes then go to the
            ' normal Recapitulatie table.
            linieOptiuni.RecapitulatieCumulataC5 = False
            FillRecapitulatieDevizeEfectiv(adp, _DSRap.Recapitulatie, coduriDeviz, coduriDecont, prefixCodDecont, Recapitulatie, Deviz)
        End If
    End Sub


End Class
