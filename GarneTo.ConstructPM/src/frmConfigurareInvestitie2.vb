Imports GarneTo.Utilitare

''' <summary>
''' The configuration window of one investment, written from its callers in DevizD (no file of it
''' came with the code): one window per structure and window kind, opened on the page named by
''' tabPageInitial (the reporting options window, "Aplica" saves its values; its toolbar shows a
''' chosen report in the window's preview), and the month column names used for the monthly
''' percentages of StructuraC1.
''' </summary>
Public Class frmConfigurareInvestitie2
    Inherits System.Windows.Forms.Form

    ''' <summary>The page the window opens on.</summary>
    Public Enum tabPageInitial
        OptiuniRaportare
    End Enum

    Private Shared ReadOnly _instante As New Dictionary(Of String, frmConfigurareInvestitie2)

    ''' <summary>
    ''' Gives the reporting options window of a structure and window kind (DevizD's
    ''' frmOptiuniRaportareNew.getInstance, which this part can't name): DevizD's main window hands
    ''' it over as it starts.
    ''' </summary>
    Public Shared fereastraOptiuniRaportare As Func(Of Long, enum_TipFereastraInvestitii, Form)

    ''' <summary>The options window shown on the OptiuniRaportare page; its saveOptiuni writes the changed values.</summary>
    Private _optiuniRaportare As Object

    Private _codStructura As Long
    Private _codInvestitie As Long
    Public _tipFereastra As enum_TipFereastraInvestitii
    ''' <summary>The estimate's or settlement's editor that last opened the window, whose place it takes on the main window's bar.</summary>
    Public _formularDeviz As Form
    Private _paginaInitiala As tabPageInitial

    Private Sub New(ByVal codStructura As Long, ByVal codInvestitie As Long, ByVal tipFereastra As enum_TipFereastraInvestitii, ByVal paginaInitiala As tabPageInitial)
        _codStructura = codStructura
        _codInvestitie = codInvestitie
        _tipFereastra = tipFereastra
        _paginaInitiala = paginaInitiala
        Me.Text = "Configurare investitie"
        Me.ClientSize = New Size(900, 600)

        Dim pagini As New TabControl With {.Dock = DockStyle.Fill}
        Dim pagina As New TabPage("Optiuni raportare") With {.Name = tabPageInitial.OptiuniRaportare.ToString}
        pagini.TabPages.Add(pagina)
        Dim btnAplica As New Button With {.Name = "btnAplica", .Text = "Aplica", .Dock = DockStyle.Bottom}
        AddHandler btnAplica.Click, Sub() _optiuniRaportare.saveOptiuni()
        Me.Controls.Add(pagini)
        Me.Controls.Add(btnAplica)
        Dim frm As Form = fereastraOptiuniRaportare(codStructura, tipFereastra)
        If frm IsNot Nothing Then
            frm.TopLevel = False
            frm.FormBorderStyle = FormBorderStyle.None
            frm.Dock = DockStyle.Fill
            pagina.Controls.Add(frm)
            frm.Show()
            _optiuniRaportare = frm
            ' The window's reports (its adpFisier's files): the one chosen is shown on the sample
            ' project with the options as they stand (PreviewRaport), again by "Previzualizare";
            ' the buttons after it turn the preview's pages and zoom.
            Dim rapoarte As New DataTable
            Dim cmbRaport As New ToolStripComboBox("cmbRaport") With {.DropDownStyle = ComboBoxStyle.DropDownList}
            AddHandler Me.Load, Sub()
                                    _optiuniRaportare.adpFisier.Fill(rapoarte)
                                    For Each r As DataRow In rapoarte.Rows : cmbRaport.Items.Add(r("Denumire").ToString) : Next
                                End Sub
            Dim previzualizare = Sub() If cmbRaport.SelectedIndex >= 0 Then _optiuniRaportare.PreviewRaport(CLng(rapoarte.Rows(cmbRaport.SelectedIndex)("codFisier")), cmbRaport.Text)
            AddHandler cmbRaport.SelectedIndexChanged, Sub() previzualizare()
            Dim bara As New ToolStrip(cmbRaport) With {.Name = "tsPrevizualizare"}
            bara.Items.Add("Previzualizare", Nothing, Sub() previzualizare())
            Dim metode As String() = {"gotoFirstPage", "previousPage", "nextPage", "gotoLastPage", "Zoom100", "Zoom75", "Zoom50", "Zoom25"}
            Dim texte As String() = {"|<", "<", ">", ">|", "100%", "75%", "50%", "25%"}
            For i As Integer = 0 To metode.Length - 1
                Dim metoda As String = metode(i)
                bara.Items.Add(texte(i), Nothing, Sub() CallByName(_optiuniRaportare, metoda, CallType.Method))
            Next
            Me.Controls.Add(bara)
        End If
    End Sub

    ''' <summary>
    ''' The open window of this structure and window kind, or a new one when there is none or it
    ''' was closed.
    ''' </summary>
    Public Shared Function getInstance(ByVal codStructura As Long, ByVal codInvestitie As Long, ByVal tipFereastra As enum_TipFereastraInvestitii, ByVal paginaInitiala As tabPageInitial) As frmConfigurareInvestitie2
        Dim cheie As String = codStructura & "_" & CLng(tipFereastra)
        Dim frm As frmConfigurareInvestitie2 = Nothing
        If Not _instante.TryGetValue(cheie, frm) OrElse frm.IsDisposed Then
            frm = New frmConfigurareInvestitie2(codStructura, codInvestitie, tipFereastra, paginaInitiala)
            _instante(cheie) = frm
        End If
        frm._paginaInitiala = paginaInitiala
        Return frm
    End Function

    ''' <summary>
    ''' The name of the percentage column of month luna (1 to 12) in year an (from 1): "A" and the
    ''' year and the month in two digits each, e.g. year 2, month 3 gives "A0203". The month is
    ''' always characters 3 and 4, and names differ across years.
    ''' </summary>
    Public Shared Function getNumeColoanaLunaProcent(ByVal an As Integer, ByVal luna As Integer) As String
        Return "A" & an.ToString("00") & luna.ToString("00")
    End Function

End Class
