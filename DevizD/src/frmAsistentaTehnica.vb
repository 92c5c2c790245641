' Runs a support query that arrives as an encrypted text pasted by the user. The text is
' hex-decoded and decrypted, then split into three parts: the SQL, the way to run it and the way
' to show the result. A query text that already appears in IstoricInterogari is refused, so each
' pasted text can run only once. Otherwise the query and the history insert share one transaction,
' which is committed only when both succeed. Any other exit rolls everything back.
Option Compare Text

Imports System.Data.SqlClient
Imports System.Text
Imports GarneTo.FormatareControale

Public Class frmAsistentaTehnica

#Region " Declaratii generale "
    ''' <summary>
    ''' Password passed to decriptareInf by validText; the pasted text must decrypt with it or rule
    ''' 0 fails.
    ''' </summary>
    Dim keyRijndael As String = "<RIJNDAEL_KEY>"
    ''' <summary>
    ''' The decrypted text must start with this marker and contain it again later. Every copy of it
    ''' is removed before the parts are split.
    ''' </summary>
    Dim keyCtrl As String = "doclibist"
    ''' <summary>
    ''' Set on each ExecuteReader run; it holds the rows bound to the grid and written to the XML
    ''' file.
    ''' </summary>
    Dim dt As DataTable
#End Region

#Region " Metode Generale "
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.BackColor = GarneTo.Utilitare.SetariFormatare.CuloareFundalFereastraAplicatie
        ' The pasted text is the only editable field; txtRezultat gets the read-only colour
        ' because it only shows results.
        Me.txtTextAsistenta.BackColor = GarneTo.Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        Me.txtRezultat.BackColor = GarneTo.Utilitare.SetariFormatare.CuloareFundalTabeleReadOnly
        GarneTo.Utilitare.SetariFormatare.FormateazaDataGridViewExport(Me.dgvInfo)
    End Sub
#End Region

