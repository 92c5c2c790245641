' Modal dialog for entering or editing one name. The caller passes a title and starting text, and
' can optionally hand over rows to check for duplicates through the write-only property. The
' result is read back from Denumire after OK. Pressing OK first applies the non-empty rule, then
' compares the trimmed text with each row's named column, and sets DialogResult to OK only when
' both checks pass.
Imports GarneTo.Utilitare.utilDB
Public Class frmEditNod
    Private _SursaDateVerificareDuplicat As DataRow()
    Private _denumireCamp As String

    ''' <summary>
    ''' The rows to check a new name against and the column holding each row's name.
    ''' </summary>
    Public Class SurseDateVerificareDuplicat
        Public ReadOnly DenumireCamp As String
        Public ReadOnly Surse As DataRow()

        Public Sub New(ByVal denumireCamp As String, ByVal surse As DataRow())
            Me.DenumireCamp = denumireCamp
            Me.Surse = surse
        End Sub
    End Class

    ''' <summary>
    ''' Must be assigned before OK is pressed for the duplicate check to run; until then the check
    ''' finds nothing.
    ''' </summary>
    WriteOnly Property SursaDateVerificareDuplicat() As SurseDateVerificareDuplicat
        Set(value As SurseDateVerificareDuplicat)
            _SursaDateVerificareDuplicat = value.Surse
            _denumireCamp = value.DenumireCamp
        End Set
    End Property
    ''' <summary>
    ''' Returns True at the first row whose column value, trimmed, equals the trimmed text; for
    ''' example, a row holding "Sala 1 " matches the input " Sala 1". With no rows, or none
    ''' matching, the result stays at its default of False.
    ''' </summary>
    Private Function VerificareExistentaDenumire() As Boolean
        If IsNothing(_SursaDateVerificareDuplicat) Then
            VerificareExistentaDenumire = False
            Exit Function
        End If
        For Each dr As DataRow In _SursaDateVerificareDuplicat
            If dr(_denumireCamp).ToString.Trim = txtEdit.Text.Trim Then
                VerificareExistentaDenumire = True
                Exit Function
            End If
        Next

    End Function
    Private _interzisGol As Boolean
    Public Property Denumire() As String
        Get
            ' The caller gets the text as passed through OptimizareStrForSql, not the raw text box
            ' contents.
            Return OptimizareStrForSql(txtEdit.Text, True)
        End Get
        Set(ByVal Value As String)
            txtEdit.Text = Value
        End Set
    End Property
    Public Sub New(ByVal Titlu As String, ByVal Text As String, Optional interzisGol As Boolean = False)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.Text = Titlu
        txtEdit.Text = Text
        _interzisGol = interzisGol
        ' Add any initialization after the InitializeComponent() call.
        Me.BackColor = GarneTo.Utilitare.SetariFormatare.CuloareFundalFereastraAplicatie
        txtEdit.BackColor = GarneTo.Utilitare.SetariFormatare.CuloareFundalTabeleEditabil
    End Sub
    Private Sub frmEditNod_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        txtEdit.Select()
    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Only the empty string is rejected here; text made of spaces passes this check and goes
        ' on to the duplicate search.
        If String.IsNullOrEmpty(txtEdit.Text) AndAlso _interzisGol Then
            ErrorProvider1.SetError(txtEdit, "Completati")
            txtEdit.Select()
        Else
            If VerificareExistentaDenumire() Then
                ErrorProvider1.SetError(txtEdit, "Denumire deja existenta. Introduceti alta...")
            Else
                Me.DialogResult = DialogResult.OK
            End If
        End If
    End Sub
End Class
