' A dialog for choosing a date interval, either as the price-calculation limit stored on a
' structure row or as the span for the BCP and DPRTP kinds. The constructor picks a loader by
' interval kind. getIntervalStructura finds the StructuraNivel.Obiect row among the structure and
' its parents and reads its stored flag and dates. getIntervalBCP takes the earliest and latest
' Data among the structure and its substructures. On OK, only the Structura kind writes the chosen
' values back, to the row found at load time, and callers then read DataInceput and DataSfarsit.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Microsoft.Office.Interop
Imports System.Data.OleDb
Imports CrystalDecisions.ReportSource
Imports GarneTo.FormatareControale

Public Class frmInterval
    ''' <summary>
    ''' Stays -1 unless getIntervalStructura finds an Obiect-level row and fills it through its
    ''' ByRef argument; btnOk_Click skips the update while it is -1.
    ''' </summary>
    Private _codInvestitie As Long = -1
    Private _tipInterval As TipInterval
    Private propr As ProprietatiInterval

    Public Sub New(ByVal codStructura As Long, ByVal tipInterval As TipInterval)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        _tipInterval = tipInterval
        ' Add any initialization after the InitializeComponent() call.
        propr = New ProprietatiInterval
        Select Case tipInterval
            Case TipInterval.Structura
                propr = getIntervalStructura(codStructura, _codInvestitie)

            Case TipInterval.BCP, TipInterval.DPRTP
                propr = getIntervalBCP(codStructura)
                Me.GroupBox2.Text = "Selectati intervalul in care se afla deconturile pe care toriti sa le tipariti"
                Me.Height += 20
                Me.TopMost = True
        End Select
        ' Both radios are set so the saved flag picks exactly one; when the value changes,
        ' rbtnInterval_CheckedChanged toggles the date pickers.
        Me.rbtnInterval.Checked = propr.InInterval
        Me.rbtnToate.Checked = Not (propr.InInterval)
        Me.dtpInceput.Value = propr.DataInceput
        Me.dtpSfarsit.Value = propr.DataSfarsit
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
    End Sub

    Public Shared Function getIntervalStructura(ByVal codStructura As Long, Optional ByRef codInvestitie As Long = -1) As ProprietatiInterval
        Dim cms As SqlCommand
        Dim cnn As SqlConnection

        ' The structure's own code is put first so a structure already at Obiect level matches
        ' itself; for example 15 with parents "7, 3" gives "15, 7, 3".
        Dim coduriStructuri As String = UtilInv.getCoduriStructuriParinte(codStructura.ToString, Nothing)
        Dim codStructuri As String = codStructura & IIf(coduriStructuri <> "", ", " & coduriStructuri, "").ToString
        Dim q As String = "SELECT codStructura" & _
                " FROM Structura " & vbCrLf & _
                "WHERE codStructura IN (" & codStructuri & ") AND Nivel = " & StructuraNivel.Obiect
        cnn = New SqlConnection(utilDB.dataBaseConnectionString)
        cms = New SqlCommand(q, cnn)
        ' Only the first matching codStructura is used; a DBNull result skips the second query,
        ' leaving propr at its defaults and codInvestitie unchanged.
        Dim codObiectGasit = utilDB.executeScalar(q, cnn)
        Dim propr As New ProprietatiInterval
        If Not IsDBNull(codObiectGasit) Then
            codInvestitie = codObiectGasit
            ' ISNULL makes a missing flag read as False and missing dates read as the server's
            ' current date and time.
            q = "   SELECT ISNULL(CuLimitareDataCalculPret, CAST(0 AS Bit)) AS CuLimitareDataCalculPret, " & vbCrLf & _
                "          ISNULL(DataInceputCalculPret   , GETDATE()     ) AS DataInceput, " & vbCrLf & _
                "          ISNULL(DataSfarsitCalculPret   , GETDATE()     ) AS DataSfarsit " & vbCrLf & _
                "   FROM Structura " & vbCrLf & _
                "   WHERE codStructura = " & codInvestitie
            ' The command built earlier is reused with new text; the connection is opened only for
            ' this reader and closed in the outer Finally.
            cms.CommandText = q
            cnn.Open()
            Try
                Dim drd As SqlDataReader = cms.ExecuteReader
                Try
                    If drd.Read Then
                        propr.InInterval = drd("CuLimitareDataCalculPret")
                        propr.DataInceput = drd("DataInceput")
                        propr.DataSfarsit = drd("DataSfarsit")
                    End If
                Finally
                    drd.Close()
                End Try
            Finally
                cnn.Close()
            End Try
        End If
        Return propr
    End Function

    Public Shared Function getIntervalBCP(ByVal codStructura As Long) As ProprietatiInterval
        Dim sda As SqlDataAdapter
        Dim dt As DataTable
        Dim q As String
        Dim coduriStr As String
        Dim propr As New ProprietatiInterval

        ' Same pattern as getIntervalStructura, but with substructures: the structure itself is
        ' prepended to the comma-separated list.
        coduriStr = UtilInv.getCoduriSubStructuri(codStructura.ToString, False, False, "")
        If coduriStr.Length > 0 Then coduriStr = ", " & coduriStr
        coduriStr = codStructura.ToString & coduriStr
        ' Only rows at the two report levels count, so Data values of other levels never widen the
        ' span.
        q = "   SELECT MIN(Data) AS DataInceput, MAX(Data) AS DataSfarsit  " & vbCrLf & _
            "   FROM Structura " & vbCrLf & _
            "   WHERE codStructura IN(" & coduriStr & ")" & vbCrLf & _
            "       AND Nivel IN (" & StructuraNivel.DeconturiBCP & "," & StructuraNivel.DeconturiDPRTP & ")"
        sda = New SqlDataAdapter(q, utilDB.dataBaseConnectionString)
        dt = New DataTable
        sda.Fill(dt)
        If dt.Select().Length > 0 Then
            ' InInterval is False in both branches, so these kinds always open with rbtnToate
            ' checked.
            propr.InInterval = False
            propr.DataInceput = Optim.getDateValue(dt.Rows(0)("DataInceput"))
            propr.DataSfarsit = Optim.getDateValue(dt.Rows(0)("DataSfarsit"))
        Else
            propr.InInterval = False
            propr.DataInceput = Today
            propr.DataSfarsit = Today
        End If
        Return propr
    End Function

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' The error stays on the provider and the dialog stays open until the start date is no
        ' later than the end date.
        If dtpInceput.Value > dtpSfarsit.Value Then
            err.SetError(dtpInceput, "Trebuie sa introduceti un interval valid!Data de inceput mai mica sau egala cu data de sfarsit.")
            Exit Sub
        End If
        Select Case Me._tipInterval
            Case TipInterval.Structura
                If _codInvestitie <> -1 Then
                    Dim q As String = "   UPDATE Structura " & vbCrLf & _
                        "   SET   CuLimitareDataCalculPret = " & CInt(rbtnInterval.Checked).ToString & vbCrLf & _
                        "       , DataInceputCalculPret = " & Optim.DataInString(dtpInceput.Value) & vbCrLf & _
                        "       , DataSfarsitCalculPret = " & Optim.DataInString(dtpSfarsit.Value) & vbCrLf & _
                        "   FROM Structura " & vbCrLf & _
                        "   WHERE codStructura = " & _codInvestitie
                    Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)
                    utilDB.executeNonQuery(q, cnn)
                    propr.InInterval = True
                End If

            ' Nothing is saved for these kinds; callers only read the picker dates.
            Case TipInterval.BCP

            Case TipInterval.DPRTP
        End Select

        ' Setting DialogResult closes the dialog when it is shown modally, returning OK to the
        ' caller.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' Returns the picker value whichever radio is checked.
    ''' </summary>
    Public ReadOnly Property DataInceput() As Date
        Get
            Return dtpInceput.Value
        End Get
    End Property

    Public ReadOnly Property DataSfarsit() As Date
        Get
            Return dtpSfarsit.Value
        End Get
    End Property

    ''' <summary>
    ''' The pickers can be edited only while the interval option is selected.
    ''' </summary>
    Private Sub rbtnInterval_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnInterval.CheckedChanged
        dtpInceput.Enabled = rbtnInterval.Checked
        dtpSfarsit.Enabled = rbtnInterval.Checked
    End Sub

    Enum TipInterval
        Structura = 1
        BCP = 2
        DPRTP = 3
    End Enum

    ''' <summary>
    ''' Holds the loaded flag and dates; each constructor overrides only the values it receives, so
    ''' the rest keep False and Today.
    ''' </summary>
    Public Class ProprietatiInterval
        Public Property InInterval() As Boolean = False
        Public Property DataInceput() As Date = Today
        Public Property DataSfarsit() As Date = Today

        Public Sub New()

        End Sub
        Public Sub New(ByVal inInterval As Boolean)
            Me.InInterval = inInterval
        End Sub
        Public Sub New(ByVal dataInceput As Date, ByVal dataSfarsit As Date)
            Me.DataInceput = dataInceput
            Me.DataSfarsit = dataSfarsit
        End Sub
        Public Sub New(ByVal inInterval As Boolean, ByVal dataInceput As Date, ByVal dataSfarsit As Date)
            Me.InInterval = inInterval
            Me.DataInceput = dataInceput
            Me.DataSfarsit = dataSfarsit
        End Sub

    End Class
End Class
