' Shows a dialog that synchronizes an investment's resources with those in the sources, for the
' structure codes passed to the constructor. The user picks a matching mode with radio buttons. OK
' maps that choice to a tipuriIdentificare value and runs the synchronization on one connection
' and transaction, then reports success and closes with DialogResult.OK.
Imports GarneTo.Utilitare

Public Class frmSincronizareResurseBP
    ''' <summary>
    ''' Set in the constructor before setup and passed unchanged to the synchronization.
    ''' </summary>
    Private _coduriStructuri As String = ""

    Public Sub New(ByVal coduriStructuri As String)
        _coduriStructuri = coduriStructuri
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        MySetup()

    End Sub

    Private Sub MySetup()
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        Me.lblTitlu.Text = "Sicronizarea resurselor aferente unei investitii (articole, norme compuse, materiale, manopera, utilaje si transport) cu cele din surse are ca scop identificarea si relationarea acestora pentru investitiile care au fost importate din Windoc 4.0 "
    End Sub


    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim cn As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        cn.Open()
        Dim ts As SqlClient.SqlTransaction = cn.BeginTransaction

        Try
            UtilInv_2011.sincronizare_Articole_Resurse_Cu_Sursele_coduriStructuri(Me.getTipIdentificare, _coduriStructuri, cn, ts)
            ts.Commit()
        Finally
            ' Rollback runs whether or not Commit ran, and any exception it raises is swallowed,
            ' so the connection is always closed.
            Try
                ts.Rollback()
            Catch ex As Exception

            End Try
            cn.Close()
        End Try

        ' Reached only when the synchronization returns without throwing, because an exception
        ' propagates after the Finally block and skips this message.
        MessageBox.Show("Sincronizare terminata cu succes !", "Operatie incheiata", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()


    End Sub
    Private _tipIdentificare As UtilInv_2011.tipuriIdentificare
    Private ReadOnly Property getTipIdentificare() As UtilInv_2011.tipuriIdentificare
        Get


            ' When none of the three buttons is checked, the field keeps its previous value, or
            ' the enum's default on first use.
            If Me.rbtSimbolDenumireUM.Checked Then
                _tipIdentificare = UtilInv_2011.tipuriIdentificare.SimbolDenumire
            ElseIf Me.rbtSimbolUM.Checked Then
                _tipIdentificare = UtilInv_2011.tipuriIdentificare.Simbol_UM
            ElseIf Me.rbtSimbol.Checked Then
                _tipIdentificare = UtilInv_2011.tipuriIdentificare.Simbol
            End If

            Return _tipIdentificare
        End Get
    End Property
End Class