#Region " Instructiuni lansate in executie "
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Cleared first so that a run stopped by validation does not leave the previous result on
        ' screen.
        Me.txtRezultat.Text = ""
        executaInterogare()
    End Sub

    ''' <summary>
    ''' Looks for the trimmed pasted text, with single quotes doubled for the SQL literal, in the
    ''' history table. A count above zero shows the refusal message and returns False.
    ''' </summary>
    Private Function UnicitatePeDB() As Boolean

        Dim cnn As New SqlClient.SqlConnection(GarneTo.Utilitare.utilDB.dataBaseConnectionString)
        Dim strSQL As String = "SELECT count(codInterogare) FROM IstoricInterogari WHERE Interogare='" & Me.txtTextAsistenta.Text.Trim.Replace("'", "''") & "'"
        If CInt(GarneTo.Utilitare.utilDB.executeScalar(strSQL, cnn)) > 0 Then
            Me.txtRezultat.Text = "Transmiteti serviciului tehnic GarneTo mesajul <<Interogarea nu respecta regula de unicitate a rularii>>"
            Me.txtRezultat.Visible = True
            Me.dgvInfo.Visible = False
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' The parts are checked before any connection opens. Whatever tipInterogare holds, the text is
    ''' written to IstoricInterogari in the same transaction, so a failed query leaves no history
    ''' row and can be retried.
    ''' </summary>
    Private Sub executaInterogare()
        Dim rezultat As Object
        Dim strSQL As String = ""
        Dim tipInterogare As String = ""
        Dim tipRezultat As String = ""
        If Not Me.validText(strSQL, tipInterogare, tipRezultat) Then Exit Sub
        If Not UnicitatePeDB() Then Exit Sub
        Dim cnn As New SqlClient.SqlConnection(GarneTo.Utilitare.utilDB.dataBaseConnectionString)
        Try
            cnn.Open()
            Dim tran As SqlClient.SqlTransaction
            tran = cnn.BeginTransaction
            Try
                Label2.Text = "Comunicati rezultatul din campul de mai jos serviciul tehnic Garneto:"

                ' The cases are matched as exact strings. An unrecognised type runs no query but
                ' still reaches the history insert and Commit.
                Select Case tipInterogare
                    Case "ExecuteScalar"
                        rezultat = GarneTo.Utilitare.utilDB.executeScalar(strSQL, cnn, tran)
                        Me.afiseazaRezultat(rezultat.ToString, rezultat.ToString, tipRezultat, tipInterogare)
                    Case "ExecuteNonQuery"
                        rezultat = GarneTo.Utilitare.utilDB.executeNonQuery(strSQL, cnn, tran)
                        Me.afiseazaRezultat(rezultat.ToString, rezultat.ToString, tipRezultat, tipInterogare)
                    Case "ExecuteReader"
                        Dim adp As SqlClient.SqlDataAdapter = Nothing
                        adp = New SqlClient.SqlDataAdapter(strSQL, cnn)
                        adp.SelectCommand.Transaction = tran
                        dt = New DataTable()
                        adp.Fill(dt)
                        dgvInfo.DataSource = dt
                        ' Cancelling the save dialog leaves the Sub before Commit, so the Finally
                        ' rolls back and the text is not recorded.
                        If sfd.ShowDialog = Windows.Forms.DialogResult.OK Then
                            ' A name holding two backslashes, as a network path does, is not
                            ' written. After the warning, execution still goes on to the history
                            ' insert.
                            If sfd.FileName.IndexOf("\\") = -1 Then
                                Label2.Text = "Transmiteti serviciului tehnic Garneto fisierul: " & sfd.FileName
                                dt.TableName = "Export"
                                dt.WriteXml(sfd.FileName, XmlWriteMode.WriteSchema)
                            Else
                                MessageBox.Show("Fisierul destinatie trebuie sa fie pe calculatorul dvs", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            End If
                        Else
                            Exit Sub
                        End If
                        ' The query runs a second time inside the same transaction to build a
                        ' plain-text copy. Each row becomes "-C0:value-C1:value" followed by CR
                        ' LF.
                        Dim rdr As SqlDataReader = Nothing
                        Dim cmd As New SqlClient.SqlCommand(strSQL, cnn)
                        cmd.CommandTimeout = cnn.ConnectionTimeout
                        cmd.Transaction = tran
                        rdr = cmd.ExecuteReader
                        Dim nrCols As Integer = rdr.FieldCount
                        Dim rezultat_text As String = ""
                        Try
                        Do While rdr.Read
                            For counter = 0 To nrCols - 1
                                rezultat_text &= "-C" & counter & ":" & rdr(counter).ToString
                            Next
                            rezultat_text &= Chr(13) + Chr(10)
                        Loop
                        Finally
                            rdr.Close()
                        End Try
                        ' With no rows returned, nothing is displayed, but the run is still
                        ' recorded.
                        If dt.Rows.Count > 0 Then Me.afiseazaRezultat(dt, rezultat_text, tipRezultat, tipInterogare)
                End Select
                ' The new key is read inside the transaction, so it is taken together with the
                ' insert that uses it.
                Dim clsCod As New GarneTo.Utilitare.clsGetCod("IstoricInterogari", "codInterogare", cnn, tran)
                Dim codMaxim As Integer = CInt(clsCod.getCodMax)
                strSQL = "INSERT INTO IstoricInterogari (codInterogare,Interogare) VALUES (" _
                            & codMaxim & ",'" & Me.txtTextAsistenta.Text.Trim.Replace("'", "''") & "')"
                GarneTo.Utilitare.utilDB.executeNonQuery(strSQL, cnn, tran)
                tran.Commit()
                cnn.Close()
            Finally
                ' Rollback runs on every path. After a successful Commit it throws, and the empty
                ' Catch swallows that, so committed work stays.
                Try
                    tran.Rollback()
                Catch ex As Exception
                    'nu trebuie facuta nici o instructiune
                End Try
                cnn.Close()
            End Try
        Catch ex As Exception
            ' Any failure to open the connection, run the query or write the file ends here after
            ' the rollback.
            GarneTo.ErrorReporting.MessageBoxEroare.Show(MessageBoxButtons.OK, True, True, "Export esuat!", _
                              "Export esuat! Luati legatura cu serviciul tehnic GarneTo!", ex)
            Dim m As New msgErr(ex.ToString, "Import esuat! Luati legatura cu serviciul tehnic GarneTo!")
            m.ShowDialog()
        End Try

    End Sub

#End Region

#Region " Instructiuni lansate la apasarea unor butoane "
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

#End Region

#Region " Metode particulare "
    ''' <summary>
    ''' tipRezultat picks the display: Silence reports success, Mesaj shows a scalar or row count in
    ''' the text box and rows in the grid, and Fisier hands the data and its text copy to
    ''' frmSendEroare. Any other value shows nothing.
    ''' </summary>
    Private Sub afiseazaRezultat(ByVal rezultat As Object, ByVal rezultat_text As String, ByVal tipRezultat As String, ByVal tipInterogare As String)
        'afiseaza rezultatul interogarii pentru interogarile de tip
        Select Case tipRezultat
            Case "Silence"
                Me.txtRezultat.Text = "Operatie incheiata cu succes"
                Me.Refresh()
            Case "Mesaj"
                If tipInterogare.Equals("ExecuteScalar") OrElse tipInterogare.Equals("ExecuteNonQuery") Then
                    Me.txtRezultat.Visible = True
                    Me.dgvInfo.Visible = False
                    Me.txtRezultat.Text = "Rezultatul este: " & Chr(13) & Chr(10) & rezultat.ToString
                Else
                    Me.txtRezultat.Visible = False
                    Me.dgvInfo.Visible = True
                End If
                Me.Refresh()
            Case "Fisier"
                Dim frm = New GarneTo.ErrorReporting.frmSendEroare(rezultat, rezultat_text, tipInterogare)
                frm.TipFereastra = "eveniment"
                frm.ShowDialog()
                frm.Dispose()
        End Select
    End Sub
    ''' <summary>
    ''' Reads inf as hex, two characters per byte; for example, "0AFF" gives the bytes 10 and 255.
    ''' The password goes in as UTF-16 bytes and the output is read back as UTF-16 text.
    ''' </summary>
    Private Function decriptareInf(ByVal inf As String, ByVal pass As String) As String
        'fiind vorba de fisiere text readonly decriptarea o fac fara control pentru unicitate
        'deparaziteaza sir de caractere ce reprezinta date decriptate , salvate in binary stream- code generate in utilitar

        'datele interne
        'primesc codul sir de catactere (un fel de cod cheie) necriptat sub forma ex:
        '5765369287311327149070127650376135255558369304654054819373931150891052419727
        'si un password ce va fi utilizat pentru decriptare
        'vor fi returnate informatiile decriptate
        Dim Byts() As Byte
        Dim byMe() As Byte, i As Integer, g As Integer
        Dim UN As New GarneTo.FormatareControale.clsFormatarePanel

        Dim ByteDeCriptat() As Byte
        Dim StrOutPut As String = ""
        g = Len(inf)
        ' For an odd length, for example 5, the array holds 2 bytes but the last step writes index
        ' 2 and throws. validText reports that, like any non-hex pair, as rule 0.
        ReDim ByteDeCriptat(g \ 2 - 1)
        For i = 1 To g Step 2
            ' i runs 1, 3, 5, and so on, and i \ 2 maps these to 0, 1, 2.
            ByteDeCriptat(i \ 2) = CByte("&H" & Mid$(inf, i, 2))
        Next
        byMe = System.Text.Encoding.Unicode.GetBytes(pass)
        Byts = UN.DecryptData(ByteDeCriptat, byMe)
        StrOutPut = System.Text.Encoding.Unicode.GetString(Byts)
        decriptareInf = StrOutPut
    End Function
    ''' <summary>
    ''' On success the three ByRef arguments receive parts 1, 2 and 3 in that order. Each failed
    ''' rule sets its message on the ErrorProvider and returns False.
    ''' </summary>
    Private Function validText(ByRef strSQL As String, ByRef tipInterogare As String, ByRef tipRezultat As String) As Boolean
        'realizeaza validarea si desglomereaza textul
        'impune urmatoarele reguli:
        '0- textul trebuie sa fie valid decriptabil cu cheia keyRijndael
        '1- trebuia sa inceapa cu sirul keyCtrl
        '2- trebuie sa existe sirul 1
        '3- avem cel mult 3 siruri , consecutive numerotate cu 1 2 3 si care nu au doreplicate
        Dim l As New ArrayList
        Dim valid As Boolean

        Dim textDecriptatNeutralizat As String
        Dim textDescifrat As String
        Try
            textDescifrat = decriptareInf(Me.txtTextAsistenta.Text.Trim, Me.keyRijndael)
        Catch ex As Exception
            Me.ErrorProvider1.SetError(Me.txtTextAsistenta, "Textul nu este valid - nu respecta regula 0!")
            Return False
        End Try

        Me.ErrorProvider1.SetError(Me.txtTextAsistenta, "")

        'regula 1
        If textDescifrat.IndexOf(Me.keyCtrl) = 0 AndAlso textDescifrat.LastIndexOf(Me.keyCtrl) > 0 Then
            'execut stergerea acestui subsir
            textDecriptatNeutralizat = textDescifrat.Replace(keyCtrl, "")
        Else
            Me.ErrorProvider1.SetError(Me.txtTextAsistenta, "Textul nu este valid - nu respecta regula 1!")
            Return False
        End If

        valid = True
        Dim contor As Integer = 1

        ' Part n runs from just after "n~" to the first "n+1~", or to the end of the text. For
        ' "1~SELECT 1 AS x2~ExecuteScalar3~Mesaj" this gives "SELECT 1 AS x", "ExecuteScalar" and
        ' "Mesaj". Markers are found at their first occurrence anywhere, so a marker string inside
        ' an earlier part changes the split.
        While valid
            'regula 2
            Dim nrDeInceput As Integer = textDecriptatNeutralizat.IndexOf(contor & "~")
            If contor = 1 AndAlso nrDeInceput = -1 Then
                Me.ErrorProvider1.SetError(Me.txtTextAsistenta, "Textul nu este valid - nu respecta regula 2!")
                Return False
            End If

            Dim nrDeSfarsit As Integer = textDecriptatNeutralizat.IndexOf(contor + 1 & "~")

            If nrDeInceput > -1 Then
                '3- avem cel mult 3 siruri , consecutive numerotate cu 1 2 3 si care nu au doreplicate
                If nrDeSfarsit > -1 AndAlso nrDeSfarsit > nrDeInceput Then
                    ' The offset of 2 skips the one digit and the tilde, which holds for marker
                    ' numbers 1 to 9.
                    l.Add(textDecriptatNeutralizat.Substring(nrDeInceput + 2, nrDeSfarsit - nrDeInceput - 2))
                ElseIf nrDeSfarsit = -1 Then
                    l.Add(textDecriptatNeutralizat.Substring(nrDeInceput + 2, textDecriptatNeutralizat.Length - nrDeInceput - 2))
                Else
                    Me.ErrorProvider1.SetError(Me.txtTextAsistenta, "Textul nu este valid - nu respecta regula 3!")
                    Return False
                End If
            Else
                Exit While
            End If
            contor += 1
        End While
        'verific daca numarul la care sa oprit ciclul este 3
        If l.Count <> 3 Then
            Me.ErrorProvider1.SetError(Me.txtTextAsistenta, "Textul nu este valid - nu respecta regula 4!")
            Return False
        End If
        strSQL = l(0).ToString
        tipInterogare = l(1).ToString
        tipRezultat = l(2).ToString
        Return True
    End Function
    ''' <summary>
    ''' Replaces the whole box with the clipboard contents rather than inserting at the caret.
    ''' </summary>
    Private Sub btnPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPaste.Click
        Me.txtTextAsistenta.Clear()
        Me.txtTextAsistenta.Paste()
    End Sub

#End Region


End Class
