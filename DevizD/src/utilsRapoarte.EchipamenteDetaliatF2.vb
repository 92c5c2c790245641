' Builds report rows from the database. The equipment routine reads every Echipament record of one
' structure in Pozitie order and appends one detail row per record to the shared Tabel_F2 table of
' _DSRap. Each row's value comes from quantity, price, parts and transport, with euro amounts
' converted at the given rate. The BCP property asks the user for a date interval, fills Tabel_BCP
' and returns a formatted Crystal report bound to _DSRap, or Nothing. Text comparison makes every
' string match below, such as "euro", "%" or "unitare", ignore letter case.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports CrystalDecisions.CrystalReports.Engine
Imports ReportTools
Imports Microsoft.Office.Interop
Imports DevizD.BazaDeDate.utilDatabase
Imports SpreadsheetGear
Imports Ionic.Zip

Partial Public Class utilsRapoarte

#Region "Membri"

#End Region

    ''' <summary>
    ''' nrCrt is passed by reference so the running row number carries on across calls and back to
    ''' the caller, while pozCap prefixes the NrCap label of each row.
    ''' </summary>
    Private Sub fillEchipamenteDetaliat_F2(ByVal codListaEchipament As Long, ByRef nrCrt As Integer, ByVal curseuro As Decimal, ByVal tva As Decimal, ByVal pozCap As String)
        Dim nrPozCap As Integer = 0
        Dim rowEchipament As DSRapoarte.Tabel_F2Row = Nothing
        Dim conEchipament As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim cmdEchipament As SqlClient.SqlCommand
        Dim drEchipament As SqlDataReader = Nothing
        Dim strQuery As String = ""
        ' Only the first options row is read, so OptiuniRaportare must hold at least one row or
        ' the index throws.
        Dim rowOptiuni As DSRapoarte.OptiuniRaportareRow = DirectCast(_DSRap.OptiuniRaportare.Select()(0), DSRapoarte.OptiuniRaportareRow)

        strQuery = " SELECT * " & _
                    "FROM Echipament " & _
                    "WHERE codStructura= " & codListaEchipament & " " & _
                    "ORDER BY Pozitie"
        cmdEchipament = New SqlClient.SqlCommand(strQuery, conEchipament)
        cmdEchipament.CommandTimeout = conEchipament.ConnectionTimeout
        conEchipament.Open()

        Try
            drEchipament = cmdEchipament.ExecuteReader()

            While drEchipament.Read()
                'adauga un rand in raport
                rowEchipament = _DSRap.Tabel_F2.NewTabel_F2Row
                ' The row joins the table before its fields are set, so it stays in Tabel_F2 even
                ' if a later field read throws.
                _DSRap.Tabel_F2.AddTabel_F2Row(rowEchipament)
                rowEchipament.Tip = "detalii capitol"
                nrPozCap += 1
                nrCrt += 1
                rowEchipament.NrCrt = nrCrt.ToString
                ' nrPozCap restarts at 0 on each call, so with pozCap "3" the third record gets
                ' "3.3".
                rowEchipament.NrCap = pozCap & "." & nrPozCap.ToString

                rowEchipament.Denumire = "        " & CStr(drEchipament("Denumire"))

                'calcule Echipament
                Dim Cantitate As Decimal = Optim.getDecimalValue(drEchipament("Cantitate"))
                Dim montajTotalLucrari As Decimal = 0
                Dim pret As Decimal = Optim.getDecimalValue(drEchipament("Pret"))
                Select Case CStr(drEchipament("Moneda"))
                    Case "euro"
                        ' With Cantitate 2, Pret 10 and curseuro 5 this gives 100 lei; any
                        ' currency text other than "euro" is taken as lei.
                        montajTotalLucrari = (Cantitate * pret) * curseuro
                    Case Else
                        montajTotalLucrari = Cantitate * pret
                End Select

                Dim montajTotalPiesa As Decimal = 0
                Dim piesa As Decimal = Optim.getDecimalValue(drEchipament("Piese"))

                ' Parts count only when nonzero; with "%" they are a share of the labour amount,
                ' so 100 lei with Piese 10 adds 10.
                If (Optim.getDecimalValue(drEchipament("Piese")) <> 0) AndAlso (Optim.getDecimalValue(drEchipament("Piese")) <> 0) Then
                    Select Case CStr(drEchipament("TipValoarePiese"))
                        Case "%"
                            montajTotalPiesa = montajTotalLucrari * piesa / 100
                        Case "euro"
                            montajTotalPiesa = Cantitate * piesa * curseuro
                        Case Else 'lei
                            montajTotalPiesa = Cantitate * piesa
                    End Select
                End If

                Dim montajTotalTransport As Decimal = 0
                Dim transp As Decimal = Optim.getDecimalValue(drEchipament("Transport"))

                ' Transport uses the same three rules as parts, with "%" again taken of the labour
                ' amount.
                If (Optim.getDecimalValue(drEchipament("Transport")) <> 0) AndAlso (Optim.getDecimalValue(drEchipament("Transport")) <> 0) Then
                    Select Case CStr(drEchipament("TipValoareTransport"))
                        Case "%"
                            montajTotalTransport = montajTotalLucrari * transp / 100
                        Case "euro"
                            montajTotalTransport = Cantitate * transp * curseuro
                        Case Else 'lei
                            montajTotalTransport = Cantitate * transp
                    End Select
                End If


                '***************************************************************************
                rowEchipament.ValoareLei = (montajTotalLucrari + montajTotalPiesa + montajTotalTransport) / Optim.getDecimalValue(IIf(rowOptiuni.Valori_afisate_Tip = "unitare", 1, 1000))
                ' The euro value is derived from the already scaled lei value; a curseuro of zero
                ' makes this Decimal division throw.
                rowEchipament.ValoareEuro = rowEchipament.ValoareLei / curseuro

                ' ValoareMoneda is set only when a single currency is chosen and is otherwise left
                ' untouched.
                If rowOptiuni.Preturi_Valori_exprimate_in_moneda_unica Then
                    If rowOptiuni.MonedaRaport = "lei" Then
                        rowEchipament.ValoareMoneda = rowEchipament.ValoareLei
                    Else
                        rowEchipament.ValoareMoneda = rowEchipament.ValoareEuro
                    End If
                End If
                '***************************************************************************

            End While
        Finally
            ' Each close sits in its own Try so a failing reader close, for instance when
            ' ExecuteReader threw and the reader is Nothing, still lets the connection close.
            Try
                drEchipament.Close()
            Catch : End Try
            Try
                conEchipament.Close()
            Catch : End Try
        End Try
    End Sub

    Private ReadOnly Property getBCP() As Object
        Get
            ' Using disposes the dialog on every return path.
            Using frm As New frmInterval(_codStructuraSursa, frmInterval.TipInterval.BCP)

            If (frm.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                'optiuni raportare
                Dim rowOptiuni As DSRapoarte.OptiuniRaportareRow = DirectCast(_DSRap.OptiuniRaportare.Select()(0), DSRapoarte.OptiuniRaportareRow)

                FILL_BCP(rowOptiuni, frm.DataInceput, frm.DataSfarsit)

                If _DSRap.Tabel_BCP.Count > 0 Then
                    Dim rpt As New crrBCP

                    formatareIdentificatorAntet("Landscape", "mare", "BCP", rowOptiuni, CObj(rpt))
                    formatareIdentificatorFooter("Landscape", "mare", "BCP", rowOptiuni, CObj(rpt))


                    incarcaPozeImaginiInRapoarte(True, rowOptiuni, rpt.sectiunePozaStampilaTrial.ReportObjects(0), rpt.spatiuStampila)

                    'formateaza culoarea liniilor de chenar
                    formatareCuloareLiniiRaport(rpt.ReportDefinition.Sections, rpt.Subreports, CInt(rowOptiuni.Culoare_linii_tabel))
                    ' These subreport names must match those embedded in crrBCP or the lookup
                    ' fails.
                    formatareCuloareLiniiSubraport(rpt.Subreports("_IdentificatorLandscape.rpt"), CInt(rowOptiuni.Culoare_linii_identificator), rowOptiuni)
                    formatareCuloareLiniiSubraport(rpt.Subreports("_IdentificatorLandscapeSubsol.rpt"), CInt(rowOptiuni.Culoare_linii_identificator), rowOptiuni)

                    ' The data source is bound after all formatting.
                    rpt.SetDataSource(_DSRap)

                    Return rpt
                Else
                    Return Nothing
                End If
            End If
            End Using

            ' Reached when the dialog is not confirmed with OK.
            Return Nothing
        End Get
    End Property

End Class
