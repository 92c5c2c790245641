' Shows a modal dialog that reports how much removable data a database holds and lets the user
' tick which kinds to delete permanently. The caller passes in two counts and the database size.
' The constructor stores them, then MySetup turns them into label text with rough time estimates.
' After the dialog closes with OK, the caller reads the two checkbox properties to decide what to
' remove.
Option Compare Text
Imports GarneTo.Utilitare.SetariFormatare
Public Class frmOptiuniCompactare
    ''' <summary>
    ''' Set once in the constructor and read only by MySetup to build the label texts.
    ''' </summary>
    Private _nrStructuriMinus666 As Integer
    Private _nrDevizeIstoricEditari As Integer
    Private _dimensiuneDB As Decimal

    ''' <summary>
    ''' Only meaningful after the dialog has been closed with OK.
    ''' </summary>
    Public ReadOnly Property getCuratenieStructuriMinus666() As Boolean
        Get
            Return ckbStergereMinus666.Checked
        End Get
    End Property
    Public ReadOnly Property getCuratenieIstoricEditariDevize() As Boolean
        Get
            Return ckbStergereIstoricEdDev.Checked
        End Get
    End Property

    Public Sub New(ByVal nrStructuriMinus666 As Integer, ByVal nrDevizeIstoricEditari As Integer, _
                                                  ByVal dimensiuneDB As Decimal)
        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _nrStructuriMinus666 = nrStructuriMinus666
        _nrDevizeIstoricEditari = nrDevizeIstoricEditari
        _dimensiuneDB = dimensiuneDB

        Me.BackColor = CuloareFundalFereastraAplicatie
        lblTitlu.BackColor = CuloareFundalTabeleReadOnly

        ' Must run after the fields are assigned and the controls are created, because it reads
        ' both.
        MySetup()

    End Sub

    Private Sub MySetup()
        Dim sir As String = ""
        ' A count of zero, or a negative one, gets the generic wording without a number.
        If _nrStructuriMinus666 <> 0 Then

            sir = "   - In baza de date exista un nr de " & _nrStructuriMinus666 & " structuri sterse. " & _
                  "Eliminarea definitiva a acestor structuri va dura cateva minute. "
        Else
            sir = "   - In baza de date exista un nr mic de structuri sterse. " & _
                  "Eliminarea definitiva a acestor structuri va dura cateva secunde. "
        End If

        lblDetaliiStructuri666.Text = sir

        sir = "   - In baza de date exista un nr de " & _nrDevizeIstoricEditari & " salvari de devize de tip istoric editari."
        ' Each band picks one time estimate. For example, 300 falls in the 100 to 499 band and
        ' gets "8-10 minutes". A count of zero or below adds no estimate at all.
        If _nrDevizeIstoricEditari > 0 And _nrDevizeIstoricEditari < 100 Then
            sir = sir & " Eliminarea definitiva a acestor salvari va dura cateva minute. "
        ElseIf _nrDevizeIstoricEditari >= 100 And _nrDevizeIstoricEditari < 500 Then
            sir = sir & " Eliminarea definitiva a acestor salvari va dura pana la 8-10 minute. "
        ElseIf _nrDevizeIstoricEditari >= 500 And _nrDevizeIstoricEditari < 1000 Then
            sir = sir & " Eliminarea definitiva a acestor salvari va dura pana la 18-20 minute. "
        ElseIf _nrDevizeIstoricEditari >= 1000 And _nrDevizeIstoricEditari < 2500 Then
            sir = sir & " Eliminarea definitiva a acestor salvari va dura pana la 60 minute. "
        ElseIf _nrDevizeIstoricEditari >= 2500 And _nrDevizeIstoricEditari < 5000 Then
            sir = sir & " Eliminarea definitiva a acestor salvari va dura pana la 120 minute. "
        ElseIf _nrDevizeIstoricEditari >= 5000 Then
            sir = sir & " Eliminarea definitiva a acestor salvari va dura peste 120 minute. "
        End If
        lblDetaliiIstoricEdDev.Text = sir

        ' The size is shown as given, with no unit conversion, so the caller must pass it in GB.
        ' For example, 1.5 is formatted as "1.50".
        lblTitlu.Text = "               Alegeti tipurile de informatii la care vreti sa renuntati definitiv. " & _
                        "Se recomanda eliminarea acestor informatii redundante atunci cand baza de date are" & _
                        " o dimensiune mai mare de 1 GB" & vbNewLine & "Dimeniunea bazei curente este de " & _
                        Format(_dimensiuneDB, "#,##0.00") & " GB"
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' The caller should check for OK before acting on the checkbox properties.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
