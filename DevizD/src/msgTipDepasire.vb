' Asks the user where a surplus should go when the desired realized quantity exceeds the remaining
' plus already realized quantity, and returns the chosen option. The shared Show function first
' decides whether the question is needed at all, then reuses one modal form per caller kind. The
' radio button and checkbox handlers write the answer into shared lists indexed by caller kind,
' and Show reads it back after the dialog closes. ReactivareMesaj empties those lists, so the next
' Show rebuilds the defaults and asks again.
Option Compare Text
Public Class msgTipDepasire
    Public Enum RezultatDepasire
        Adaugare
        Complet
        Depasire
        Ingor
        Cancel

    End Enum
    ''' <summary>
    ''' Enumerare care identifica originea apelului (apeluri concurente se executa uneori)
    ''' </summary>
    Public Enum enum_tipApelant
        EditorDecontDeviz = 0
        EditorSituatiePlata = 1
        EditorDecontEchipamente = 2
    End Enum
    ''' <summary>
    ''' Shared lists indexed by the integer value of enum_tipApelant (0 to 2); Show fills three
    ''' entries when the lists are empty, so every caller kind has a slot.
    ''' </summary>
    Private Shared _optiuneSelectata As New List(Of RezultatDepasire)
    Private Shared _tineMinteOptiunea As New List(Of Boolean)
    ''' <summary>
    ''' Holds one cached form per caller kind; forms are never removed, so radio button and checkbox
    ''' states persist between calls.
    ''' </summary>
    Private Shared _mInstances As New List(Of msgTipDepasire)
    Private _tipApelant As enum_tipApelant
    Private Sub New(ByVal tipApelant As enum_tipApelant)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        rbtAdaugare.Tag = RezultatDepasire.Adaugare
        rbtComplet.Tag = RezultatDepasire.Complet
        rbtDepasire.Tag = RezultatDepasire.Depasire
        rbtIgnor.Tag = RezultatDepasire.Ingor

        Me.BackColor = GarneTo.Utilitare.SetariFormatare.CuloareFundalFereastraAplicatie
        _tipApelant = tipApelant
    End Sub
    Public Shared Sub ReactivareMesaj()
        _optiuneSelectata.Clear()
        _tineMinteOptiunea.Clear()
    End Sub
    Public Shared Function Show(ByVal tipApelant As enum_tipApelant, ByVal Simbol As String, ByVal Denumire As String, ByVal CantitateOfertata As Decimal, ByVal Rest As Decimal, ByVal RealizatActual As Decimal, ByVal CantitateRealizataDorita As Decimal, ByVal VerificareRestFormatatSaFieZero As Boolean) As RezultatDepasire
        ' An empty list means first use or a call after ReactivareMesaj; the defaults are Complet
        ' and not remembered.
        If _optiuneSelectata.Count = 0 Then
            _optiuneSelectata.Clear()
            _optiuneSelectata.Add(RezultatDepasire.Complet)
            _optiuneSelectata.Add(RezultatDepasire.Complet)
            _optiuneSelectata.Add(RezultatDepasire.Complet)
            _tineMinteOptiunea.Clear()
            _tineMinteOptiunea.Add(False)
            _tineMinteOptiunea.Add(False)
            _tineMinteOptiunea.Add(False)
        End If
        ' Comparing formatted strings treats differences below the quantity precision as complete,
        ' e.g. with two decimals a difference of 0.004 formats like zero and returns Complet.
        If VerificareRestFormatatSaFieZero AndAlso _
            Format(CantitateRealizataDorita - Rest - RealizatActual, GarneTo.Utilitare.SetariFormatare.getFormatNumere(GarneTo.Utilitare.SetariFormatare.NumarZecimaleCantitate)) = Format(0, GarneTo.Utilitare.SetariFormatare.getFormatNumere(GarneTo.Utilitare.SetariFormatare.NumarZecimaleCantitate)) Then
            Return RezultatDepasire.Complet
        End If
        ' Only a desired quantity above Rest + RealizatActual reaches the remembered choice or the
        ' dialog.
        If CantitateRealizataDorita = Rest + RealizatActual Then
            Return RezultatDepasire.Complet
        ElseIf CantitateRealizataDorita < Rest + RealizatActual Then
            Return RezultatDepasire.Depasire
        ElseIf _tineMinteOptiunea(tipApelant) Then
            Return _optiuneSelectata(tipApelant)
        End If
        ' Finds the cached form for this caller kind, creating and caching it on first need.
        Dim frmVechi As msgTipDepasire = Nothing
        For Each frm As msgTipDepasire In _mInstances
            If frm._tipApelant = tipApelant Then
                frmVechi = frm
            End If
        Next
        If frmVechi Is Nothing Then
            frmVechi = New msgTipDepasire(tipApelant)
            _mInstances.Add(frmVechi)
        End If
        ' The text is rebuilt on every call; Surplus is positive here because smaller or equal
        ' quantities returned earlier.
        frmVechi.lblMesaj.Text = "pentru resursa"
        If Simbol.Trim.Length > 0 Then frmVechi.lblMesaj.Text += " '" & Simbol & "'      "
        frmVechi.lblMesaj.Text += " '" & Denumire & "'"
        frmVechi.lblMesaj.Text += vbNewLine & "Cantitate ofertata: " & Format(CantitateOfertata, GarneTo.Utilitare.SetariFormatare.getFormatNumere(GarneTo.Utilitare.SetariFormatare.NumarZecimaleCantitate))
        frmVechi.lblMesaj.Text += vbNewLine & "Rest: " & Format(Rest, GarneTo.Utilitare.SetariFormatare.getFormatNumere(GarneTo.Utilitare.SetariFormatare.NumarZecimaleCantitate))
        frmVechi.lblMesaj.Text += vbNewLine & "Cantitate dorita a se realiza: " & Format(CantitateRealizataDorita, GarneTo.Utilitare.SetariFormatare.getFormatNumere(GarneTo.Utilitare.SetariFormatare.NumarZecimaleCantitate))
        frmVechi.lblMesaj.Text += vbNewLine & "Surplus: " & Format(CantitateRealizataDorita - Rest - RealizatActual, GarneTo.Utilitare.SetariFormatare.getFormatNumere(GarneTo.Utilitare.SetariFormatare.NumarZecimaleCantitate))
        frmVechi.lblMesaj.Text += vbNewLine & "Alegeti destinatia acestui surplus:"
        ' The answer is whatever the handler last stored; if the user changed nothing, the
        ' previous value (initially Complet) is returned. Any other close gives Cancel.
        If frmVechi.ShowDialog() = DialogResult.OK Then
            Return _optiuneSelectata(tipApelant)
        End If
        Return RezultatDepasire.Cancel

    End Function
    Private Sub rbt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtComplet.CheckedChanged, rbtAdaugare.CheckedChanged, rbtDepasire.CheckedChanged, rbtIgnor.CheckedChanged
        ' Only the newly checked button writes, so the uncheck event of the previous button
        ' changes nothing.
        If CType(sender, RadioButton).Checked Then _optiuneSelectata(_tipApelant) = CType(CType(sender, RadioButton).Tag, RezultatDepasire)
    End Sub

    Private Sub ckbDefault_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbDefault.CheckedChanged
        ' While ticked, later Show calls from this caller kind return the stored option without
        ' the dialog, until ReactivareMesaj.
        _tineMinteOptiunea(_tipApelant) = ckbDefault.Checked
    End Sub
End Class
