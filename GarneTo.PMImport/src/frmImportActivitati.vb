' Imports a construction budget from a WinDoc file into the PM project database as a tree of
' activities with attached resources, and can then merge resources that share the first word of
' their names. On load the form fills DsReorganizareActivitati from the WinDoc file and shows the
' investment as a tree at the chosen depth (object, deviz or article). The Import button passes
' the depth and the calculation type to a BackgroundWorker. Its DoWork reads the partners, counts
' progress units and calls Import, which builds Activitate and Resursa rows in PmDataSet.
' RunWorkerCompleted then writes those tables to the PM database in a fixed order, inserts the
' Proiect row and closes with OK. The fields obiect and deviz are written by the worker and read
' by the progress handler to move the tree selection.
Option Explicit On

Imports System.Data.OleDb
Imports System.ComponentModel
Imports GarneTo.PMClase
Imports GarneTo.PMDatasets

Public Class frmImportActivitati

    ''' <summary>
    ''' Zero-based counters into the object and deviz nodes of the tree. Import advances deviz after
    ''' each deviz, and after each object it resets deviz and advances obiect; bgw_ProgressChanged
    ''' and Selectnod read both to select Nodes(0).Nodes(obiect).Nodes(deviz).
    ''' </summary>
    Private obiect, deviz As Integer 'variabile utilizate pt a selecta automat obiectul si devizul dupa ce se efectueaza importul in nivelul ales

    ''' <summary>
    ''' strCaleFisier is the WinDoc source file used by every source table adapter and by the
    ''' partners query; caleDBPM is the PM database that RunWorkerCompleted writes to.
    ''' </summary>
    Private strCaleFisier, caleDBPM As String
    ''' <summary>
    ''' Set only by btnRenunt_Click; while it stays False, FormClosing lets the form close without a
    ''' prompt, as after a successful or a failed import.
    ''' </summary>
    Private Inchide As Boolean
    ''' <summary>
    ''' Used only while Inchide is set: True asks the user to confirm, False blocks the close
    ''' outright.
    ''' </summary>
    Private InchideCuMesaj As Boolean
    ''' <summary>
    ''' s1 and s2 are 1-based positions read by SelectnodActivitati; s2 = 0 means the top-level node
    ''' s1 itself is selected.
    ''' </summary>
    Private s1 As Integer


    'variabile de la comasare
    Private s2, s3 As Integer
    Dim _lMat As String
    Dim _LTip As String
    Dim _Label4 As String
    Dim _Button1Caption As String
    Dim _LDenRes As String
    Dim _TxbPret As String
    Dim _Txbcant As String
    Dim _txbUM As String
    Dim _txbNr As String
    Dim _Button1 As String
    Friend _um1 As String
    Friend _um2 As String
    Public _rap As Double
    ''' <summary>
    ''' Reset to 0 at the start of comasare2 and set to -1 when the user cancels one of the merge
    ''' dialogs, which stops the merge before any table is changed.
    ''' </summary>
    Friend _exitComasare As Integer


    Private denInvestitie As String
    ''' <summary>
    ''' dref is the moment the import starts; di and ds hold the earliest start and the latest end
    ''' seen over the imported activities, and become the project dates and the span of the
    ''' investment-level equipment activity.
    ''' </summary>
    Private di, ds, dref As Date
    ''' <summary>
    ''' Investment code taken from the first object row; used to find investment-level equipment and
    ''' written into the Proiect row.
    ''' </summary>
    Private codInv As Long
    ''' <summary>
    ''' ben, con and pro hold the Beneficiar, Executant and Proiectant values read in bgw_DoWork;
    ''' any failure while reading leaves them empty.
    ''' </summary>
    Private ben As String
    Private con As String
    Private pro As String

    ''' <summary>
    ''' Both paths must be set before the form loads, because the Load handler fills the dataset
    ''' from caleWinDoc straight away. Index 0 of cmbTipCalcul makes Import mark activities
    ''' TipCalcul.Manual unless the user picks another entry.
    ''' </summary>
    Public Sub New(ByVal calePM As String, ByVal caleWinDoc As String)

        MyBase.New()

        caleDBPM = calePM
        strCaleFisier = caleWinDoc
        InitializeComponent()
        cmbTipCalcul.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Closes with OK; Inchide is still False on this path, so FormClosing does not ask for
    ''' confirmation.
    ''' </summary>
    Private Sub InchidereFrm()
        Me.DialogResult = DialogResult.OK
        Me.Close()


    End Sub

    ''' <summary>
    ''' Creates one activity for each equipment row with the given code and provenance, each with a
    ''' matching Resursa (UM ora) attached without a quantity. The activity counter is raised before
    ''' each NewActivitate and the resource counter after each Save; both are ByRef, so the caller
    ''' continues numbering after the new rows. indexInParinte starts at the given slot and rises by
    ''' one per activity, and the return value is the number of activities created across both
    ''' passes.
    ''' </summary>
    Private Function AdaugaEchipament(ByVal codInvObDev As Integer, ByVal provenienta As String, ByRef codInserareResurse As Integer, ByRef codInserareActivitati As Integer, ByRef Parinte As Activitate, _
                                      ByVal indexInParinte As Integer, Optional ByVal subnivel As Boolean = False) As Integer
        Dim rowsEch() As DataRow
        Dim rEch As DataRow
        Dim act As Activitate
        Dim res As Resursa
        Dim nrNiveluri As Integer = 0
        ' The code and provenance are spliced into a DataTable.Select filter; provenance is a
        ' single quoted letter such as O or D.
        rowsEch = Me.DsReorganizareActivitati.Echipamente.Select("cod = " & codInvObDev.ToString & " AND Provenienta='" & provenienta & "'")
        For Each rEch In rowsEch
            codInserareActivitati += 1
            act = Activitate.NewActivitate(codInserareActivitati, True, PmDataSet.Activitate)
            act.Denumire = rEch("Denumire").ToString
            ' Without a parent, the activity sits at the top level (CodObiect 0) and spans today
            ' to tomorrow; otherwise it takes the parent's id and dates.
            If Parinte IsNot Nothing Then
                act.CodObiect = Parinte.IDActivitate
                act.DataInceput = Parinte.DataInceput
                act.DataSfarsit = Parinte.DataSfarsit
            Else
                act.CodObiect = 0
                act.DataInceput = Today
                act.DataSfarsit = Today.AddDays(1)
            End If
            act.IndexInParent = indexInParinte
            act.CodWindoc = CInt(rEch("codEchipament"))
            act.SimbolActivitate = ""
            act.IDSalvare = 99

            'inseram echipamentul ca resursa
            res = Resursa.NewResursa(codInserareResurse, True, PmDataSet.Resursa)
            res.Denumire = rEch("Denumire").ToString()
            res.CodWindoc = CInt(rEch("codEchipament"))
            res.IDSalvare = 99
            res.Pret = CDec(rEch("Pret"))
            res.Tip = TipResursa.Echipament
            res.UM = "ora"
            res.Save()
            act.Resurse.Ataseaza(res.IDResursa)
            act.Save()
            codInserareResurse += 1
            indexInParinte += 1 'trebuie sa luam in considerare si liniile cu resurse din articole/oferte
            nrNiveluri += 1
        Next

        ' For an object (O) with subnivel set, a second pass adds the equipment recorded on each
        ' of the object's devizes. Their codDeviz values are joined into an IN list: codes 12 and
        ' 15 give the filter cod IN (12, 15) AND Provenienta='D'.
        If subnivel AndAlso provenienta = "O" Then
            provenienta = "D"
            Dim rowsDet() As DsReorganizareActivitati.detaliiInvObDevRow
            Dim dr As DsReorganizareActivitati.detaliiInvObDevRow
            Dim Lista As String = ""
            rowsDet = CType(Me.DsReorganizareActivitati.detaliiInvObDev.Select("Tip='D' AND CodObiect=" + codInvObDev.ToString), DsReorganizareActivitati.detaliiInvObDevRow())
            Dim nr As Integer = 0
            For Each dr In rowsDet
                If nr = 0 Then
                    Lista = Lista & "(" & CStr(dr.codDeviz)
                Else
                    Lista = Lista & ", " & CStr(dr.codDeviz)
                End If
                nr += 1
            Next
            If Lista <> "" Then
                Lista &= ")"
            End If
            rowsEch = Me.DsReorganizareActivitati.Echipamente.Select("cod IN " & Lista & " AND Provenienta='" & provenienta & "'")
            For Each rEch In rowsEch
                codInserareActivitati += 1
                act = Activitate.NewActivitate(codInserareActivitati, True, PmDataSet.Activitate)
                act.Denumire = rEch("Denumire").ToString
                If Parinte IsNot Nothing Then
                    act.CodObiect = Parinte.IDActivitate
                    act.DataInceput = Parinte.DataInceput
                    act.DataSfarsit = Parinte.DataSfarsit
                Else
                    act.CodObiect = 0
                    act.DataInceput = Today
                    act.DataSfarsit = Today.AddDays(1)
                End If
                act.IndexInParent = indexInParinte
                act.CodWindoc = CInt(rEch("codEchipament"))
                act.IDSalvare = 99
                act.SimbolActivitate = ""

                'inseram echipamentul ca resursa
                res = Resursa.NewResursa(codInserareResurse, True, PmDataSet.Resursa)
                res.Denumire = rEch("Denumire").ToString()
                res.CodWindoc = CInt(rEch("codEchipament"))
                res.IDSalvare = 99
                res.Pret = CDec(rEch("Pret"))
                res.Tip = TipResursa.Echipament
                res.UM = "ora"
                res.Save()
                act.Resurse.Ataseaza(res.IDResursa)
                act.Save()
                codInserareResurse += 1
                indexInParinte += 1 'trebuie sa luam in considerare si liniile cu resurse din articole/oferte
                nrNiveluri += 1

            Next
        End If
        Return nrNiveluri

    End Function
    ''' <summary>
    ''' Uses the same lookup as AdaugaEchipament, but attaches each equipment row to the given
    ''' activity as a new Resursa instead of creating activities. UM and Cantitate are taken from
    ''' the row, only the resource counter advances, and the return value is the number of resources
    ''' attached.
    ''' </summary>
    Private Function AdaugaEchipamentCaResursa(ByRef act As Activitate, ByVal codInvObDev As Long, ByVal provenienta As String, ByRef codInserareResurse As Integer, Optional ByVal subnivel As Boolean = False) As Integer
        Dim rowsEch() As DataRow
        Dim rEch As DataRow
        Dim res As Resursa
        Dim nrNiveluri As Integer = 0
        rowsEch = Me.DsReorganizareActivitati.Echipamente.Select("cod = " & codInvObDev.ToString & " AND Provenienta='" & provenienta & "'")
        For Each rEch In rowsEch
            'inseram echipamentul ca resursa
            res = Resursa.NewResursa(codInserareResurse, True, PmDataSet.Resursa)
            res.Denumire = rEch("Denumire").ToString()
            res.CodWindoc = CInt(rEch("codEchipament"))
            res.IDSalvare = 99
            res.Pret = CDec(rEch("Pret"))
            res.Tip = TipResursa.Echipament
            res.UM = rEch("UM").ToString()
            res.Save()
            act.Resurse.Ataseaza(res.IDResursa, CDec(rEch("Cantitate")))
            codInserareResurse += 1
            nrNiveluri += 1
        Next

        ' This mirrors the subnivel pass in AdaugaEchipament. Import always calls this method with
        ' the default False, so only equipment on exactly the given code and provenance is
        ' attached.
        If subnivel AndAlso provenienta = "O" Then
            provenienta = "D"
            Dim rowsDet() As DsReorganizareActivitati.detaliiInvObDevRow
            Dim dr As DsReorganizareActivitati.detaliiInvObDevRow
            Dim Lista As String = ""
            rowsDet = CType(Me.DsReorganizareActivitati.detaliiInvObDev.Select("Tip='D' AND CodObiect=" + codInvObDev.ToString), DsReorganizareActivitati.detaliiInvObDevRow())
            Dim nr As Integer = 0
            For Each dr In rowsDet
                If nr = 0 Then
                    Lista = Lista & "(" & CStr(dr.codDeviz)
                Else
                    Lista = Lista & ", " & CStr(dr.codDeviz)
                End If
                nr += 1
            Next
            If Lista <> "" Then
                Lista &= ")"
            End If

            rowsEch = Me.DsReorganizareActivitati.Echipamente.Select("cod IN " & Lista & " AND Provenienta='" & provenienta & "'")
            For Each rEch In rowsEch
                'inseram echipamentul ca resursa
                res = Resursa.NewResursa(codInserareResurse, True, PmDataSet.Resursa)
                res.Denumire = rEch("Denumire").ToString()
                res.CodWindoc = CInt(rEch("codEchipament"))
                res.IDSalvare = 99
                res.Pret = CDec(rEch("Pret"))
                res.Tip = TipResursa.Echipament
                res.UM = rEch("UM").ToString()
                res.Save()
                act.Resurse.Ataseaza(res.IDResursa, CDec(rEch("Cantitate")))
                codInserareResurse += 1
                nrNiveluri += 1
            Next

        End If
        Return nrNiveluri

    End Function
    ''' <summary>
    ''' All three source adapters get connections built from the WinDoc file. The corpDeviz
    ''' adapter's connection string also feeds the ad-hoc adapter below, while detaliiInvObDev and
    ''' Echipamente are filled through their designer queries.
    ''' </summary>
    Private Sub FillDataset()
        CorpDevizTableAdapter.Connection = DBUtils.ConnectionFromFile(Me.strCaleFisier)
        DetaliiInvObDevTableAdapter.Connection = DBUtils.ConnectionFromFile(Me.strCaleFisier)
        EchipamenteTableAdapter.Connection = DBUtils.ConnectionFromFile(Me.strCaleFisier)
        Dim sql As String



        ' Tip is selected twice because TipCorectat is the column AdaugaResursa casts into the
        ' resource type. Only rows of provenance A, D and NC are loaded, which is why later
        ' filters test only those three values.
        sql = "SELECT corpDeviz.AutoNr, " & vbCrLf & _
            vbTab & "corpDeviz.CantitateCuSpor, " & vbCrLf & _
            vbTab & "corpDeviz.CantitateFaraSpor, " & vbCrLf & _
            vbTab & "CodArticol, corpDeviz.CodDeviz, " & vbCrLf & _
            vbTab & "CodObiect, corpDeviz.Denumire, " & vbCrLf & _
            vbTab & "corpDeviz.Distanta, corpDeviz.Explicitat, " & vbCrLf & _
            vbTab & "corpDeviz.Greutate, corpDeviz.Moneda, " & vbCrLf & _
            vbTab & "MonedaLucru, corpDeviz.Pozitie, " & vbCrLf & _
            vbTab & "PozitieGrup, PozitieInArticol, " & vbCrLf & _
            vbTab & "corpDeviz.Pret, corpDeviz.PretUnitarManoperaMonedaLucru, " & vbCrLf & _
            vbTab & "corpDeviz.PretUnitarMaterialeMonedaLucru, " & vbCrLf & _
            vbTab & "corpDeviz.PretUnitarTransportMonedaLucru, " & vbCrLf & _
            vbTab & "corpDeviz.PretUnitarUtilajMonedaLucru, " & vbCrLf & _
            vbTab & "corpDeviz.Provenienta, corpDeviz.Realizat, " & vbCrLf & _
            vbTab & "corpDeviz.Simbol, Tip, Tip AS TipCorectat, " & vbCrLf & _
            vbTab & "corpDeviz.UM, corpDeviz.codResursa, codNC" & vbCrLf & _
            "FROM corpDeviz" & vbCrLf & _
            "WHERE corpDeviz.[Provenienta] IN ('A', 'D', 'NC');"

        ' Built from a connection string, this adapter creates its own connection and opens and
        ' closes it around Fill.
        Dim cmd As New OleDbDataAdapter(sql, Me.CorpDevizTableAdapter.Connection.ConnectionString)
        cmd.Fill(Me.DsReorganizareActivitati.corpDeviz)
        DetaliiInvObDevTableAdapter.Fill(DsReorganizareActivitati.detaliiInvObDev)
        EchipamenteTableAdapter.Fill(DsReorganizareActivitati.Echipamente)

    End Sub

    ''' <summary>
    ''' Turns one budget row into a resource attached to act, reusing an earlier resource when the
    ''' type, WinDoc code and price match. resAdaugate lives for the whole import and maps each key
    ''' to its saved Resursa. idRes advances only when a new resource is saved, so a duplicate
    ''' leaves the next id unchanged.
    ''' </summary>
    Private Sub AdaugaResursa(ByRef idRes As Integer, ByRef dr As DataRow, ByRef act As Activitate, ByVal cumulare As Integer, ByRef resAdaugate As Hashtable)
        Dim resCheie As String
        Dim res As Resursa = Resursa.NewResursa(idRes, True, PmDataSet.Resursa)
        res.Denumire = dr("Denumire").ToString
        Dim um As String = dr("UM").ToString
        If um.Length > 10 Then
            res.UM = um.Substring(0, 10)  'In UM exista si text explicativ sa cand e pe formula de calcul(cazul tarifului) si exista UM=diverse sa nu fie trunchiat pret
        Else
            res.UM = um
        End If
        ' The price is the sum of the four unit-price columns, with each null taken as 0:
        ' materials 10.5, labour 4, null machinery and transport 1 give 15.5. Any exception, such
        ' as a column missing from the row, sets the price to 0.
        Try
            res.Pret = CType(IIf(IsDBNull(dr("PretUnitarMaterialeMonedaLucru")), 0, dr("PretUnitarMaterialeMonedaLucru")), Decimal) _
                        + CType(IIf(IsDBNull(dr("PretUnitarManoperaMonedaLucru")), 0, dr("PretUnitarManoperaMonedaLucru")), Decimal) _
                        + CType(IIf(IsDBNull(dr("PretUnitarUtilajMonedaLucru")), 0, dr("PretUnitarUtilajMonedaLucru")), Decimal) _
                        + CType(IIf(IsDBNull(dr("PretUnitarTransportMonedaLucru")), 0, dr("PretUnitarTransportMonedaLucru")), Decimal)
        Catch e As Exception 'Cazul tarifelor in care nu avem mai multe preturi de material si manopera s.a.
            res.Pret = 0
        End Try
        ' The WinDoc code is the resource code when there is one, otherwise the article code.
        If IsDBNull(dr("codResursa")) Then
            res.CodWindoc = CLng(dr("codArticol"))
        Else
            res.CodWindoc = CLng(dr("codResursa"))
        End If
        res.Tip = CInt(dr("TipCorectat"))
        res.IDSalvare = 99
        If res.Tip = TipResursa.Manopera AndAlso cumulare > 0 Then 'Coeficientii pt manopera cand sunt la nivel de articol sunt inmultiti cu salarul mediu, cumulez daca cumularea e la nivel de obiect si la nivel de deviz
            Select Case cumulare ' 0 -"fara cumulare" 1-cumulare la nivel de meserie 2-cumulare pe total
                Case 1
                    ' Case 1 cuts a labour name before a category marker, so "Zidar cat. 3"
                    ' becomes "Zidar". If PmDataSet already holds a resource whose name starts
                    ' with the cut name at the same price, that resource's WinDoc code is reused,
                    ' so both rows produce the same key below.
                    If res.Denumire.IndexOf(" cat.") > -1 OrElse res.Denumire.IndexOf(" categoria") > -1 Then
                        If res.Denumire.IndexOf(" cat.") > -1 Then
                            res.Denumire = res.Denumire.Substring(0, res.Denumire.IndexOf(" cat.")).Trim
                        End If
                        If res.Denumire.IndexOf(" categoria") > -1 Then
                            res.Denumire = res.Denumire.Substring(0, res.Denumire.IndexOf(" categoria")).Trim
                        End If
                        Dim resCu() As pmDataSet.ResursaRow
                        ' Single quotes are doubled so the name can sit inside the Select literal,
                        ' and the price is formatted through Utils.DecimalToString for the filter.
                        resCu = CType(PmDataSet.Resursa.Select("denumire LIKE '" & res.Denumire.Replace("'", "''") & "%' AND pret = " & Utils.DecimalToString(res.Pret)), pmDataSet.ResursaRow())

                        If resCu.Length > 0 Then
                            res.CodWindoc = resCu(0).codWindoc
                        End If
                    End If
                ' Case 2 gives all labour one name and one fixed code, so labour rows with equal
                ' prices fold into a single resource.
                Case 2
                    res.Denumire = "Muncitor constructor"
                    res.CodWindoc = 50000999
            End Select

        End If
        ' The key is the type number, the WinDoc code and the price in hundredths: code 501 at
        ' price 12.34 ends in "|501|1234". CLng rounds half to even, so 12.345 (1234.5 hundredths)
        ' also gives 1234.
        resCheie = CStr(CInt(res.Tip)) & "|" & CStr(res.CodWindoc) & "|" & CStr(CLng(res.Pret * 100))

        ' First occurrence: the resource is saved, remembered under its key and attached with
        ' CantitateCuSpor, and its type and UM are copied onto the attachment.
        If Not resAdaugate.Contains(resCheie) Then
            res.Save()
            resAdaugate.Add(resCheie, res)
            idRes += 1
            act.Resurse.Ataseaza(res.IDResursa, getDecimalValue(dr("CantitateCuSpor")))
            act.Resurse(res.IDResursa, True).TipResursa = res.Tip
            act.Resurse(res.IDResursa, True).UM = res.UM

        Else
            ' Repeat occurrence: the saved resource is reused and the newly built one is never
            ' saved. Its quantity is added to an existing attachment on the same activity, or
            ' attached fresh when the activity does not have it yet.
            res = CType(resAdaugate(resCheie), Resursa)
            If act.Resurse.Contains(res.IDResursa) Then
                With act.Resurse(res.IDResursa, True)
                    .Cantitate += getDecimalValue(dr("CantitateCuSpor"))
                End With
            Else
                act.Resurse.Ataseaza(res.IDResursa, getDecimalValue(dr("CantitateCuSpor")))
                act.Resurse(res.IDResursa, True).TipResursa = res.Tip
                act.Resurse(res.IDResursa, True).UM = res.UM

            End If
        End If
    End Sub
    ''' <summary>
    ''' Converts a cell to Decimal, returning 0 when the conversion fails, for example on DBNull or
    ''' non-numeric text.
    ''' </summary>
    Public Shared Function getDecimalValue(ByVal expression As Object) As Decimal
        getDecimalValue = getDecimalValue(expression, 0)
    End Function
    ''' <summary>
    ''' Returns defaultReturnValue whenever CType cannot convert the object to Decimal.
    ''' </summary>
    Public Shared Function getDecimalValue(ByVal expression As Object, ByVal defaultReturnValue As Decimal) As Decimal
        Try
            Return CType(expression, Decimal)
        Catch
            Return defaultReturnValue
        End Try
    End Function
    ''' <summary>
    ''' Selects the deviz node at the current obiect and deviz counters; it throws if either counter
    ''' points past the existing nodes.
    ''' </summary>
    Private Sub Selectnod()

        Me.TreeObiect.SelectedNode = Me.TreeObiect.Nodes(0).Nodes(obiect).Nodes(deviz)
        Me.TreeObiect.Select()

    End Sub
    ''' <summary>
    ''' s1 and s2 are 1-based, hence the minus one on each.
    ''' </summary>
    Private Sub SelectnodActivitati()

        If s2 = 0 Then
            Me.TreeObiect.SelectedNode = Me.TreeObiect.Nodes(s1 - 1)
        Else
            Me.TreeObiect.SelectedNode = Me.TreeObiect.Nodes(s1 - 1).Nodes(s2 - 1)
        End If
        Me.TreeObiect.Select()
    End Sub



    ''' <summary>
    ''' Rebuilds the tree to the requested depth: 1 shows objects, 2 adds their devizes, and 3 also
    ''' adds each deviz's articles. The root is the investment name from the first detaliiInvObDev
    ''' row, so that table must not be empty.
    ''' </summary>
    Private Sub loadInTree(Optional ByVal nivel As Integer = 3)
        Dim denInv As String = Me.DsReorganizareActivitati.detaliiInvObDev.Rows(0)("DenumireInvestitie").ToString
        Me.TreeObiect.Nodes.Clear()
        Me.TreeObiect.Nodes.Add(denInv)

        ' Objects are tip O rows sorted by SimbolObiect, and devizes are the object's tip D rows
        ' sorted by SimbolDeviz. Import walks them in the same order, which keeps its obiect and
        ' deviz counters aligned with these nodes.
        Dim rDev() As DataRow = Me.DsReorganizareActivitati.detaliiInvObDev.Select("tip = 'O'", "SimbolObiect")
        Dim nodeObiect As TreeNode
        For Each obiect As DataRow In rDev
            nodeObiect = New TreeNode(obiect("DenumireObiect").ToString)
            If nivel > 1 Then
                Dim devize() As DataRow = Me.DsReorganizareActivitati.detaliiInvObDev.Select("tip = 'D' AND codObiect = " & obiect("codObiect").ToString, "SimbolDeviz")
                For Each deviz As DataRow In devize
                    Dim nodeDeviz As New TreeNode(deviz("denumireDeviz").ToString)
                    If nivel > 2 Then
                        Dim articol() As DataRow = Me.DsReorganizareActivitati.corpDeviz.Select("codDeviz=" & deviz("codDeviz").ToString & " AND (Provenienta = 'D' OR Provenienta = 'A' OR Provenienta = 'NC')")
                        For Each art As DataRow In articol
                            Dim parse As Boolean
                            Dim codNC As Integer
                            parse = Integer.TryParse(art("codNC").ToString, codNC)
                            ' A and D rows are shown only when codNC is missing, non-numeric or 0,
                            ' while every NC row is shown. An A row with codNC 7 is therefore
                            ' hidden, and the NC row with code 7 stands for it.
                            If (art("Provenienta").ToString = "A" AndAlso (Not parse OrElse (parse AndAlso codNC = 0))) OrElse (art("Provenienta").ToString = "D" AndAlso (Not parse OrElse (parse AndAlso codNC = 0))) OrElse art("Provenienta").ToString = "NC" Then
                                Dim nodeArticol As New TreeNode(art("Denumire").ToString)
                                nodeDeviz.Nodes.Add(nodeArticol)
                            End If
                        Next
                    End If
                    nodeObiect.Nodes.Add(nodeDeviz)
                Next
            End If
            Me.TreeObiect.Nodes(0).Nodes.Add(nodeObiect)
        Next
        Me.TreeObiect.ExpandAll()
        Me.TreeObiect.SelectedNode = Me.TreeObiect.Nodes(0)
        Me.TreeObiect.Select()

    End Sub

    ''' <summary>
    ''' Builds the activity tree in PmDataSet. Level 1 makes one activity per object that carries
    ''' the object's resources. Level 2 adds one child per deviz with the deviz's resources and
    ''' records article-under-deviz links in Comasate. Level 3 adds one grandchild per article with
    ''' its own resources, plus an equipment activity per deviz. Object- and investment-level
    ''' equipment get activities of their own, durations come from labour hours, and di and ds track
    ''' the overall date span.
    ''' </summary>
    Private Sub Import(ByVal nivel As Integer, ByVal worker As BackgroundWorker, ByVal e As DoWorkEventArgs, ByVal cumulare As Integer, ByVal tipCalc As Integer, ByVal cicluri As Integer)
        Dim nrResurse As Integer = 0
        Dim rDev() As DataRow
        Dim rowsDev() As DataRow
        Dim rowsDet() As DataRow
        Dim rowsEch() As DataRow
        Dim dr1, dr2, dr3, dr4, dr5 As DataRow
        Dim codInserareResurse As Integer
        Dim codInserareActivitati As Integer
        Dim act6 As Activitate = Nothing
        Dim act5 As Activitate = Nothing
        Dim act4 As Activitate = Nothing
        Dim act3 As Activitate = Nothing
        Dim act2 As Activitate = Nothing
        Dim act1 As Activitate = Nothing
        Dim oreMuncitori As Decimal = 0
        Dim cantOre As Decimal = 0
        Dim index, indexInParent As Integer
        Dim codParinte As Long
        Dim resAdaugate As Hashtable
        index = 0
        ' Activity and resource ids start at 1 and are handed out in creation order; every
        ' activity and resource built here gets IDSalvare 99.
        codInserareResurse = 1
        codInserareActivitati = 1
        indexInParent = 1
        dref = Now 'dref este o data de referinta
        di = UrmatoareaZiLucratoare(dref) 'di va fi data minima de inceput a tuturor activitatilor
        ds = AnterioaraZiLucratoare(dref) 'ds va fi data maxima de sfirsit a tuturor activitatilor
        ' Shared by all devizes and articles of the run, so a resource met in two devizes is saved
        ' once and attached to both activities.
        resAdaugate = New Hashtable()
        DBUtils.ConnStringFromFile(caleDBPM)

        rDev = Me.DsReorganizareActivitati.detaliiInvObDev.Select("tip = 'O'", "SimbolObiect")

        ' The first object row provides the investment name and code. With no object rows this
        ' index throws, and the worker reports the error through RunWorkerCompleted.
        Me.denInvestitie = rDev(0)("DenumireInvestitie").ToString
        codInv = CLng(rDev(0)("codInvestitie"))

        For Each dr1 In rDev
            act1 = Activitate.NewActivitate(codInserareActivitati, True, PmDataSet.Activitate)
            act1.IndexInParent = indexInParent
            act1.SimbolActivitate = ""
            act1.CodWindoc = CLng(dr1("codObiect"))
            ' An object missing either date is skipped. The counters at the end of the loop are
            ' not advanced for it, so the next object is created with the same activity id and
            ' index.
            If IsDBNull(dr1("DataInceput")) Then
                Continue For
            Else
                If IsDBNull(dr1("DataSfarsit")) Then
                    Continue For
                Else
                    ' Both dates are moved forward to a working day, so a Saturday start becomes
                    ' Monday.
                    act1.DataInceput = UrmatoareaZiLucratoare(CType(dr1("DataInceput"), Date))
                    act1.DataSfarsit = UrmatoareaZiLucratoare(CType(dr1("DataSfarsit"), Date))
                    ' While di still equals dref, the first activity replaces it; after that di
                    ' only moves earlier and ds only later. ds is stored through
                    ' AnterioaraZiLucratoare, so a Friday end stays Friday.
                    If Me.di = Me.dref OrElse act1.DataInceput < Me.di Then
                        di = UrmatoareaZiLucratoare(act1.DataInceput)
                    End If
                    If Me.ds = Me.dref OrElse act1.DataSfarsit > Me.ds Then
                        ds = AnterioaraZiLucratoare(act1.DataSfarsit)
                    End If
                End If
            End If


            act1.Denumire = dr1("DenumireObiect").ToString
            act1.CodObiect = 0
            act1.ProcentIncheiat = 0
            act1.IDSalvare = 99
            If IsDBNull(dr1.Item(Me.DsReorganizareActivitati.detaliiInvObDev.CantitateColumn.ColumnName)) Then
                act1.Cantitate = 0
            Else
                act1.Cantitate = CDec(dr1.Item(Me.DsReorganizareActivitati.detaliiInvObDev.CantitateColumn.ColumnName))
            End If
            act1.UM = dr1.Item(Me.DsReorganizareActivitati.detaliiInvObDev.UMColumn.ColumnName).ToString
            act1.Save()
            ' Keeps the object code for the object-level equipment lookup that follows the deviz
            ' loop.
            codParinte = CLng(dr1("codObiect"))
            If nivel > 1 Then

                ' One progress unit per object, matching the count made in bgw_DoWork.
                index += 1
                Dim j As Integer = 1
                rowsDet = Me.DsReorganizareActivitati.detaliiInvObDev.Select("tip = 'D' AND codObiect = " & dr1("codObiect").ToString, "SimbolDeviz")
                For Each dr2 In rowsDet

                    codInserareActivitati += 1
                    act2 = Activitate.NewActivitate(codInserareActivitati, True, PmDataSet.Activitate)
                    ' j numbers the devizes inside the object from 1, and the object equipment
                    ' activity takes the value after the last deviz.
                    act2.IndexInParent = j

                    act2.SimbolActivitate = ""
                    act2.CodWindoc = CLng(dr2("codDeviz"))
                    act2.DataInceput = UrmatoareaZiLucratoare(CType(dr2("DataInceput"), Date))
                    act2.DataSfarsit = UrmatoareaZiLucratoare(CType(dr2("DataSfarsit"), Date))
                    If Me.di = Me.dref OrElse act2.DataInceput < Me.di Then
                        di = UrmatoareaZiLucratoare(act2.DataInceput)
                    End If
                    If Me.ds = Me.dref OrElse act2.DataSfarsit > Me.ds Then
                        ds = AnterioaraZiLucratoare(act2.DataSfarsit)
                    End If
                    act2.Denumire = dr2("DenumireDeviz").ToString
                    act2.CodObiect = act1.IDActivitate
                    act2.IDSalvare = 99
                    act2.ProcentIncheiat = 0
                    act2.Cantitate = CDec(dr2.Item(Me.DsReorganizareActivitati.detaliiInvObDev.CantitateColumn.ColumnName))
                    act2.UM = dr2.Item(Me.DsReorganizareActivitati.detaliiInvObDev.UMColumn.ColumnName).ToString
                    Dim codDet As Long
                    codDet = CLng(dr2("codDeviz"))
                    ' Level 3: each qualifying article row of the deviz becomes a child activity
                    ' of act2, numbered by ii in the order below.
                    If nivel > 2 Then
                        Dim ii As Integer = 1

                        ' Sorting by position, group, provenance and position in the article keeps
                        ' the children in budget order.
                        rowsDev = Me.DsReorganizareActivitati.corpDeviz.Select("codDeviz=" & codDet.ToString, "codDeviz, Pozitie, PozitieGrup, Provenienta, PozitieInArticol, Tip")

                        Dim refLine As DataRow
                        Dim refArr As New ArrayList
                        Dim k As Integer = 0
                        Dim refNum As Integer = 0


                        ' Collects codes that occur on more than one row of the deviz. For each
                        ' row k, every row is scanned and compared on the code column of the
                        ' scanned row's provenance (CodArticol for A, codResursa for D, codNC for
                        ' NC). Row k matches itself once, so a second match adds the code. Codes
                        ' in refArr later get the row's Pozitie added, so each occurrence receives
                        ' its own WinDoc code.
                        While k < rowsDev.Length
                            For Each refLine In rowsDev
                                If refLine("Provenienta").ToString() = "A" Then
                                    If Not rowsDev(k).Item("CodArticol").Equals(DBNull.Value) Then
                                        If CType(refLine("CodArticol"), Long) = CType(rowsDev(k).Item("CodArticol"), Long) Then
                                            refNum += 1
                                            If refNum > 1 Then
                                                If Not refArr.Contains(CType(refLine("CodArticol"), Long)) Then
                                                    refArr.Add(CType(refLine("CodArticol"), Long))
                                                    Exit For
                                                End If
                                            End If
                                        End If
                                    End If
                                ElseIf refLine("Provenienta").Equals("D") Then     'In cazul resurselor poate fi codArticol poate fi codResursa
                                    If Not rowsDev(k).Item("codResursa").Equals(DBNull.Value) Then
                                        If refLine("codResursa").Equals(rowsDev(k).Item("codResursa")) Then
                                            refNum += 1
                                            If refNum > 1 Then
                                                If Not refArr.Contains(CType(refLine("codResursa"), Long)) Then
                                                    refArr.Add(CType(refLine("codResursa"), Long))
                                                    Exit For
                                                End If
                                            End If
                                        End If
                                    End If
                                ElseIf refLine("Provenienta").Equals("NC") Then
                                    If Not rowsDev(k).Item("codNC").Equals(DBNull.Value) Then
                                        If CType(refLine("codNC"), Long) = CType(rowsDev(k).Item("codNC"), Long) Then
                                            refNum += 1
                                            If refNum > 1 Then
                                                If Not refArr.Contains(CType(refLine("codNC"), Long)) Then
                                                    refArr.Add(CType(refLine("codNC"), Long))
                                                    Exit For
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            Next
                            k += 1
                            ' refNum restarts at zero for the next row k.
                            refNum = 0
                        End While

                        For Each dr3 In rowsDev
                            index += 1
                            Dim parse As Boolean
                            Dim codNC As Integer
                            parse = Integer.TryParse(dr3("codNC").ToString, codNC)
                            ' Uses the same visibility rule as loadInTree, so the activities
                            ' created match the article nodes shown in the tree.
                            If (dr3("Provenienta").ToString = "A" AndAlso (Not parse OrElse (parse AndAlso codNC = 0))) OrElse (dr3("Provenienta").ToString = "D" AndAlso (Not parse OrElse (parse AndAlso codNC = 0))) OrElse dr3("Provenienta").ToString = "NC" Then
                                codInserareActivitati += 1
                                Dim codRes As Long = -1
                                act3 = Activitate.NewActivitate(codInserareActivitati, True, PmDataSet.Activitate)
                                act3.IndexInParent = ii
                                act3.SimbolActivitate = ""

                                If dr3("Provenienta").ToString = "A" Then
                                    codRes = CType(dr3("codArticol"), Long)
                                    If refArr.Contains(codRes) Then
                                        ' A repeated article code becomes the code plus the
                                        ' position: article 1200 at positions 3 and 7 gives WinDoc
                                        ' codes 1203 and 1207.
                                        act3.CodWindoc = codRes + CType(dr3("pozitie"), Long)
                                    Else
                                        act3.CodWindoc = codRes
                                    End If
                                ElseIf dr3("Provenienta").Equals("D") Then
                                    If IsDBNull(dr3("codResursa")) Then
                                        codRes = CType(dr3("codArticol"), Long)
                                    Else
                                        codRes = CType(dr3("codResursa"), Long)
                                    End If
                                    If refArr.Contains(codRes) Then
                                        act3.CodWindoc = codRes + CType(dr3("pozitie"), Long)
                                    Else
                                        act3.CodWindoc = codRes
                                    End If
                                    AdaugaResursa(codInserareResurse, dr3, act3, cumulare, resAdaugate)
                                ElseIf dr3("Provenienta").Equals("NC") Then
                                    codRes = CType(dr3("codNC"), Long)
                                    If refArr.Contains(CType(dr3("codNC"), Long)) Then
                                        act3.CodWindoc = CType(dr3("codNC"), Long) + CType(dr3("pozitie"), Long)
                                    Else
                                        act3.CodWindoc = CType(dr3("codNC"), Long)
                                    End If
                                End If
                                ' Articles inherit the deviz dates; their end date is recalculated
                                ' from the labour hours further down.
                                act3.DataInceput = act2.DataInceput
                                act3.DataSfarsit = act2.DataSfarsit
                                If Me.di = Me.dref OrElse act3.DataInceput < Me.di Then
                                    di = UrmatoareaZiLucratoare(act3.DataInceput)
                                End If
                                If Me.ds = Me.dref OrElse act3.DataSfarsit > Me.ds Then
                                    ds = AnterioaraZiLucratoare(act3.DataSfarsit)
                                End If
                                act3.Denumire = dr3("Denumire").ToString
                                act3.CodObiect = act2.IDActivitate
                                act3.IDSalvare = 99
                                act3.ProcentIncheiat = 0
                                ' A null or non-numeric CantitateCuSpor gives a quantity of 0.
                                Try
                                    act3.Cantitate = CDec(dr3.Item(Me.DsReorganizareActivitati.corpDeviz.CantitateCuSporColumn.ColumnName))
                                Catch ex As InvalidCastException

                                    act3.Cantitate = 0
                                End Try
                                act3.UM = dr3.Item(Me.DsReorganizareActivitati.corpDeviz.UMColumn.ColumnName).ToString()

                                ' The article's resource rows are looked up by deviz, position and
                                ' article or NC code. Reassigning rowsDev here does not affect the
                                ' enclosing For Each, which keeps iterating the array it started
                                ' with.
                                If dr3("Provenienta").Equals("NC") Then
                                    rowsDev = Me.DsReorganizareActivitati.corpDevizResurse.Select("CodDeviz=" & act2.CodWindoc.ToString & " AND Pozitie = " & dr3("Pozitie").ToString & " AND CodNC = " & codRes)
                                Else
                                    rowsDev = Me.DsReorganizareActivitati.corpDevizResurse.Select("CodDeviz=" & act2.CodWindoc.ToString & " AND Pozitie = " & dr3("Pozitie").ToString & " AND CodArticol = " & codRes)

                                End If
                                ' Index 0 of cmbTipCalcul means manual calculation and 1 means
                                ' automatic; any other index leaves the activity's default.
                                If tipCalc = 0 Then
                                    act3.TipCalcul = TipCalcul.Manual
                                ElseIf tipCalc = 1 Then
                                    act3.TipCalcul = TipCalcul.Automat
                                End If

                                For Each dr4 In rowsDev
                                    ' Every resource row of the article goes through
                                    ' AdaugaResursa, so a resource repeated across articles shares
                                    ' one Resursa row.
                                    AdaugaResursa(codInserareResurse, dr4, act3, cumulare, resAdaugate)
                                Next
                                act3.Save()

                                ' Duration from labour: nrResurse counts the attached labour
                                ' resources and oreMuncitori sums their quantities, defaulting to
                                ' 8 hours and 1 worker. Hours per worker are rounded up, then days
                                ' are those hours over 8, rounded up. For example, 10 and 7 hours
                                ' on two workers give ceiling(8.5) = 9 hours and ceiling(9/8) = 2
                                ' days.
                                nrResurse = 0
                                oreMuncitori = 0
                                For i As Integer = 0 To act3.Resurse.Count - 1
                                    If act3.Resurse.Item(i).TipResursa = TipResursa.Manopera Then
                                        nrResurse += 1
                                        oreMuncitori += act3.Resurse(i).Cantitate
                                    End If
                                Next
                                If oreMuncitori = 0 Then
                                    oreMuncitori = 8
                                End If
                                act3.NumarOreManoperaNecesare = oreMuncitori
                                If nrResurse = 0 Then
                                    nrResurse = 1
                                End If
                                act3.NumarMuncitoriNecesari = nrResurse
                                cantOre = 0
                                cantOre = Math.Ceiling((oreMuncitori / nrResurse) * 1 * 1)
                                act3.DurataOre = Math.Ceiling(cantOre)
                                act3.Durata = Math.Ceiling(act3.DurataOre / 8)
                                ' SetareDataSfarsit derives the end date from the start plus the
                                ' rounded hours; CalculDurata(8, 1) runs only when start and end
                                ' are still equal afterwards.
                                act3.DataSfarsit = act3.SetareDataSfarsit(act3.DataInceput, Math.Ceiling(cantOre), "+", False)
                                If act3.DataInceput = act3.DataSfarsit Then act3.CalculDurata(8, 1)
                                act3.Save()

                                ii = ii + 1
                                ' Progress is index over the total counted in bgw_DoWork, as a
                                ' percentage: index 10 out of 40 units gives 25.
                                worker.ReportProgress(CInt(index / cicluri * 100))
                            End If
                        Next

                        ' Deviz-level equipment gets one extra child after the last article. It
                        ' holds every Echipamente row of this deviz as a resource and spans the
                        ' deviz dates.
                        rowsDev = Me.DsReorganizareActivitati.Echipamente.Select("cod = " & codDet.ToString & " AND Provenienta='D'")
                        If rowsDev.Length > 0 Then
                            codInserareActivitati += 1
                            act4 = Activitate.NewActivitate(codInserareActivitati, True, PmDataSet.Activitate)
                            act4.IndexInParent = ii
                            act4.SimbolActivitate = String.Empty
                            act4.CodWindoc = act2.CodWindoc
                            act4.Denumire = "Montarea echipamentelor la devizul " + act2.Denumire
                            act4.CodObiect = act2.IDActivitate
                            act4.IDSalvare = 99
                            act4.ProcentIncheiat = 0
                            act4.Cantitate = act2.Cantitate
                            act4.UM = act2.UM
                            AdaugaEchipamentCaResursa(act4, codDet, "D", codInserareResurse)
                            If tipCalc = 0 Then
                                act4.TipCalcul = TipCalcul.Manual
                            ElseIf tipCalc = 1 Then
                                act4.TipCalcul = TipCalcul.Automat
                            End If
                            nrResurse = 0
                            oreMuncitori = 0
                            For i As Integer = 0 To act4.Resurse.Count - 1
                                If act4.Resurse.Item(i).TipResursa = TipResursa.Manopera Then
                                    nrResurse += 1
                                    oreMuncitori += act4.Resurse(i).Cantitate
                                End If
                            Next
                            If oreMuncitori = 0 Then
                                oreMuncitori = 8
                            End If
                            act4.NumarOreManoperaNecesare = oreMuncitori
                            If nrResurse = 0 Then
                                nrResurse = 1
                            End If
                            act4.NumarMuncitoriNecesari = nrResurse
                            cantOre = 0
                            cantOre = Math.Ceiling((oreMuncitori / nrResurse) * 1 * 1)
                            act4.DurataOre = Math.Ceiling(cantOre)
                            act4.Durata = Math.Ceiling(act4.DurataOre / 8)
                            act4.DataInceput = act2.DataInceput
                            act4.DataSfarsit = act2.DataSfarsit
                            ' These are the deviz dates as they stand at this point, before act2's
                            ' own end date is recalculated below.
                            If act4.DataInceput = act4.DataSfarsit Then act4.CalculDurata(8, 1)
                            act4.Save()

                        End If
                    Else
                        ' At levels 1 and 2 the deviz counts as one progress unit, and the deviz
                        ' activity carries every resource row recorded for the deviz directly.
                        index += 1
                        rowsDev = Me.DsReorganizareActivitati.corpDevizResurse.Select("CodDeviz=" & act2.CodWindoc.ToString)
                        For Each dr5 In rowsDev
                            AdaugaResursa(codInserareResurse, dr5, act2, cumulare, resAdaugate)
                        Next


                    End If
                    act2.Save()

                    If tipCalc = 0 Then
                        act2.TipCalcul = TipCalcul.Manual
                    ElseIf tipCalc = 1 Then
                        act2.TipCalcul = TipCalcul.Automat
                    End If
                    nrResurse = 0
                    oreMuncitori = 0
                    For i As Integer = 0 To act2.Resurse.Count - 1
                        If act2.Resurse.Item(i).TipResursa = TipResursa.Manopera Then
                            nrResurse += 1
                            oreMuncitori += act2.Resurse(i).Cantitate
                        End If
                    Next

                    If oreMuncitori = 0 Then
                        oreMuncitori = 8
                    End If
                    act2.NumarOreManoperaNecesare = oreMuncitori
                    If nrResurse = 0 Then
                        nrResurse = 1
                    End If

                    act2.NumarMuncitoriNecesari = nrResurse
                    cantOre = 0
                    cantOre = Math.Ceiling((oreMuncitori / nrResurse) * 1 * 1)
                    act2.DurataOre = Math.Ceiling(cantOre)
                    act2.Durata = Math.Ceiling(act2.DurataOre / 8)
                    act2.DataSfarsit = act2.SetareDataSfarsit(act2.DataInceput, Math.Ceiling(cantOre), "+", False)
                    If act2.DataInceput = act2.DataSfarsit Then act2.CalculDurata(8, 1)
                    If nivel = 2 AndAlso act2.DataInceput = act2.DataSfarsit Then act2.CalculDurata(8, 1)
                    act2.Save()
                    worker.ReportProgress(CInt(index / cicluri * 100))
                    j += 1
                    ' Moves the tree-selection counter to the next deviz node.
                    Me.deviz += 1
                    ' Level 2 also records in Comasate which article codes belong to this deviz.
                    ' It uses the same repeated-code scheme as level 3, so the codes match those
                    ' an article-level import produces.
                    If nivel = 2 Then

                        rowsDev = Me.DsReorganizareActivitati.corpDeviz.Select("codDeviz=" & codDet.ToString, "codDeviz, Pozitie, PozitieGrup, Provenienta, PozitieInArticol, Tip")

                        Dim refLine As DataRow
                        Dim refArr As New ArrayList
                        Dim k As Integer = 0
                        Dim refNum As Integer = 0


                        While k < rowsDev.Length
                            For Each refLine In rowsDev
                                If refLine("Provenienta").ToString() = "A" Then
                                    If Not rowsDev(k).Item("CodArticol").Equals(DBNull.Value) Then
                                        If CType(refLine("CodArticol"), Long) = CType(rowsDev(k).Item("CodArticol"), Long) Then
                                            refNum += 1
                                            If refNum > 1 Then
                                                If Not refArr.Contains(CType(refLine("CodArticol"), Long)) Then
                                                    refArr.Add(CType(refLine("CodArticol"), Long))
                                                    Exit For
                                                End If
                                            End If
                                        End If
                                    End If
                                ElseIf refLine("Provenienta").Equals("D") Then     'In cazul resurselor poate fi codArticol poate fi codResursa
                                    If Not rowsDev(k).Item("codResursa").Equals(DBNull.Value) Then
                                        If refLine("codResursa").Equals(rowsDev(k).Item("codResursa")) Then
                                            refNum += 1
                                            If refNum > 1 Then
                                                If Not refArr.Contains(CType(refLine("codResursa"), Long)) Then
                                                    refArr.Add(CType(refLine("codResursa"), Long))
                                                    Exit For
                                                End If
                                            End If
                                        End If
                                    End If
                                ElseIf refLine("Provenienta").Equals("NC") Then
                                    If Not rowsDev(k).Item("codNC").Equals(DBNull.Value) Then
                                        If CType(refLine("codNC"), Long) = CType(rowsDev(k).Item("codNC"), Long) Then
                                            refNum += 1
                                            If refNum > 1 Then
                                                If Not refArr.Contains(CType(refLine("codNC"), Long)) Then
                                                    refArr.Add(CType(refLine("codNC"), Long))
                                                    Exit For
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            Next
                            k += 1
                            refNum = 0
                        End While


                        For Each dr3 In rowsDev
                            Dim parse As Boolean
                            Dim codNC As Integer
                            parse = Integer.TryParse(dr3("codNC").ToString, codNC)
                            If (dr3("Provenienta").ToString = "A" AndAlso (Not parse OrElse (parse AndAlso codNC = 0))) OrElse (dr3("Provenienta").ToString = "D" AndAlso (Not parse OrElse (parse AndAlso codNC = 0))) OrElse dr3("Provenienta").ToString = "NC" Then
                                Dim codRes1 As Long = -1
                                If dr3("Provenienta").ToString = "A" Then
                                    If refArr.Contains(CType(dr3("codArticol"), Long)) Then
                                        codRes1 = CType(dr3("codArticol"), Long) + CType(dr3("pozitie"), Long)
                                    Else
                                        codRes1 = CType(dr3("codArticol"), Long)
                                    End If
                                ElseIf dr3("Provenienta").Equals("D") Then
                                    If IsDBNull(dr3("codResursa")) Then
                                        codRes1 = CType(dr3("codArticol"), Long)
                                    Else
                                        codRes1 = CType(dr3("codResursa"), Long)
                                    End If
                                    If refArr.Contains(codRes1) Then
                                        codRes1 += CType(dr3("pozitie"), Long)
                                    End If
                                ElseIf dr3("Provenienta").Equals("NC") Then
                                    If refArr.Contains(CType(dr3("codNC"), Long)) Then
                                        codRes1 = CType(dr3("codNC"), Long) + CType(dr3("pozitie"), Long)
                                    Else
                                        codRes1 = CType(dr3("codNC"), Long)
                                    End If
                                End If
                                ' A code is skipped when it already appears as a parent in
                                ' Comasate, or when the same code-and-deviz pair is already
                                ' recorded.
                                Dim rowsComp As DataRow() = Me.PmDataSet.Comasate.Select("parinte = " & codRes1)
                                If rowsComp.Length = 0 AndAlso codRes1 <> -1 Then
                                    Dim rowsSubArtSub As DataRow()
                                    rowsSubArtSub = Me.PmDataSet.Comasate.Select("codWindoc = " & codRes1 & " AND parinte = " & act2.CodWindoc)
                                    If rowsSubArtSub.Length = 0 Then
                                        ' BeginLoadData suspends notifications, index maintenance
                                        ' and constraint checks around the single insert.
                                        Me.PmDataSet.Comasate.BeginLoadData()
                                        Me.PmDataSet.Comasate.AddComasateRow(codRes1, act2.CodWindoc, 1)
                                        Me.PmDataSet.Comasate.EndLoadData()
                                    End If
                                End If

                            End If

                        Next
                    End If
                Next

                ' Object-level equipment gets one activity after the object's devizes, at index j,
                ' and spans the object dates.
                rowsEch = Me.DsReorganizareActivitati.Echipamente.Select("cod = " & codParinte.ToString & " AND Provenienta='O'")
                If rowsEch.Length > 0 Then
                    codInserareActivitati += 1
                    act6 = Activitate.NewActivitate(codInserareActivitati, True, PmDataSet.Activitate)
                    act6.IndexInParent = j
                    act6.SimbolActivitate = String.Empty
                    act6.CodWindoc = act1.CodWindoc
                    act6.Denumire = "Montarea echipamentelor la obiectul " + act1.Denumire
                    act6.CodObiect = act1.IDActivitate
                    act6.IDSalvare = 99
                    act6.ProcentIncheiat = 0
                    AdaugaEchipamentCaResursa(act6, codParinte, "O", codInserareResurse)
                    If tipCalc = 0 Then
                        act6.TipCalcul = TipCalcul.Manual
                    ElseIf tipCalc = 1 Then
                        act6.TipCalcul = TipCalcul.Automat
                    End If
                    nrResurse = 0
                    oreMuncitori = 0
                    For i As Integer = 0 To act6.Resurse.Count - 1
                        If act6.Resurse.Item(i).TipResursa = TipResursa.Manopera Then
                            nrResurse += 1
                            oreMuncitori += act6.Resurse(i).Cantitate
                        End If
                    Next
                    If oreMuncitori = 0 Then
                        oreMuncitori = 8
                    End If
                    act6.NumarOreManoperaNecesare = oreMuncitori
                    If nrResurse = 0 Then
                        nrResurse = 1
                    End If
                    act6.NumarMuncitoriNecesari = nrResurse
                    cantOre = 0
                    cantOre = Math.Ceiling((oreMuncitori / nrResurse) * 1 * 1)
                    act6.DurataOre = Math.Ceiling(cantOre)
                    act6.Durata = Math.Ceiling(act6.DurataOre / 8)
                    act6.DataInceput = act1.DataInceput
                    act6.DataSfarsit = act1.DataSfarsit
                    If act6.DataInceput = act6.DataSfarsit Then act6.CalculDurata(8, 1)
                    act6.Save()
                End If

            Else
                ' Level 1: one progress unit per object, and the object activity carries every
                ' resource row recorded for the object code.
                index += 1
                rowsDev = Me.DsReorganizareActivitati.corpDevizResurse.Select("CodObiect=" & act1.CodWindoc.ToString)
                For Each dr4 In rowsDev
                    AdaugaResursa(codInserareResurse, dr4, act1, cumulare, resAdaugate)
                Next
                If tipCalc = 0 Then
                    act1.TipCalcul = TipCalcul.Manual
                ElseIf tipCalc = 1 Then
                    act1.TipCalcul = TipCalcul.Automat
                End If
                nrResurse = 0
                oreMuncitori = 0
                For i As Integer = 0 To act1.Resurse.Count - 1
                    If act1.Resurse.Item(i).TipResursa = TipResursa.Manopera Then
                        nrResurse += 1
                        oreMuncitori += act1.Resurse(i).Cantitate
                    End If
                Next
                If oreMuncitori = 0 Then
                    oreMuncitori = 8
                End If
                act1.NumarOreManoperaNecesare = oreMuncitori
                If nrResurse = 0 Then
                    nrResurse = 1
                End If
                act1.NumarMuncitoriNecesari = nrResurse
                cantOre = 0
                cantOre = Math.Ceiling((oreMuncitori / nrResurse) * 1 * 1)
                act1.DurataOre = Math.Ceiling(cantOre)
                act1.Durata = Math.Ceiling(act1.DurataOre / 8)
                act1.DataSfarsit = act1.SetareDataSfarsit(act1.DataInceput, Math.Ceiling(cantOre), "+", False)
                If act1.DataInceput = act1.DataSfarsit Then act1.CalculDurata(8, 1)
                act1.Save()
                worker.ReportProgress(CInt(index / cicluri * 100))

            End If
            ' Level 1 also records in Comasate each deviz under its object and each article under
            ' its deviz, using the same repeated-code scheme.
            If nivel = 1 Then
                rowsDet = Me.DsReorganizareActivitati.detaliiInvObDev.Select("tip = 'D' AND codObiect = " & dr1("codObiect").ToString, "SimbolDeviz")
                For Each dr2 In rowsDet
                    Dim codDet As Long
                    codDet = CLng(dr2("codDeviz"))
                    ' A deviz that is already listed as a parent, or already linked to this
                    ' object, is not added again.
                    Dim rowsSubArt As DataRow() = Me.PmDataSet.Comasate.Select("parinte = " & codDet)
                    If rowsSubArt.Length = 0 AndAlso codDet <> -1 Then
                        Dim rowsSubArtObiect As DataRow()
                        rowsSubArtObiect = Me.PmDataSet.Comasate.Select("codWindoc = " & codDet & " AND parinte = " & dr1("codObiect").ToString)
                        If rowsSubArtObiect.Length = 0 Then
                            Me.PmDataSet.Comasate.BeginLoadData()
                            Me.PmDataSet.Comasate.AddComasateRow(codDet, CLng(dr1("codObiect")), 1)
                            Me.PmDataSet.Comasate.EndLoadData()
                        End If
                    End If

                    rowsDev = Me.DsReorganizareActivitati.corpDeviz.Select("codDeviz=" & codDet.ToString, "codDeviz, Pozitie, PozitieGrup, Provenienta, PozitieInArticol, Tip")

                    Dim refLine As DataRow
                    Dim refArr As New ArrayList
                    Dim k As Integer = 0
                    Dim refNum As Integer = 0


                    While k < rowsDev.Length
                        For Each refLine In rowsDev
                            If refLine("Provenienta").ToString() = "A" Then
                                If Not rowsDev(k).Item("CodArticol").Equals(DBNull.Value) Then
                                    If CType(refLine("CodArticol"), Long) = CType(rowsDev(k).Item("CodArticol"), Long) Then
                                        refNum += 1
                                        If refNum > 1 Then
                                            If Not refArr.Contains(CType(refLine("CodArticol"), Long)) Then
                                                refArr.Add(CType(refLine("CodArticol"), Long))
                                                Exit For
                                            End If
                                        End If
                                    End If
                                End If
                            ElseIf refLine("Provenienta").Equals("D") Then     'In cazul resurselor poate fi codArticol poate fi codResursa
                                If Not rowsDev(k).Item("codResursa").Equals(DBNull.Value) Then
                                    If refLine("codResursa").Equals(rowsDev(k).Item("codResursa")) Then
                                        refNum += 1
                                        If refNum > 1 Then
                                            If Not refArr.Contains(CType(refLine("codResursa"), Long)) Then
                                                refArr.Add(CType(refLine("codResursa"), Long))
                                                Exit For
                                            End If
                                        End If
                                    End If
                                End If
                            ElseIf refLine("Provenienta").Equals("NC") Then
                                If Not rowsDev(k).Item("codNC").Equals(DBNull.Value) Then
                                    If CType(refLine("codNC"), Long) = CType(rowsDev(k).Item("codNC"), Long) Then
                                        refNum += 1
                                        If refNum > 1 Then
                                            If Not refArr.Contains(CType(refLine("codNC"), Long)) Then
                                                refArr.Add(CType(refLine("codNC"), Long))
                                                Exit For
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        Next
                        k += 1
                        refNum = 0
                    End While


                    For Each dr3 In rowsDev
                        Dim parse As Boolean
                        Dim codNC As Integer
                        parse = Integer.TryParse(dr3("codNC").ToString, codNC)
                        If (dr3("Provenienta").ToString = "A" AndAlso (Not parse OrElse (parse AndAlso codNC = 0))) OrElse (dr3("Provenienta").ToString = "D" AndAlso (Not parse OrElse (parse AndAlso codNC = 0))) OrElse dr3("Provenienta").ToString = "NC" Then
                            Dim codRes1 As Long = -1
                            If dr3("Provenienta").ToString = "A" Then
                                If refArr.Contains(CType(dr3("codArticol"), Long)) Then
                                    codRes1 = CType(dr3("codArticol"), Long) + CType(dr3("pozitie"), Long)
                                Else
                                    codRes1 = CType(dr3("codArticol"), Long)
                                End If
                            ElseIf dr3("Provenienta").Equals("D") Then
                                If IsDBNull(dr3("codResursa")) Then
                                    codRes1 = CType(dr3("codArticol"), Long)
                                Else
                                    codRes1 = CType(dr3("codResursa"), Long)
                                End If
                                If refArr.Contains(codRes1) Then
                                    codRes1 += CType(dr3("pozitie"), Long)
                                End If
                            ElseIf dr3("Provenienta").Equals("NC") Then
                                If refArr.Contains(CType(dr3("codNC"), Long)) Then
                                    codRes1 = CType(dr3("codNC"), Long) + CType(dr3("pozitie"), Long)
                                Else
                                    codRes1 = CType(dr3("codNC"), Long)
                                End If
                            End If
                            ' Same guard as at deviz level, with the deviz code as the parent.
                            Dim rowsComp As DataRow() = Me.PmDataSet.Comasate.Select("parinte = " & codRes1)
                            If rowsComp.Length = 0 AndAlso codRes1 <> -1 Then
                                Dim rowsSubArtSub As DataRow()
                                rowsSubArtSub = Me.PmDataSet.Comasate.Select("codWindoc = " & codRes1 & " AND parinte = " & codDet)
                                If rowsSubArtSub.Length = 0 Then
                                    Me.PmDataSet.Comasate.BeginLoadData()
                                    Me.PmDataSet.Comasate.AddComasateRow(codRes1, codDet, 1)
                                    Me.PmDataSet.Comasate.EndLoadData()
                                End If
                            End If
                        End If
                    Next


                Next
            End If
            ' Resets the deviz counter and moves to the next object node. The activity id is
            ' raised here because act1 is created without a pre-increment, so the next object
            ' takes the next free id: if the last child used 14, the next object gets 15.
            Me.deviz = 0
            Me.obiect += 1
            codInserareActivitati += 1
            indexInParent += 1
        Next

        ' Investment-level equipment becomes a final top-level activity whose dates span di to ds;
        ' its WinDoc code is the first object's code.
        Dim rowsInv As DataRow() = Me.DsReorganizareActivitati.Echipamente.Select("cod = " & codInv.ToString & " AND Provenienta='I'")
        If rowsInv.Length > 0 Then
            codInserareActivitati += 1
            act5 = Activitate.NewActivitate(codInserareActivitati, True, PmDataSet.Activitate)
            act5.IndexInParent = indexInParent
            act5.SimbolActivitate = String.Empty
            act5.CodWindoc = CLng(rDev(0)("codObiect"))
            act5.Denumire = "Montarea echipamentelor la investitia " + Me.denInvestitie
            act5.CodObiect = 0
            act5.IDSalvare = 99
            act5.ProcentIncheiat = 0
            AdaugaEchipamentCaResursa(act5, codInv, "I", codInserareResurse)
            If tipCalc = 0 Then
                act5.TipCalcul = TipCalcul.Manual
            ElseIf tipCalc = 1 Then
                act5.TipCalcul = TipCalcul.Automat
            End If
            nrResurse = 0
            oreMuncitori = 0
            For i As Integer = 0 To act5.Resurse.Count - 1
                If act5.Resurse.Item(i).TipResursa = TipResursa.Manopera Then
                    nrResurse += 1
                    oreMuncitori += act5.Resurse(i).Cantitate
                End If
            Next
            If oreMuncitori = 0 Then
                oreMuncitori = 8
            End If
            act5.NumarOreManoperaNecesare = oreMuncitori
            If nrResurse = 0 Then
                nrResurse = 1
            End If
            act5.NumarMuncitoriNecesari = nrResurse
            cantOre = 0
            cantOre = Math.Ceiling((oreMuncitori / nrResurse) * 1 * 1)
            act5.DurataOre = Math.Ceiling(cantOre)
            act5.Durata = Math.Ceiling(act5.DurataOre / 8)
            act5.DataInceput = UrmatoareaZiLucratoare(Me.di)
            act5.DataSfarsit = AnterioaraZiLucratoare(Me.ds)
            If act5.DataInceput = act5.DataSfarsit Then act5.CalculDurata(8, 1)
            act5.Save()

        End If
    End Sub
    ''' <summary>
    ''' Starts the worker with a two-item ArrayList: the import depth (3 article, 2 deviz, 1 object)
    ''' and the cmbTipCalcul index. The buttons stay disabled while the worker runs, since
    ''' RunWorkerAsync throws on a worker that is already busy.
    ''' </summary>
    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        Me.pb.Visible = True
        btnImport.Enabled = False
        btnRenunt.Enabled = False
        If rbtArticol.Checked Then ' import pe activitati
            ' The article-level import is not started when the source path holds the literal text
            ' NULL.
            If Me.strCaleFisier = "NULL" Then
                Exit Sub
            End If
            Dim arr As New System.Collections.ArrayList

            arr.Add(3)
            arr.Add(cmbTipCalcul.SelectedIndex)
            bgw.RunWorkerAsync(arr)
        ElseIf rbtDeviz.Checked Then
            Dim arr As New System.Collections.ArrayList
            arr.Add(2)
            arr.Add(cmbTipCalcul.SelectedIndex)
            bgw.RunWorkerAsync(arr)
        ElseIf rbtObiect.Checked Then
            Dim arr As New System.Collections.ArrayList
            arr.Add(1)
            arr.Add(cmbTipCalcul.SelectedIndex)
            bgw.RunWorkerAsync(arr)

        End If
        Me.TreeObiect.ExpandAll()
        Me.TreeObiect.SelectedNode = Me.TreeObiect.Nodes(0)
        Me.TreeObiect.Select()

        ' The merge runs on the UI thread as soon as the worker has been started, not from
        ' RunWorkerCompleted.
        If rbtcom.Checked = True Then
            MessageBox.Show("Incepe operatia de comasare ! ")
            comasare2()
        End If

    End Sub

    ''' <summary>
    ''' The dataset is filled and the tree built at depth 3 before the radio handlers are attached,
    ''' so CheckedChanged events raised earlier do not rebuild the tree.
    ''' </summary>
    Private Sub frmImportActivitati_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        FillDataset()
        loadInTree()

        AddHandler rbtArticol.CheckedChanged, AddressOf rbtArticol_CheckedChanged
        AddHandler rbtDeviz.CheckedChanged, AddressOf rbtDeviz_CheckedChanged
        AddHandler rbtObiect.CheckedChanged, AddressOf rbtObiect_CheckedChanged

    End Sub

    Private Sub btnRenunt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRenunt.Click
        'Inchidere fara salvare 
        Me.DialogResult = DialogResult.Cancel
        ' Setting both flags makes FormClosing ask the user before the cancelled import closes.
        Me.Inchide = True
        Me.InchideCuMesaj = True
        Me.Close()


    End Sub

    ''' <summary>
    ''' When Inchide is unset, the close goes ahead without a question. Declining the question
    ''' clears both flags and cancels the close, so a later close from the success or error path is
    ''' not questioned again.
    ''' </summary>
    Private Sub frmImportActivitati_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If Me.Inchide Then
            If Me.InchideCuMesaj Then
                Dim rasp As DialogResult

                rasp = MessageBox.Show("Renuntati la import?", "Atentie!", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
                If rasp <> DialogResult.Yes Then
                    Me.Inchide = False
                    Me.InchideCuMesaj = False
                    e.Cancel = True
                End If
            Else
                ' Inchide without InchideCuMesaj blocks closing altogether.
                e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each depth option rebuilds the tree at its own depth: article 3, deviz 2, object 1.
    ''' </summary>
    Private Sub rbtArticol_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If rbtArticol.Checked Then
            loadInTree(3)
        End If
    End Sub

    Private Sub rbtDeviz_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If rbtDeviz.Checked Then
            loadInTree(2)
        End If
    End Sub

    Private Sub rbtObiect_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If rbtObiect.Checked Then
            loadInTree(1)
        End If
    End Sub
    ''' <summary>
    ''' Recreates an empty Resursa2 in the PM database. The DROP runs with errors hidden, so a
    ''' missing table is not reported, while a failing CREATE is shown and rethrown.
    ''' </summary>
    Private Sub creezLista()

        Dim str As String

        str = "DROP TABLE Resursa2"
        ComandaQuery(str, False)
        str = "CREATE TABLE Resursa2 (IDResursa counter PRIMARY KEY ,IDSalvare Int,CodWinDoc Int,Denumire text(255),Pret Double,Tip Int,UM text(255))"
        ComandaQuery(str, True)

    End Sub
    ''' <summary>
    ''' Same drop-then-create pattern for Atasata2.
    ''' </summary>
    Private Sub creezAtasata2()

        Dim str As String

        str = "DROP TABLE Atasata2"
        ComandaQuery(str, False)

        str = "CREATE TABLE Atasata2 (idActivitate Int,idResursa int,cantitate Int,IDSalvare Int,UM text(255))"
        ComandaQuery(str, True)

    End Sub
    ''' <summary>
    ''' Drops the TabIndex mapping table, ignoring the error when the table does not exist.
    ''' </summary>
    Private Sub stergTabIndex()

        Dim str As String
        str = "DROP TABLE TabIndex"
        ComandaQuery(str, False)

    End Sub
    Private Sub stergResursa2()

        Dim str As String
        str = "DROP TABLE Resursa2"
        ComandaQuery(str, False)

    End Sub

    ''' <summary>
    ''' Runs one SQL statement on a new connection to DBUtils.ConnString. With afiseazaErr False,
    ''' any execution error is swallowed; with True, it is shown and a new Exception carrying the
    ''' message and the original's inner exception is thrown. A failure to open the connection
    ''' happens outside the Try and propagates without a message.
    ''' </summary>
    Public Shared Sub ComandaQuery(ByVal str3 As String, ByVal afiseazaErr As Boolean)

        Dim cn As New OleDbConnection(DBUtils.ConnString)
        Dim cmd As New OleDbCommand(str3, cn)

        cn.Open()
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            If afiseazaErr Then
                MessageBox.Show("Eroare:" & ex.Message)
                Throw New Exception(ex.Message, ex.InnerException)
            End If

        Finally
            cmd.Dispose()
            cn.Close()
        End Try
        str3 = ""

    End Sub
    ''' <summary>
    ''' Merges resources whose names share the same first word. Each first word that occurs with
    ''' more than one UM is first shown in frmTransformareRes, and cancelling any of these dialogs
    ''' aborts before any table changes. After that, Resursa is rebuilt with one row per first word,
    ''' and Atasata is rebuilt to point at the new ids with quantities summed per activity.
    ''' </summary>
    Private Sub comasare2()
        Dim f As frmTransformareRes
        Dim denComas As String
        _exitComasare = 0

        ' The first word is the name up to and including its first space, or the whole name when
        ' there is no space, so "Beton C20" and "Beton C25" both give "Beton ". The inner query
        ' keeps distinct word-and-UM pairs over attached resources, and HAVING Count > 1 keeps
        ' words seen with at least two UMs.
        Dim adp As New OleDbDataAdapter("SELECT xxx.denumireComasat " & _
        "FROM [SELECT Mid(denumire,1,IIf(InStr(denumire,' ')<>0,InStr(denumire,' '),Len(denumire))) AS denumireComasat, Resursa.um  " & _
                   "FROM Resursa INNER JOIN Atasata ON " & _
                   "(Resursa.idSalvare = Atasata.idSalvare) AND (Resursa.idResursa = Atasata.idResursa) " & _
                   "GROUP BY Mid(denumire,1,IIf(InStr(denumire,' ')<>0,InStr(denumire,' '),Len(denumire))), Resursa.um]. " & _
                               "AS xxx  " & _
        "GROUP BY xxx.denumireComasat  " & _
        "HAVING (((Count(xxx.um))>1))", DBUtils.ConnString)

        Dim dt As New DataTable

        adp.Fill(dt)

        If dt.Rows.Count > 0 Then

            For Each dr1 As DataRow In dt.Rows

                denComas = dr1.Item("DenumireComasat").ToString

                ' Each dialog receives one first word; only a Cancel result is acted on.
                f = New frmTransformareRes(denComas)

                If f.ShowDialog() = DialogResult.Cancel Then
                    f.Close()
                    _exitComasare = -1
                    Exit For
                End If
            Next
        End If

        If _exitComasare = -1 Then
            MessageBox.Show("Operatia de comasare a fost anulata !")
            Exit Sub

        End If

        Dim str As String


        ' Va 'crea o tabela noua 'Resursa2'
        creezLista()

        ' Copiez datele din Resursa in 'Resursa2' grupate dupa denumirea comasata

        str = "INSERT INTO Resursa2 (IDSalvare,CodWinDoc,Denumire,Pret,Tip,Um) " & _
           "SELECT  First(Resursa.idSalvare) AS idSalvare, " & _
           "First(Resursa.codWindoc) AS codWindoc, " & _
           "Mid(denumire,1, IIf(InStr(denumire,' ')<>0,InStr(denumire,' '),Len(denumire))) As denumireComasat, " & _
           " Avg(Resursa.pret) AS pret, " & _
           "First(Resursa.tip) AS tip, " & _
           "First(Resursa.um) AS um " & _
    " FROM(Resursa) GROUP BY Mid(denumire,1,IIf(InStr(denumire,' ')<>0,InStr(denumire,' '),Len(denumire)))"

        ' Resursa2 receives one row per first word, with the average price and the first
        ' IDSalvare, code, type and UM of the group: prices 300 and 400 give 350. Its counter
        ' column hands out the new ids.
        ComandaQuery(str, True)
        ' Any TabIndex left from an earlier run is dropped before SELECT INTO creates it again.
        stergTabIndex()


        ' Face o legatura intre Resursa2 si Resursa astfel incat la modificarea tabelei Atasata sa avem relatiile valabile

        str = "SELECT Resursa2.IDResursa As IndexNou,Resursa.IDResursa as IndexVechi,Atasata.IDSalvare,Atasata.IDactivitate, Resursa2.Denumire,Atasata.Cantitate " & _
        "INTO TabIndex " & _
        "FROM Resursa2 INNER JOIN (Resursa INNER JOIN Atasata  " & _
         "ON (Resursa.idSalvare = Atasata.idSalvare) AND (Resursa.idResursa = Atasata.idResursa))  " & _
         "ON  Mid(Resursa.denumire,1,IIf(InStr(Resursa.denumire,' ')<>0,InStr(Resursa.denumire,' '),Len(Resursa.denumire))) = Resursa2.denumire"

        ' TabIndex maps every attachment to its new resource id by matching first words, keeping
        ' the activity, IDSalvare and quantity, so Atasata can be rebuilt after Resursa is
        ' emptied.
        ComandaQuery(str, True)

        ' sterg din Resursa

        str = "DELETE * FROM Resursa"

        ' The old Resursa rows are gone after this point, so these steps must stay in this order:
        ' TabIndex was built while those rows still existed.
        ComandaQuery(str, True)

        ' repopulez Resursa cu tot ce exista acum in Resursa2
        str = "INSERT INTO Resursa SELECT * FROM Resursa2"
        ' SELECT * copies by column position, so Resursa2's column order must match that of
        ' Resursa.
        ComandaQuery(str, True)
        str = "DELETE * FROM Atasata"

        ComandaQuery(str, True)
        str = "INSERT INTO Atasata (idActivitate,idResursa,cantitate,idSalvare) " & _
          " SELECT TabIndex.IDactivitate As idActivitate, TabIndex.IndexNou As idResursa, Sum(TabIndex.Cantitate) AS cantitate, First(TabIndex.IDSalvare) AS idSalvare " & _
          "FROM(TabIndex) GROUP BY TabIndex.IDactivitate, TabIndex.IndexNou"
        ' Atasata is refilled with one row per activity and new resource. Two old resources merged
        ' into one on the same activity have their quantities summed, so 2 and 3 become 5.
        ComandaQuery(str, True)

        ' The temporary tables are dropped only after a complete run; an error rethrown by an
        ' earlier step leaves them in place.
        stergResursa2()
        stergTabIndex()


        MessageBox.Show("Comasarea a fost efectuata cu succes ! ")

    End Sub

    ''' <summary>
    ''' Choosing the merge forces the no-cumulation labour option and locks the group, so
    ''' AdaugaResursa receives cumulare 0.
    ''' </summary>
    Private Sub rbtcom_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtcom.CheckedChanged
        If rbtcom.Checked Then
            Me.rbtNecumulat.Checked = True
            Me.grpManopera.Enabled = False
        Else
            Me.grpManopera.Enabled = True
        End If
    End Sub


    ''' <summary>
    ''' Runs on the worker thread. It loads article resources from the WinDoc file, reads the
    ''' partners and adds the Proiect row. It then counts progress units and calls Import with the
    ''' depth, cumulation, calculation type and that count.
    ''' </summary>
    Private Sub bgw_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgw.DoWork
        Dim nivel As Integer = CType(CType(e.Argument, System.Collections.ArrayList)(0), Integer)
        Me.CorpDevizResurseTableAdapter.Connection = DBUtils.ConnectionFromFile(Me.strCaleFisier)
        ' corpDevizResurse is loaded only here, so it is filled only when an import runs.
        CorpDevizResurseTableAdapter.FillResurseArticol(DsReorganizareActivitati.corpDevizResurse)

        ' 0 means no cumulation, 1 per trade and 2 total, as AdaugaResursa reads them.
        Dim tipCum As Integer = 0
        If rbtCumulat.Checked Then
            tipCum = 1
        ElseIf rbtTotal.Checked Then
            tipCum = 2
        End If
        Dim cmd As OleDbCommand
        Dim cn1 As OleDbConnection
        cn1 = DBUtils.ConnectionFromFile(strCaleFisier)
        cmd = New OleDbCommand("SELECT * FROM ParteneriInvestitie", cn1)

        cn1.Open()
        Try
            ' Only the first partners row is read. A missing table, no rows or any read error
            ' leave all three names empty.
            Dim dr1 As OleDbDataReader = cmd.ExecuteReader
            If dr1.HasRows Then
                dr1.Read()
                If IsDBNull(dr1("Beneficiar")) Then Me.ben = "" Else Me.ben = dr1("Beneficiar").ToString
                If IsDBNull(dr1("Executant")) Then Me.con = "" Else Me.con = dr1("Executant").ToString
                If IsDBNull(dr1("Proiectant")) Then Me.pro = "" Else Me.pro = dr1("Proiectant").ToString
            Else
                Me.ben = ""
                Me.con = ""
                Me.pro = ""
            End If
        Catch ex As Exception
            Me.ben = ""
            Me.con = ""
            Me.pro = ""
        Finally
            cn1.Close()
        End Try

        ' The in-memory Proiect row supplies tinContDIDS to the INSERT in RunWorkerCompleted,
        ' which reads Rows(0) of this table.
        Me.PmDataSet.Proiect.AddProiectRow("", "268", "PM", Today, Today, 8, 1, Me.pro, Me.ben, Me.con, True, "", "12345", 0, 0, 0, "DI", "", Date.Now, 8)

        ' cicluri must equal the number of index increments in Import for progress to end at 100.
        ' That is one per object, plus one per deviz at depth 2, or one per corpDeviz row of each
        ' deviz at depth 3. Two objects with three devizes each give 2 + 6 = 8 units at depth 2.
        Dim cicluri As Integer = 0
        Dim rDevCalc() As DataRow = Me.DsReorganizareActivitati.detaliiInvObDev.Select("tip = 'O'", "SimbolObiect")
        For Each obiect As DataRow In rDevCalc
            If nivel > 1 Then
                cicluri += 1
                Dim devize() As DataRow = Me.DsReorganizareActivitati.detaliiInvObDev.Select("tip = 'D' AND codObiect = " & obiect("codObiect").ToString, "SimbolDeviz")
                For Each deviz As DataRow In devize
                    If nivel > 2 Then
                        Dim articol() As DataRow = Me.DsReorganizareActivitati.corpDeviz.Select("codDeviz=" & deviz("codDeviz").ToString, "codDeviz, Pozitie, PozitieGrup, Provenienta, PozitieInArticol, Tip")
                        For Each art As DataRow In articol
                            cicluri += 1
                        Next
                    Else
                        cicluri += 1
                    End If
                Next
            Else
                cicluri += 1

            End If
        Next
        Import(CType(CType(e.Argument, ArrayList)(0), Integer), bgw, e, tipCum, CType(CType(e.Argument, ArrayList)(1), Integer), cicluri) 'acum trimitem argumente se pare ca nu mai e nevoie de un eveniment


    End Sub

    ''' <summary>
    ''' Runs on the UI thread. The selection uses the obiect and deviz counters written by the
    ''' worker. When they do not point at an existing node, as at depth 1 where objects have no
    ''' child nodes, the exception is ignored and only the progress bar moves.
    ''' </summary>
    Private Sub bgw_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgw.ProgressChanged
        pb.Value = e.ProgressPercentage
        pb.Update()
        Try
            Me.TreeObiect.SelectedNode = Me.TreeObiect.Nodes(0).Nodes(obiect).Nodes(deviz)
            Me.TreeObiect.Select()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub bgw_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgw.RunWorkerCompleted
        ' A failed import saves nothing: the window closes as Cancel, so the caller puts the
        ' original project back.
        If e.Error IsNot Nothing Then
            MessageBox.Show("Importul nu s-a realizat!" & vbCrLf & e.Error.Message, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.DialogResult = DialogResult.Cancel
            Me.Close()
            Exit Sub
        End If
        ' On success, all five adapters are pointed at the PM database before anything is written.
        Me.ActivitateTableAdapter.Connection = DBUtils.ConnectionFromFile(Me.caleDBPM)
        Me.AtasataTableAdapter.Connection = DBUtils.ConnectionFromFile(Me.caleDBPM)
        Me.ResursaTableAdapter.Connection = DBUtils.ConnectionFromFile(Me.caleDBPM)
        Me.ProiectTableAdapter.Connection = DBUtils.ConnectionFromFile(Me.caleDBPM)
        Me.ComasateTableAdapter.Connection = DBUtils.ConnectionFromFile(Me.caleDBPM)


        ' The expressions of the computed columns are kept in htExpr and blanked while the changes
        ' are taken and written, then restored from htExpr afterwards.
        Dim htExpr As New Hashtable
        Dim tAtasata1, tAtasata2, tAtasata3 As pmDataSet.AtasataDataTable
        htExpr.Add(1, CType(Me.PmDataSet.Atasata, DataTable).Columns("pret").Expression)
        htExpr.Add(2, CType(Me.PmDataSet.Atasata, DataTable).Columns("tip").Expression)
        htExpr.Add(3, CType(Me.PmDataSet.Atasata, DataTable).Columns("denumireRes").Expression)
        htExpr.Add(4, CType(Me.PmDataSet.Atasata, DataTable).Columns("um").Expression)
        htExpr.Add(5, CType(Me.PmDataSet.Atasata, DataTable).Columns("codres").Expression)
        htExpr.Add(6, CType(Me.PmDataSet.Activitate, DataTable).Columns("incheiata").Expression)

        CType(Me.PmDataSet.Atasata, DataTable).Columns("pret").Expression = ""
        CType(Me.PmDataSet.Atasata, DataTable).Columns("tip").Expression = ""
        CType(Me.PmDataSet.Atasata, DataTable).Columns("denumireRes").Expression = ""
        CType(Me.PmDataSet.Atasata, DataTable).Columns("um").Expression = ""
        CType(Me.PmDataSet.Atasata, DataTable).Columns("codres").Expression = ""
        CType(Me.PmDataSet.Activitate, DataTable).Columns("incheiata").Expression = ""

        ' The change tables are taken per row state before anything is written, so each holds only
        ' rows of that state.
        tAtasata1 = CType(CType(Me.PmDataSet.Atasata, DataTable).GetChanges(DataRowState.Deleted), pmDataSet.AtasataDataTable)
        tAtasata2 = CType(CType(Me.PmDataSet.Atasata, DataTable).GetChanges(DataRowState.Added), pmDataSet.AtasataDataTable)
        tAtasata3 = CType(CType(Me.PmDataSet.Atasata, DataTable).GetChanges(DataRowState.Modified), pmDataSet.AtasataDataTable)
        ' Deleted attachments are written first; added and modified ones are written last, after
        ' the activities and resources they point to have been saved.
        If tAtasata1 IsNot Nothing Then
            Me.AtasataTableAdapter.Update(tAtasata1) 'stergem 
        End If
        Me.ActivitateTableAdapter.Salvare(PmDataSet.Activitate)
        Me.ResursaTableAdapter.Update(PmDataSet.Resursa)
        Me.ComasateTableAdapter.Update(PmDataSet.Comasate)

        If tAtasata2 IsNot Nothing Then
            Me.AtasataTableAdapter.Update(tAtasata2)  'adaugam
        End If

        If tAtasata3 IsNot Nothing Then
            Me.AtasataTableAdapter.Update(tAtasata3)  'modificam
        End If

        CType(Me.PmDataSet.Atasata, DataTable).Columns("pret").Expression = htExpr(1).ToString
        CType(Me.PmDataSet.Atasata, DataTable).Columns("tip").Expression = htExpr(2).ToString
        CType(Me.PmDataSet.Atasata, DataTable).Columns("denumireRes").Expression = htExpr(3).ToString
        CType(Me.PmDataSet.Atasata, DataTable).Columns("um").Expression = htExpr(4).ToString
        CType(Me.PmDataSet.Atasata, DataTable).Columns("codres").Expression = htExpr(5).ToString
        CType(Me.PmDataSet.Activitate, DataTable).Columns("incheiata").Expression = htExpr(6).ToString

        Me.PmDataSet.AcceptChanges() 'ca sa nu mearga in empty


        Dim cn As New OleDbConnection(DBUtils.ConnString)
        cn.Open()
        ' OleDb parameters are positional: the four ? markers take denumireProiect, beneficiar,
        ' contractant and proiectant in the order they are added. The dates are the working-day
        ' span di to ds, and the working-day pattern is the same one IsZiLucratoare uses.
        Dim cmd As New OleDbCommand("INSERT INTO Proiect (denumireProiect, versiune, tip, dataInceput, dataSfarsit, beneficiar, contractant, proiectant, codInvestitie, zileLucratoare, tinContDIDS) Values (?, '268','PM', #" & Utils.DateToString(UrmatoareaZiLucratoare(Me.di)) & "#, #" & Utils.DateToString(AnterioaraZiLucratoare(ds)) & "#, ?, ?, ?, '" & Me.codInv & "', '" & "1-8-2-8-3-8-4-8-5-8" & "', '" & CType(CType(Me.PmDataSet.Proiect, DataTable).Rows(0), pmDataSet.ProiectRow).tinContDIDS & "')", cn)
        cmd.Parameters.AddWithValue("@denumireProiect", If(denInvestitie, ""))
        cmd.Parameters.AddWithValue("@beneficiar", If(Me.ben, ""))
        cmd.Parameters.AddWithValue("@contractant", If(Me.con, ""))
        cmd.Parameters.AddWithValue("@proiectant", If(Me.pro, ""))
        cmd.ExecuteNonQuery()

        cmd.Parameters.Clear()
        ' Overwrites DurataOre for every Activitate row in the database with Durata times 8, so an
        ' activity of 2 days gets 16 hours, replacing the rounded hours computed in Import.
        cmd.CommandText = "UPDATE Activitate SET DurataOre=Durata*8"
        cmd.ExecuteNonQuery()

        cn.Close()
        MessageBox.Show("Importul a fost efectuat cu succes!", "", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        InchidereFrm()
    End Sub

    ''' <summary>
    ''' Moves forward one day at a time until IsZiLucratoare accepts the date, keeping the time of
    ''' day. A Saturday gives the following Monday, and a working day is returned unchanged.
    ''' </summary>
    Public Function UrmatoareaZiLucratoare(ByVal d As Date) As Date
        ' Returneaza urmatoarea zi lucratoare (incepind de la d) care este zi lucratoare
        ' daca d este zi lucratoare atunci returneaza d

        Dim gasit As Boolean = False
        Dim d1 As Date = d

        While Not gasit
            If IsZiLucratoare(d1) Then
                ' Am gasti ziua de lucru
                gasit = True
            Else
                ' Adaug o zi
                d1 = d1.AddDays(1)
            End If

        End While
        Return d1
    End Function


    ''' <summary>
    ''' Steps back from the day before d to the nearest working day and returns the day after it.
    ''' Wednesday gives Wednesday, since Tuesday is a working day. Sunday and Monday both give
    ''' Saturday, since Friday is the nearest working day before them.
    ''' </summary>
    Public Function AnterioaraZiLucratoare(ByVal d As Date) As Date
        ' Returneaza ziua lucratoare anterioara (lui d)

        Dim gasit As Boolean = False
        Dim d1 As Date = d.AddDays(-1)

        While Not gasit
            If IsZiLucratoare(d1) Then
                ' Am gasti ziua de lucru
                gasit = True
            Else
                ' Scad o zi
                d1 = d1.AddDays(-1)
            End If

        End While
        Return d1.AddDays(1)
    End Function

    ''' <summary>
    ''' CStr turns the DayOfWeek value into its number (Sunday 0 to Saturday 6), which is then
    ''' looked up as text in the pattern string. Monday to Friday are therefore working days, and
    ''' Saturday and Sunday are not. Both date loops above end because any seven consecutive days
    ''' include a working day.
    ''' </summary>
    Public Function IsZiLucratoare(ByVal d As Date) As Boolean
        ' Contine zilele lucratoare si zilele de odihna ale proiectului general
        Dim zileLuc As String = ""
        zileLuc = "1-8-2-8-3-8-4-8-5-8"
        Dim zileLucObisnuit As String = String.Empty

        ' Ex. ZileLucratoareProiect = "1-8-2-8-3-8-4-8-5-8"
        Dim arrZile() As String = zileLuc.Split("-"c)
        Dim i As Integer

        For i = 0 To arrZile.Length / 2 - 1
            zileLucObisnuit = zileLucObisnuit & arrZile(i * 2)
        Next
        ' zileLucObisnuit = "12345" , este format doar din zilele de lucru din saptamina
        If zileLuc.IndexOf(CStr(d.DayOfWeek)) = -1 Then
            'zi de odihna
            Return False
        End If
        Return True
    End Function

End Class
