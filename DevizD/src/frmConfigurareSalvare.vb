''' <summary>
''' Dialog that collects save options: which categories to save, and which matching criterion to use
''' for articles and for resources. The caller reads CategoriiSalvare and the two criterion
''' properties after the dialog closes with OK. The OK button only sets DialogResult to OK when at
''' least one category box is checked. Otherwise it shows an error on the category group and the
''' dialog stays open.
''' </summary>
Public Class frmConfigurareSalvare

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.BackColor = GarneTo.Utilitare.SetariFormatare.CuloareFundalFereastraAplicatie
    End Sub
    Friend ReadOnly Property CategoriiSalvare() As List(Of enum_CategoriiSalvare)
        Get
            ' Items are added in the fixed order NormeCompuse, Articole, ResurseDirecte, whatever
            ' order the boxes were ticked. The list is empty if none is checked.
            Dim _result As New List(Of enum_CategoriiSalvare)
            If cbNormeCompuse.Checked = True Then _result.Add(enum_CategoriiSalvare.NormeCompuse)
            If cbArticole.Checked = True Then _result.Add(enum_CategoriiSalvare.Articole)
            If cbResurseDirecte.Checked = True Then _result.Add(enum_CategoriiSalvare.ResurseDirecte)
            Return _result
        End Get
    End Property


    Friend ReadOnly Property CriteriuEchivalare_articole() As enum_CriteriuEchivalare
        Get
            ' Select Case True returns the first checked radio button in this order. If none is
            ' checked it falls back to Simbol.
            Select Case True
                Case rdbSimbolDenumireUM_art.Checked = True
                    Return enum_CriteriuEchivalare.SimbolDenumireUm
                Case rdbSimbolUM_art.Checked = True
                    Return enum_CriteriuEchivalare.SimbolUm
                Case rdbSimbol_art.Checked = True
                    Return enum_CriteriuEchivalare.Simbol
                Case Else
                    Return enum_CriteriuEchivalare.Simbol
            End Select
        End Get
    End Property
    Friend ReadOnly Property CriteriuEchivalare_resurse() As enum_CriteriuEchivalare
        Get
            Select Case True
                Case rdbSimbolDenumireUM_res.Checked = True
                    Return enum_CriteriuEchivalare.SimbolDenumireUm
                Case rdbSimbolUM_res.Checked = True
                    Return enum_CriteriuEchivalare.SimbolUm
                Case rdbSimbol_res.Checked = True
                    Return enum_CriteriuEchivalare.Simbol
                ' DenumireUM can only be chosen for resources; the article property never returns
                ' it.
                Case rdbDenumireUM_res.Checked = True
                    Return enum_CriteriuEchivalare.DenumireUM
                Case Else
                    Return enum_CriteriuEchivalare.Simbol
            End Select
        End Get
    End Property

    Friend Enum enum_CriteriuEchivalare
        Simbol
        SimbolUm
        SimbolDenumireUm
        DenumireUM
    End Enum
    Friend Enum enum_CategoriiSalvare
        NormeCompuse
        Articole
        ResurseDirecte
    End Enum
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If cbArticole.Checked = False And cbNormeCompuse.Checked = False And cbResurseDirecte.Checked = False Then
            ErrorProvider1.SetError(grpCategorii, "Trebuie sa alegeti cel putin o categorie")
        Else
            DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub
End Class
