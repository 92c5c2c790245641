' Builds one Access database per import part next to caleMain and fills it by running an ordered
' list of steps. ImportSurse and ImportInvestitii each build their list of steps, where every step
' takes the open connection, and pass it to ImportaParte. ImportaParte copies caleMain, clears the
' copy's tables, links caleMain's tables under the given prefix, then runs the steps one after
' another on a single connection. The first Cancelled result from ClearTables or from any step
' stops the run, and Cancelled is returned instead of the path.
Imports System.Data.OleDb
Imports System.IO
Imports GarneTo.Utilitare

Partial Public Class clsImportToSQLServer

    ''' <summary>
    ''' Builds the Access database of one import part beside caleMain: a copy of it emptied by
    ''' ClearTables (the templates stay), with caleMain's tables linked under prefix, on which the
    ''' part's steps then run in order. Returns its path, or Cancelled.
    ''' </summary>
    Private Function ImportaParte(ByVal caleMain As String, ByVal sufix As String, ByVal prefix As String, _
                                  ByVal pasi As List(Of Func(Of OleDbConnection, tipRaportareProgres))) As Object
        ' The part file sits in caleMain's folder, named after caleMain plus the suffix, so
        ' Main.mdb with sufix "_Surse" gives Main_Surse.mdb.
        Dim caleParte As String = Path.Combine(Path.GetDirectoryName(caleMain), Path.GetFileNameWithoutExtension(caleMain) & sufix & ".mdb")
        ' Any earlier part file is removed first because File.Copy without overwrite throws when
        ' the target exists.
        If File.Exists(caleParte) Then File.Delete(caleParte)
        File.Copy(caleMain, caleParte)
        ' Cancelling here returns before any links are made, and the copied file stays on disk.
        If ClearTables(caleParte) = tipRaportareProgres.Cancelled Then Return tipRaportareProgres.Cancelled

        utilDBMSAccess.generareLinkedTables(caleParte, caleMain, prefix)
        Dim cnn As New OleDbConnection(utilDBMSAccess.CnnString(caleParte))
        cnn.Open()
        Try
            For Each pas As Func(Of OleDbConnection, tipRaportareProgres) In pasi
                ' A cancelled step skips all later steps, but the Finally block still runs.
                If pas(cnn) = tipRaportareProgres.Cancelled Then Return tipRaportareProgres.Cancelled
            Next
        Finally
            ' These run even when a step throws or cancels, so the linked tables are always
            ' removed once they were created.
            cnn.Close()
            utilDBMSAccess.stergereLinkedTables(caleParte)
        End Try
        Return caleParte
    End Function

    ''' <summary>The price sources (resources, norms, lists, prices, dictionaries, ...) of caleMain.</summary>
    Private Function ImportSurse(ByVal caleMain As String) As Object
        Dim pasi As New List(Of Func(Of OleDbConnection, tipRaportareProgres))
        ' The steps run in exactly this list order.
        pasi.Add(Function(c) SurseImportaResurse(c))
        pasi.Add(Function(c) SurseImportaArticole(c))
        pasi.Add(Function(c) SurseImportReteta(c))
        pasi.Add(Function(c) SurseImportListe(c))
        pasi.Add(Function(c) SurseImportPreturi(c))
        pasi.Add(Function(c) SurseImportBazePret(c))
        pasi.Add(Function(c) SurseImportDictionar(c))
        pasi.Add(Function(c) SurseImportNC(c))
        pasi.Add(Function(c) SurseImportDG(c))
        pasi.Add(Function(c) SurseImportaEchipamente(c))
        pasi.Add(Function(c) SurseImportaRecap(c))
        pasi.Add(Function(c) SurseImportAuto(c))
        pasi.Add(Function(c) SurseImportCAENCPSA(c))
        pasi.Add(Function(c) SurseImportAlteTabele(c))
        Return ImportaParte(caleMain, "_Surse", _PrfLkTbMainSurse, pasi)
    End Function

    ''' <summary>
    ''' The investments of caleMain: structures, files, equipment, the added and the offered
    ''' resources, norms and recaps of the estimates, the settlements and report options.
    ''' </summary>
    Private Function ImportInvestitii(ByVal caleMain As String) As Object
        Dim pasi As New List(Of Func(Of OleDbConnection, tipRaportareProgres))
        pasi.Add(Function(c) InvImportaStructuri(c))
        pasi.Add(Function(c) InvImportFisiere(c))
        pasi.Add(Function(c) InvImportaEchipamente(c))
        For Each tip As tipDestinatieResurse In New tipDestinatieResurse() {tipDestinatieResurse.Adaugat, tipDestinatieResurse.Ofertat}
            ' The loop value is copied into a local so that each lambda keeps its own destination
            ' whatever the compiler's loop-capture rules. This yields five steps for Adaugat
            ' followed by the same five for Ofertat.
            Dim t As tipDestinatieResurse = tip
            pasi.Add(Function(c) InvImportaResurse(c, t))
            pasi.Add(Function(c) InvImportaArticole(c, t))
            pasi.Add(Function(c) InvImportaNormeCompuse(c, t))
            pasi.Add(Function(c) InvModificCodResursa(c, t))
            pasi.Add(Function(c) InvImportaRecap(c, t))
        Next
        ' The settlement steps run only after both resource passes have finished.
        pasi.Add(Function(c) InvImportaComponenteDecont(c))
        pasi.Add(Function(c) InvSetareCantitatiNCDecont(c))
        pasi.Add(Function(c) InvSetareCantitatiDecont(c))
        pasi.Add(Function(c) InvSetareSubCantitatiDecontate(c))
        pasi.Add(Function(c) InvSetarePreturiActualizateDecont(c))
        pasi.Add(Function(c) InvSetarePreturiOfertateDecont(c))
        pasi.Add(Function(c) InvImportaEchipamenteDecontate(c))
        pasi.Add(Function(c) InvSetareCantitatiEchipamenteDecontate(c))
        pasi.Add(Function(c) InvImportaOptiuniRaportare(c))
        pasi.Add(Function(c) InvImportDG(c))
        Return ImportaParte(caleMain, "_Investitii", _PrfLkTbMainInv, pasi)
    End Function

End Class
