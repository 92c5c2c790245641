' Shows and checks one price in a dialog, in one of two modes chosen by the constructor: an offer
' price found by its own key, or a reference price found by material and index. Each constructor
' stores its keys, sets the mode and then calls MySetup, which reads one row and fills the
' supplier label, material label, price box, currency combo and date picker. Clicking OK runs the
' price, currency and date checks in that order. The form closes with OK only if all of them pass.
' It writes nothing to the database itself.
Option Compare Text
Imports GarneTo.Utilitare

Public Class frmPret
    Public Enum enum_TipPret
        Oferta
        Referinta
    End Enum
    ''' <summary>
    ''' Key of the offer price being shown, and the offer material it belongs to; the second is only
    ''' filled by MySetup in Oferta mode and is used by the duplicate-date check.
    ''' </summary>
    Private _codPretMaterialOferta As Long
    Private _codMaterialOferta As Long
    ''' <summary>
    ''' Keys used only in Referinta mode to find the reference price row.
    ''' </summary>
    Private _codMaterial As Long
    Private _indexPretReferinta As Long

    ''' <summary>
    ''' Mode fixed by whichever constructor ran; MySetup and verificaData both branch on it.
    ''' </summary>
    Private _tipPret As enum_TipPret
    Public Sub New(ByVal codPretMaterialOferta As Long)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _codPretMaterialOferta = codPretMaterialOferta
        _tipPret = enum_TipPret.Oferta
        ' Keys and mode must be set before MySetup, because its query is built from them.
        MySetup()
    End Sub
    Public Sub New(ByVal codMaterial As Long, ByVal indexPretReferinta As Long)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        _codMaterial = codMaterial
        _indexPretReferinta = indexPretReferinta

        _tipPret = enum_TipPret.Referinta
        MySetup()
    End Sub

    Private Sub MySetup()
        BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        txtPret.BackColor = SetariFormatare.CuloareFundalTabeleEditabil

        Select Case _tipPret
            Case enum_TipPret.Oferta
                Dim comanda As String = "SELECT PMO.codMaterialOferta, MO.Denumire,  " & vbCrLf & _
                 vbTab & vbTab & "P.Denumire AS Partener, PMO.Data, PMO.Pret,  " & vbCrLf & _
                 vbTab & vbTab & "PMO.Moneda  " & vbCrLf & _
                 vbTab & "FROM PretMaterialOferta PMO INNER JOIN MaterialOferta MO ON  " & _
                 " " & vbCrLf & vbTab & vbTab & "PMO.codMaterialOferta = MO.codMaterialOferta INNER JOIN Parteneri P ON  " & _
                 " " & vbCrLf & vbTab & vbTab & "MO.codPartener = P.codPartener  " & vbCrLf & vbTab & _
                "WHERE PMO.codPretMaterialOferta =" & _codPretMaterialOferta
                ' Each branch opens its own connection and closes it in Finally.
                Dim sqlComm As New SqlClient.SqlCommand(comanda, New SqlClient.SqlConnection(GarneTo.Utilitare.utilDB.dataBaseConnectionString))
                Try
                    sqlComm.Connection.Open()
                    Dim dataRead As SqlClient.SqlDataReader = sqlComm.ExecuteReader()
                    Try
                        ' If no row matches, the controls stay empty and no error is raised.
                        If dataRead.Read Then
                            ' Kept so verificaData can look for other prices of the same offer
                            ' material.
                            _codMaterialOferta = dataRead("codMaterialOferta")
                            lblFurnizor.Text = dataRead("Partener").ToString
                            lblMaterial.Text = dataRead("Denumire").ToString
                            txtPret.Text = dataRead("Pret").ToString
                            cmbMoneda.Text = dataRead("Moneda").ToString
                            dtpDataPret.Text = dataRead("Data").ToString
                        End If
                    Catch ex As Exception
                        Throw ex
                    Finally
                        dataRead.Close()
                    End Try

                Catch er As Exception
                    ' Any error while loading an offer price is only shown in a message box, so
                    ' the form still opens.
                    MsgBox(er.Message)
                Finally
                    sqlComm.Connection.Close()
                End Try
            Case enum_TipPret.Referinta

                Dim querry As String = "SELECT Denumire, Pret, Moneda, DataPretReferinta " & vbCrLf & _
                "FROM MaterialTehnologic MT INNER JOIN PretMaterialTehnologic PMT ON MT.codMaterial = PMT.codMaterial " & vbCrLf & _
                "   INNER JOIN IndexReferinta IR ON PMT.IndexPretReferinta = IR.IndexPretReferinta " & vbCrLf & _
                "WHERE IR.IndexPretReferinta=" & _indexPretReferinta & " AND MT.codMaterial =" & _codMaterial


                Dim sqlComm As New SqlClient.SqlCommand(querry, New SqlClient.SqlConnection(GarneTo.Utilitare.utilDB.dataBaseConnectionString))
                ' In this branch the connection is opened outside any Try, so an open or query
                ' failure reaches the caller of the constructor.
                sqlComm.Connection.Open()
                Dim dataRead As SqlClient.SqlDataReader = Nothing
                Try
                    dataRead = sqlComm.ExecuteReader()
                    If dataRead.Read Then
                        lblFurnizor.Text = "Pret de referinta"
                        lblMaterial.Text = dataRead("Denumire").ToString
                        txtPret.Text = dataRead("Pret").ToString
                        cmbMoneda.Text = dataRead("Moneda").ToString
                        dtpDataPret.Value = CDate(dataRead("DataPretReferinta").ToString)
                        ' The reference date is fixed, and verificaData does no date checks in
                        ' this mode.
                        dtpDataPret.Enabled = False
                    End If
                Finally
                    If dataRead IsNot Nothing Then dataRead.Close()
                    sqlComm.Connection.Close()
                End Try
        End Select
    End Sub

    Private Function verificaPret() As Boolean
        If txtPret.Text = "" Then
            ErrorProvider1.SetError(txtPret, "Trebuie sa introduceti un pret!")
            Return False
        End If

        ' The number test and the sign test both run on the text after FormatareNumar, not on the
        ' raw text.
        If Not IsNumeric(FormatareNumar(txtPret.Text)) Then
            ErrorProvider1.SetError(txtPret, "Trebuie sa introduceti un numar!")
            Return False
        End If

        ' Zero passes and only negative values are rejected; for example "0" is accepted and "-5"
        ' is not.
        If CDec(FormatareNumar(txtPret.Text)) < 0 Then
            ErrorProvider1.SetError(txtPret, "Trebuie sa introduceti o valorea pozitiva!")
            Return False
        End If
        ' Clear removes every error on the provider, including marks left on other controls.
        ErrorProvider1.Clear()
        Return True
    End Function
    Private Function verificaMoneda() As Boolean
        If cmbMoneda.SelectedIndex = -1 Then
            ErrorProvider1.SetError(cmbMoneda, "Trebuie sa alegeti o moneda!")
            Return False
        End If
        ErrorProvider1.Clear()
        Return True
    End Function

    Private Function verificaData() As Boolean
        If _tipPret = enum_TipPret.Oferta Then
            If dtpDataPret.Text = "" Then
                ErrorProvider1.SetError(dtpDataPret, "Trebuie sa alegeti o valoare!")
                Return False
            End If

            ' Counts other prices of the same offer material on the same calendar day, leaving out
            ' the record being edited; DATEDIFF by day equal to 0 ignores the time of day.
            Dim comanda As String = "SELECT COUNT(*) FROM PretMaterialOferta WHERE codMaterialOferta=" & _codMaterialOferta & " AND codPretMaterialOferta<>" & _
            _codPretMaterialOferta & " AND DATEDIFF(day,Data," & DataInString(dtpDataPret.Value) & ")=0"

            If CInt(utilDB.executeScalar(comanda)) > 0 Then
                ErrorProvider1.SetError(dtpDataPret, "Exista deja un pret la aceasta data!")
                Return False
            End If
        End If
        ErrorProvider1.Clear()
        Return True
    End Function

    Private Sub salveaza()
        ' The checks stop at the first failure, so only one error is marked at a time. Each check
        ' that passes clears the marks left by earlier failed attempts.
        If Not verificaPret() Then Exit Sub
        If Not verificaMoneda() Then Exit Sub
        If Not verificaData() Then Exit Sub

        ' Setting DialogResult closes a modal dialog and returns OK to its caller.
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub


    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        salveaza()
    End Sub
End Class
