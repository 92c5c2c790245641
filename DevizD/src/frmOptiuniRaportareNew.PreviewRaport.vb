' Shows a chosen report as an embedded preview inside this form and writes the user's edited
' report-option rows back to the database. PreviewRaport saves the current options, picks the
' source code for the report, fetches it through utilsRapoarte.getRaport and hosts the shared
' preview viewer in panPreview. saveOptiuni replays the dataset's pending
' Link_OptiuniRaportare_Structura changes as SQL inside a single transaction. The paging and zoom
' methods only forward to _fReportViewer, so they do nothing until a preview has been built.
' Option Compare Text makes the report-name checks below case-insensitive.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.FormatareControale.clsDrepturiAplicatie
Imports GarneTo.Utilitare
Imports Microsoft.Office.Interop

Partial Public Class frmOptiuniRaportareNew
    Inherits System.Windows.Forms.Form

    Public Delegate Sub activareBtnApplyEventHandler()
    Public Delegate Sub setBuildGridPrototip()

    ''' <summary>
    ''' Passing -1 as codFisierPreview keeps the _codFisierPreview from the previous call but leaves
    ''' the report name empty. An empty name matches no code in the list, so the deviz code is used
    ''' as the source.
    ''' </summary>
    Public Sub PreviewRaport(ByVal codFisierPreview As Long, ByVal numeRaport As String)

        Dim codProiectPreview As Long = getCodProiectPreview()
        Dim codDevizPreview As Long = getCodDevizPreview(codProiectPreview)
        Dim codDevizSursaPreview As Long
        Dim _numeRaportPreview As String = ""
        If (codFisierPreview <> -1) Then
            _codFisierPreview = codFisierPreview
            _numeRaportPreview = numeRaport
        End If

        ' The options are saved before the report is fetched.
        salveazaOptiuniInSabloane(codProiectPreview)
        ' Under Option Compare Text, "c1" also matches "C1". Any of these names makes the report
        ' use the project code, and every other name uses the deviz code.
        If _numeRaportPreview = "DG" OrElse _numeRaportPreview = "DO" OrElse _numeRaportPreview = "C1" OrElse _
                _numeRaportPreview = "C2" OrElse _numeRaportPreview = "C3" OrElse _numeRaportPreview = "C10" OrElse _numeRaportPreview = "C11" _
                OrElse _numeRaportPreview = "F1" OrElse _numeRaportPreview = "F2" OrElse _numeRaportPreview = "F4" OrElse _numeRaportPreview = "F5" _
                OrElse _numeRaportPreview = "F6" OrElse _numeRaportPreview = "BCP" Then
            codDevizSursaPreview = codProiectPreview
        Else
            codDevizSursaPreview = codDevizPreview

        End If
        panDetalii.Visible = False
        _fReportViewer = Garneto.ReportTools.frmReportViewer.GetInstancePreview
        ' The panel's current width and height are passed so the viewer is sized to the area it
        ' will fill.
        Dim param As New Garneto.ReportTools.parametriiReportView(False, False, False, 75, False, Me.SplitContainer1.Panel2.Width, Me.SplitContainer1.Panel2.Height)
        _fReportViewer.paramReportView = param
        ' A form has to be non-top-level before it can be added to another control's Controls
        ' collection; otherwise WinForms throws.
        _fReportViewer.TopLevel = False
        _fReportViewer.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        _fReportViewer.Dock = DockStyle.Fill

        ' The same source code is passed for both code arguments.
        Dim raport As utilsRapoarte.RezultatRaport = utilsRapoarte.getRaport(1, _codFisierPreview, codDevizSursaPreview, codDevizSursaPreview, False, True, drepturiAplicatie.Demo, _numeRaportPreview, -1, False, False)
        _fReportViewer.addReport(drepturiAplicatie.Demo, raport.Raport, _numeRaportPreview & "-" & raport.NumeTab, -1, _numeRaportPreview & "-" & raport.NumeTab)
        Me.panPreview.Controls.Add(_fReportViewer)
        _fReportViewer.Show()
        _fReportViewer.BringToFront()
    End Sub

    Sub saveOptiuni()

        Me.Cursor = Cursors.WaitCursor
        ' If the user is still editing the rich text box, its text is committed first so that it
        ' is included in the dataset rows saved below.
        If rtbEditIncheiere.Focused Then
            okEditareText_Semanturi()
        End If

        Dim _connString As String = utilDB.dataBaseConnectionString
        Dim _cnn As New SqlConnection(_connString)
        _cnn.Open()
        Dim _sqlquery As String
        ' All inserts, updates and deletes share one transaction, so a failing row undoes every
        ' statement already run for this save.
        Dim _tranz As SqlTransaction = _cnn.BeginTransaction
        Try
            For Each rowLinkOptiuniRaportare_Structura As dsOptiuniRaportare.Link_OptiuniRaportare_StructuraRow In DsRapoarte1.Link_OptiuniRaportare_Structura.Rows
                Dim _hasValue As Boolean

                Dim _valoare As String
                ' A deleted row's current values can't be read, so the read is skipped and the row
                ' still counts as having a value. A StrongTypingException excludes the row from
                ' saving.
                Try
                    If rowLinkOptiuniRaportare_Structura.RowState <> DataRowState.Deleted Then
                        _valoare = rowLinkOptiuniRaportare_Structura("Valoare").ToString
                    End If
                    _hasValue = True
                Catch exc As System.Data.StrongTypingException
                    _hasValue = False
                End Try
                If _hasValue = True Then
                    ' Unchanged rows match no case and are not written.
                    Select Case rowLinkOptiuniRaportare_Structura.RowState
                        Case DataRowState.Added
                            _sqlquery = "INSERT INTO Link_OptiuniRaportare_Structura" & vbCrLf & _
                                "                      (codFisier, codOptiune, codStructura, Valoare, Pozitie)  " & vbCrLf & _
                                "VALUES     (" & rowLinkOptiuniRaportare_Structura.codFisier & "," & rowLinkOptiuniRaportare_Structura.codOptiune & "," & _
                                rowLinkOptiuniRaportare_Structura.codStructura & ",@Valoare," & Optim.getLongValue(rowLinkOptiuniRaportare_Structura("Pozitie")) & ")"
                            Using _cmd As New SqlCommand(_sqlquery, _cnn, _tranz)
                                _cmd.Parameters.AddWithValue("@Valoare", rowLinkOptiuniRaportare_Structura("Valoare").ToString)
                                _cmd.ExecuteNonQuery()
                            End Using
                        Case DataRowState.Deleted
                            ' The Original version is used because a deleted row exposes no
                            ' current values.
                            _sqlquery = "DELETE FROM Link_OptiuniRaportare_Structura" & vbCrLf &
                                "WHERE     (codFisier = " & rowLinkOptiuniRaportare_Structura("codFisier", DataRowVersion.Original).ToString & ") " & vbCrLf & _
                                "      AND (codOptiune = " & rowLinkOptiuniRaportare_Structura("codOptiune", DataRowVersion.Original).ToString & ") " & vbCrLf & _
                                "      AND (codStructura = " & rowLinkOptiuniRaportare_Structura("codStructura", DataRowVersion.Original).ToString & ")"
                            utilDB.executeNonQuery(_sqlquery, _cnn, _tranz)

                        Case DataRowState.Modified
                            ' Rows are matched on codFisier, codOptiune and codStructura, using
                            ' the row's current values.
                            _sqlquery = " UPDATE    Link_OptiuniRaportare_Structura" & vbCrLf & _
                                " SET              Valoare = @Valoare, Pozitie=" & Optim.getLongValue(rowLinkOptiuniRaportare_Structura.Item("Pozitie")) & vbCrLf & _
                                " WHERE     (codFisier = " & rowLinkOptiuniRaportare_Structura.codFisier & ") " & vbCrLf & _
                                "      AND (codOptiune = " & rowLinkOptiuniRaportare_Structura.codOptiune & ") " & vbCrLf & _
                                "      AND (codStructura = " & rowLinkOptiuniRaportare_Structura.codStructura & ")"
                            Using _cmd As New SqlCommand(_sqlquery, _cnn, _tranz)
                                _cmd.Parameters.AddWithValue("@Valoare", rowLinkOptiuniRaportare_Structura.Item("Valoare").ToString)
                                _cmd.ExecuteNonQuery()
                            End Using
                    End Select
                End If
            Next
            ' The dataset's changes are accepted only after every statement has run. If any
            ' statement fails, the row states stay pending, so a later save resends them.
            DsRapoarte1.Link_OptiuniRaportare_Structura.AcceptChanges()
            _tranz.Commit()
        Catch ex As Exception
            _tranz.Rollback()
            MessageBox.Show(ex.Message)
        End Try

        ' The connection is closed and the cursor restored whether the save committed or rolled
        ' back.
        _cnn.Close()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Each navigation and zoom method is a no-op while _fReportViewer is Nothing, meaning
    ''' PreviewRaport has not run yet.
    ''' </summary>
    Public Sub gotoFirstPage()
        If Not IsNothing(_fReportViewer) Then
            _fReportViewer.gotoFirstPage()
        End If
    End Sub


    Public Sub previousPage()
        If Not IsNothing(_fReportViewer) Then
            _fReportViewer.previousPage()
        End If
    End Sub

    Public Sub nextPage()
        If Not IsNothing(_fReportViewer) Then
            _fReportViewer.nextPage()
        End If
    End Sub
    Public Sub gotoLastPage()
        If Not IsNothing(_fReportViewer) Then
            _fReportViewer.gotoLastPage()
        End If
    End Sub

    Public Sub Zoom100()
        If Not IsNothing(_fReportViewer) Then
            _fReportViewer.Zoom100()
        End If
    End Sub

    Public Sub Zoom75()
        If Not IsNothing(_fReportViewer) Then
            _fReportViewer.Zoom75()
        End If
    End Sub


    Public Sub Zoom50()
        If Not IsNothing(_fReportViewer) Then
            _fReportViewer.Zoom50()
        End If
    End Sub


    Public Sub Zoom25()
        If Not IsNothing(_fReportViewer) Then
            _fReportViewer.Zoom25()
        End If
    End Sub


End Class
