' Aligns the transport prices of every row in a transport table that describes the same resource
' as a given row, matched on symbol and unit of measure and, when needed, on alternative name. One
' reference price is derived from that group: a quantity-weighted average, or the price of the row
' with the latest date, highest price, lowest price or first position. That price and its vehicle
' cost fields are then either written to the database for each matching estimate line, or kept in
' memory by rescaling each row's price markup. Every row handled is flagged DeSters, so later
' calls on rows of the same group return at once. Option Compare Text makes the name comparison in
' the loop case-insensitive.
Option Compare Text
Imports GarneTo.Utilitare
Imports Utilitare
Imports System.Data.SqlClient
Imports GarneTo.CreareFormuleExcel
Imports CrystalDecisions
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports GarneTo.ManipulariWord
Imports DevizGeneral.DevizGeneral
Imports GarneTo.ConstructPM
Imports GarneTo.IncarcareFisiere
Imports FormatareControale
Imports DevizD.LucruCuListeDeAchizitii
Imports DevizD.DevizLucru
Imports GarneTo.FurnizoriMateriale
Imports GarneTo.Diagnoza
Partial Class frmLista_2012
    Inherits System.Windows.Forms.Form

#Region "Functii diverse"
    ''' <summary>
    ''' Everything happens in one call: build a row filter from linieTransport, pick the reference
    ''' values, then update each filtered row. Rows of a group whose price was already aligned are
    ''' skipped through their DeSters flag.
    ''' </summary>
    Private Shared Sub UniformizarePreturiTransport(ByVal coduriDeviz As String _
                                         , ByVal coduriDecont As String _
                                         , ByVal tipLista As enum_TipEditor _
                                         , ByVal tipActualizare As enum_tipDecont _
                                         , ByVal dtTransport As dsLista_2012.TransportDataTable _
                                         , ByVal monedaCalcul As String _
                                         , ByVal linieTransport As dsLista_2012.TransportRow _
                                         , ByVal tipIdentificareResurse As frmTipUniformizarePreturi_2012.enum_TipIdentificareResurse _
                                         , ByVal tipPretDorit As frmTipUniformizarePreturi_2012.enum_TipPretDorit _
                                         , ByVal tipUniformizare As frmTipUniformizarePreturi_2012.enum_TipUniformizare _
                                         , ByVal resetareSporPret As Boolean _
                                         , ByVal setarePretCuSpor As Boolean)

        ' These hold the reference values. One of the two branches below fills them, and the loop
        ' then copies them unchanged to each matching row.
        Dim denumireAlternativa As String = ""
        Dim pretUnitar As Decimal = 0
        Dim monedaUnitar As String = ""
        Dim dataPret As Date = Now.Date
        Dim sursaPretUnitar As String = ""
        Dim CapacitateAuto As Decimal = 0
        Dim ConsumCarburant As Decimal = 0
        Dim PretManopera As Decimal = 0
        Dim AlteCheltuieli As Decimal = 0
        Dim PretAuto As Decimal = 0
        Dim StringCalcul As String = ""

        Dim filtruTransport As String = ""
        ' Starting from the always-true "1=1" lets each condition be appended with a uniform " AND
        ' " prefix.
        filtruTransport = "1=1"

        'ResursaGeneral
        If linieTransport.IsSimbolNull() Then
            ' A null symbol needs IS NULL, because an equality test in a DataTable filter
            ' expression does not match null values.
            filtruTransport &= " AND " & dtTransport.SimbolColumn.ColumnName & " IS NULL"
        Else
            filtruTransport &= " AND " & dtTransport.SimbolColumn.ColumnName & " = '" & utilDB.OptimizareStrForSql(linieTransport.Simbol, True) & "'"
        End If
        ' The name joins the filter in SimbolDenumireUM mode, and also when the symbol is null or
        ' blank. This keeps symbol-less rows grouped by name and unit instead of by unit alone.
        If tipIdentificareResurse = frmTipUniformizarePreturi_2012.enum_TipIdentificareResurse.SimbolDenumireUM _
            OrElse linieTransport.IsSimbolNull _
            OrElse linieTransport.Simbol.Trim.Length = 0 Then
            If linieTransport.IsDenumireAlternativaNull Then
                filtruTransport &= " AND " & dtTransport.DenumireAlternativaColumn.ColumnName & " IS NULL"
            Else
                filtruTransport &= " AND " & dtTransport.DenumireAlternativaColumn.ColumnName & " = '" & utilDB.OptimizareStrForSql(linieTransport.DenumireAlternativa, True) & "'"
            End If
        End If
        If linieTransport.IsUMNull Then
            filtruTransport &= " AND " & dtTransport.UMColumn.ColumnName & " IS NULL"
        Else
            filtruTransport &= " AND " & dtTransport.UMColumn.ColumnName & " = '" & utilDB.OptimizareStrForSql(linieTransport.UM, True) & "'"
        End If
        ' A row flagged by an earlier call's loop ends the call here. A group with one row or none
        ' is also left unchanged by the next check.
        If Not linieTransport.IsDeStersNull AndAlso linieTransport.DeSters = True Then Exit Sub
        'End ResursaGeneral

        If dtTransport.Select(filtruTransport).Length <= 1 Then Exit Sub

        ' Weighted average is total ValoareIn divided by total CantitateCuSpor. For example,
        ' quantities 10 and 30 with values 100 and 360 give 460 / 40 = 11.5. A zero total quantity
        ' stops the call before the division.
        If tipPretDorit = frmTipUniformizarePreturi_2012.enum_TipPretDorit.PretMediuPonderat Then
            Dim totalCantittate As Decimal = Optim.getDecimalValue(dtTransport.Compute("SUM(" & dtTransport.CantitateCuSporColumn.ColumnName & ")", filtruTransport))
            Dim totalValoare As Decimal = Optim.getDecimalValue(dtTransport.Compute("SUM(" & dtTransport.ValoareInColumn.ColumnName & ")", filtruTransport))
            If totalCantittate = 0 Then Exit Sub

            ' In this mode every other value comes from linieTransport itself, and the currency is
            ' the calculation currency. The source is set to PretManual, so the update below takes
            ' DataPret only from the formatting settings.
            denumireAlternativa = linieTransport(dtTransport.DenumireAlternativaColumn.ColumnName).ToString
            pretUnitar = totalValoare / totalCantittate
            monedaUnitar = monedaCalcul
            dataPret = Optim.getDateValue(linieTransport(dtTransport.DataPretManualColumn.ColumnName))
            sursaPretUnitar = utilListePreturi_2012.SursaPret.PretManual.ToString

            CapacitateAuto = Optim.getDecimalValue(linieTransport("CapacitateAuto"))
            ConsumCarburant = Optim.getDecimalValue(linieTransport("ConsumCarburant"))
            PretManopera = Optim.getDecimalValue(linieTransport("PretManopera"))
            AlteCheltuieli = Optim.getDecimalValue(linieTransport("AlteCheltuieli"))
            PretAuto = Optim.getDecimalValue(linieTransport("PretAuto"))
            StringCalcul = Optim.getStringValue(linieTransport(dtTransport.StringCalculColumn.ColumnName))
        Else
            Dim linieTransportUniformizare As dsLista_2012.TransportRow
            Select Case tipPretDorit
                Case frmTipUniformizarePreturi_2012.enum_TipPretDorit.PretActual
                    ' PretActual takes the row with the latest DataPret, and PretMaxim or
                    ' PretMinim the highest or lowest PretUnitarIn. Any other choice takes the
                    ' first row in the filter's default order. The group has at least two rows
                    ' here, so index 0 exists.
                    linieTransportUniformizare = DirectCast(dtTransport.Select(filtruTransport, dtTransport.DataPretColumn.ColumnName & " DESC")(0), dsLista_2012.TransportRow)
                Case frmTipUniformizarePreturi_2012.enum_TipPretDorit.PretMaxim
                    linieTransportUniformizare = DirectCast(dtTransport.Select(filtruTransport, dtTransport.PretUnitarInColumn.ColumnName & " DESC")(0), dsLista_2012.TransportRow)
                Case frmTipUniformizarePreturi_2012.enum_TipPretDorit.PretMinim
                    linieTransportUniformizare = DirectCast(dtTransport.Select(filtruTransport, dtTransport.PretUnitarInColumn.ColumnName & " ASC")(0), dsLista_2012.TransportRow)
                Case Else
                    linieTransportUniformizare = DirectCast(dtTransport.Select(filtruTransport)(0), dsLista_2012.TransportRow)
            End Select
            denumireAlternativa = linieTransportUniformizare(dtTransport.DenumireAlternativaColumn.ColumnName).ToString
            ' The ordering above uses PretUnitarIn, but the value copied is PretCuSpor or Pret, as
            ' chosen by setarePretCuSpor.
            If setarePretCuSpor = True Then
                pretUnitar = Optim.getDecimalValue(linieTransportUniformizare(dtTransport.PretCuSporColumn.ColumnName))
            Else
                pretUnitar = Optim.getDecimalValue(linieTransportUniformizare(dtTransport.PretColumn.ColumnName))
            End If
            monedaUnitar = linieTransportUniformizare(dtTransport.MonedaColumn.ColumnName).ToString
            dataPret = Optim.getDateValue(linieTransportUniformizare(dtTransport.DataPretColumn.ColumnName))
            sursaPretUnitar = linieTransportUniformizare(dtTransport.SursaPretColumn.ColumnName).ToString

            CapacitateAuto = Optim.getDecimalValue(linieTransportUniformizare("CapacitateAuto"))
            ConsumCarburant = Optim.getDecimalValue(linieTransportUniformizare("ConsumCarburant"))
            PretManopera = Optim.getDecimalValue(linieTransportUniformizare("PretManopera"))
            AlteCheltuieli = Optim.getDecimalValue(linieTransportUniformizare("AlteCheltuieli"))
            PretAuto = Optim.getDecimalValue(linieTransportUniformizare("PretAuto"))
            StringCalcul = Optim.getStringValue(linieTransportUniformizare(dtTransport.StringCalculColumn.ColumnName))

        End If


        Dim denumireAlternativaPrecedent As String = ""
        ' Together with the previous name, this flag lets the database update run only when the
        ' name changes between sorted rows.
        Dim primaLinie As Boolean = True
        ' Sorting by name puts rows with the same DenumireAlternativa next to each other, so the
        ' price update below runs once per distinct name, while the markup rescaling runs for
        ' every row. Every row is still marked at the end of the loop.
        For Each drTransport As dsLista_2012.TransportRow In dtTransport.Select(filtruTransport, dtTransport.DenumireAlternativaColumn.ColumnName & " ASC")

            'daca am alte simboluri
            If primaLinie _
                OrElse tipUniformizare = frmTipUniformizarePreturi_2012.enum_TipUniformizare.PastrarePretSetareSporPret _
                OrElse drTransport(dtTransport.DenumireAlternativaColumn.ColumnName).ToString <> denumireAlternativaPrecedent Then

                ' The previous name is recorded before the update, so the next row with the same
                ' name skips the block unless PastrarePretSetareSporPret applies.
                primaLinie = False
                denumireAlternativaPrecedent = drTransport(dtTransport.DenumireAlternativaColumn.ColumnName).ToString
                Select Case tipUniformizare
                    Case frmTipUniformizarePreturi_2012.enum_TipUniformizare.ModificarePretResetareSporPret
                        ' This builds the SET part of an update on alias R. Decimals go through
                        ' VirgulaInPunctDec and dates through DataInString before being placed in
                        ' the text, and DataSetarePret always gets today's date.
                        Dim setarePret As String = "" & vbCrLf & _
                                                   "            R.Pret                = " & utilDB.VirgulaInPunctDec(pretUnitar) & vbCrLf & _
                                                   "       ,    R.Moneda              = '" & utilDB.OptimizareStrForSql(monedaUnitar, True) & "'" & vbCrLf & _
                                                   "       ,    R.DataSetarePret      = " & Optim.DataInString(Date.Today) & ""
                        ' For a manual price, DataPret and DenumirePartener are overwritten only
                        ' when the matching formatting setting is on. For any other source,
                        ' DataPret takes the reference row's date.
                        If sursaPretUnitar = utilListePreturi_2012.SursaPret.PretManual.ToString Then
                            If SetariFormatare.PretManual_ModificareDataPret Then
                                setarePret &= vbCrLf & _
                                              "       ,    R.DataPret            = " & Optim.DataInString(SetariFormatare.PretManual_DataPret)
                            End If
                            If SetariFormatare.PretManual_ModificareFurnizor Then
                                setarePret &= vbCrLf & _
                                              "       ,    R.DenumirePartener    = '" & utilDB.OptimizareStrForSql(SetariFormatare.PretManual_Furnizor, True) & "'"
                            End If
                        Else
                            setarePret &= vbCrLf & _
                                          "       ,    R.DataPret            = " & Optim.DataInString(dataPret)
                        End If
                        ' In SimbolUM mode the name is not part of the filter unless the symbol is
                        ' blank. Rows with different names are then renamed to the reference row's
                        ' name.
                        If tipIdentificareResurse = frmTipUniformizarePreturi_2012.enum_TipIdentificareResurse.SimbolUM Then
                            setarePret &= vbCrLf & _
                                          "       ,    R.DenumireAlternativa = '" & utilDB.OptimizareStrForSql(denumireAlternativa, True) & "'"
                        End If
                        setarePret &= vbCrLf & _
                                      "       ,    R.SursaPret           = '" & utilDB.OptimizareStrForSql(sursaPretUnitar, True) & "'" & vbCrLf & _
                                      "       ,    R.CapacitateAuto      = " & utilDB.VirgulaInPunctDec(CapacitateAuto) & vbCrLf & _
                                      "       ,    R.ConsumCarburant     = " & utilDB.VirgulaInPunctDec(ConsumCarburant) & vbCrLf & _
                                      "       ,    R.PretManopera        = " & utilDB.VirgulaInPunctDec(PretManopera) & vbCrLf & _
                                      "       ,    R.AlteCheltuieli      = " & utilDB.VirgulaInPunctDec(AlteCheltuieli) & vbCrLf & _
                                      "       ,    R.PretAuto            = " & utilDB.VirgulaInPunctDec(PretAuto) & vbCrLf & _
                                      "       ,    R.StringCalcul        = '" & utilDB.OptimizareStrForSql(StringCalcul, True) & "'"

                        Dim whereIdentificareLinie As String = ""
                        Dim whereSelect As String = ""
                        ' This fills whereIdentificareLinie by reference with the condition
                        ' locating drTransport's lines for the given estimate and settlement
                        ' codes. Both updates below use it.
                        utilListePreturi_2012.get_Where_Transport_Identificare_In_Deviz(coduriDeviz, coduriDecont, drTransport _
                                                                                    , whereIdentificareLinie, whereSelect _
                                                                                    , tipLista, tipActualizare, utilListePreturi_2012.tipIdentificareSalvare.Implicit)
                        ' This writes the SET text to table alias R for the lines identified by
                        ' drTransport.
                        Call utilListePreturi_2012.SalvareValoareEditataInBazaDate(coduriDeviz, coduriDecont, "R", setarePret, whereIdentificareLinie)
                        ' When requested, the transport index on alias LGRR is set to 0 for the
                        ' same lines, in a separate update.
                        If resetareSporPret = True Then
                            Dim setareSporPret As String = "" & vbCrLf & _
                                                           "         LGRR.IndexTransport       = " & utilDB.VirgulaInPunctDec(0)
                            Call utilListePreturi_2012.SalvareValoareEditataInBazaDate(coduriDeviz, coduriDecont, "LGRR", setareSporPret, whereIdentificareLinie)
                        End If
                    ' This mode changes only the in-memory DataRow and sends nothing to the
                    ' database here.
                    Case frmTipUniformizarePreturi_2012.enum_TipUniformizare.PastrarePretSetareSporPret
                        If tipIdentificareResurse = frmTipUniformizarePreturi_2012.enum_TipIdentificareResurse.SimbolUM Then
                            drTransport.DenumireAlternativa = denumireAlternativa
                        End If
                        If drTransport.PretUnitarIn <> 0 Then
                            ' The new markup makes the row's own price times (1 + markup/100)
                            ' equal to the reference price times the old factor. For example, a
                            ' markup of 10, a reference of 120 and PretUnitarIn of 100 give (1.1 ×
                            ' 120 / 100 − 1) × 100 = 32, so 100 × 1.32 = 132 = 1.1 × 120. Rows
                            ' with PretUnitarIn of 0 keep their markup.
                            drTransport.SporPret = ((((1 + drTransport.SporPret / 100) * pretUnitar) / drTransport.PretUnitarIn) - 1) * 100
                        End If
                End Select
            End If


            ' Each filtered row is flagged whether or not it was updated. This includes
            ' linieTransport, so calls for the same group end at the DeSters check.
            drTransport.DeSters = True
        Next
    End Sub
#End Region
End Class
