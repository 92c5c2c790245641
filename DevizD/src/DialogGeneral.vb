' Collects one edited or chosen value for a tree node or named item, with behaviour picked by the
' enum_tipuriDialog given to a constructor. Constructors store the type plus any node, old values
' or position limit, then initComunConstructori applies colours and mysetup sets captions,
' prefilled text, layout and, for selection types, fills a combo box from the Structura table. OK
' runs Verifica; on failure MesajEroare gives the matching text and the form stays open, otherwise
' results go to the _valoareNoua fields and DialogResult becomes OK. Option Compare Text makes
' string = ignore case here; String.Equals stays case-sensitive.
Option Compare Text

Imports System.Data.SqlClient
Imports System.IO

Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.utilDB
Imports GarneTo.DataSourceComponents

Public Class DialogGeneral

#Region "proprietati:campuri"
    ''' <summary>
    ''' Chooses every branch in mysetup, Verifica, MesajEroare and btnOK_Click, so it must be set
    ''' before mysetup runs.
    ''' </summary>
    Private _tipDialog As enum_tipuriDialog
    ''' <summary>
    ''' Set only by the node constructors; the symbol, name-change, chapter, subchapter and
    ''' price-update types read it, so those types need a non-null node.
    ''' </summary>
    Private _nodSelectat As DataSourceTreeNode
    ''' <summary>
    ''' Result of the dialog, filled by btnOK_Click after validation: a Long for position and count
    ''' types, trimmed text for name types, the combo's codStructura value for selection types.
    ''' Verifica blanks it to "" when it rejects a duplicate or unchanged name.
    ''' </summary>
    Private _valoareNouaDenumire As Object
    Private _valoareNouaDescriere As Object
    Private _valoareNouaCale As Object
    ''' <summary>
    ''' Default form size applied first in mysetup; the image and price-update cases then replace it
    ''' through Me.Size.
    ''' </summary>
    Private _width As Integer = 327
    Private _height As Integer = 102
    ''' <summary>
    ''' Where cmbColectii is placed in the selection types, taking the spot of the hidden
    ''' txtModificare.
    ''' </summary>
    Private _xColectii As Integer = 107
    Private _yColectii As Integer = 11
    ''' <summary>
    ''' Prior values, used to prefill the text boxes and as the baseline for the unchanged and
    ''' duplicate checks; the "" defaults keep the ToLower calls in Verifica and MesajEroare working
    ''' when a constructor does not supply them.
    ''' </summary>
    Private _valoareVecheDenumire As String = ""
    Private _valoareVecheDescriere As String = ""
    Private _valoareVecheCale As String = ""
    ''' <summary>
    ''' Upper bound for a new position, set only when no node is given. The default leaves it
    ''' unbounded.
    ''' </summary>
    Private _pozitieMaxima As Long = Long.MaxValue
#End Region

#Region "proprietati:read, write"
    ''' <summary>
    ''' Both properties return the combo box positions directly, so -1 means nothing is selected;
    ''' they reflect the four-argument constructor, the price-update setup in mysetup, or the user's
    ''' later choice.
    ''' </summary>
    Public ReadOnly Property WBS_Obiecte() As Integer
        Get
            Return cmbWBSObiecte.SelectedIndex
        End Get
    End Property
    Public ReadOnly Property WBS_Devize() As Integer
        Get
            Return cmbWBSDevize.SelectedIndex
        End Get
    End Property
    ''' <summary>
    ''' Holds whatever btnOK_Click stored, so its runtime type depends on the dialog type; it stays
    ''' Nothing unless OK was accepted, apart from a rejected name check setting it to "".
    ''' </summary>
    Public Property ValoareNoua() As Object
        Get
            Return _valoareNouaDenumire
        End Get
        Set(ByVal value As Object)
            _valoareNouaDenumire = value
        End Set
    End Property
    ''' <summary>
    ''' Filled only by the image types in btnOK_Click; Nothing for every other type.
    ''' </summary>
    Public Property ValoareNouaDescriere() As Object
        Get
            Return _valoareNouaDescriere
        End Get
        Set(ByVal value As Object)
            _valoareNouaDescriere = value
        End Set
    End Property
    ''' <summary>
    ''' Path of the chosen picture file, stored only after Verifica has found it with File.Exists.
    ''' </summary>
    Public Property ValoareNouaCale() As Object
        Get
            Return _valoareNouaCale
        End Get
        Set(ByVal value As Object)
            _valoareNouaCale = value
        End Set
    End Property
#End Region

#Region "constructori"
    ''' <summary>
    ''' Sets _tipDialog before initComunConstructori, so the price-update case can enable OK there,
    ''' and stores the node before mysetup, which reads it.
    ''' </summary>
    Public Sub New(ByVal tipDialog As enum_tipuriDialog, ByRef nod As DataSourceTreeNode)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        _tipDialog = tipDialog
        initComunConstructori()
        _nodSelectat = nod
        mysetup()

    End Sub 'New
    ''' <summary>
    ''' Chains to the node constructor, then overwrites the two WBS combo indices after mysetup, so
    ''' these arguments win over the node's WBS_Obiect and WBS_Deviz; each must be -1 or within the
    ''' combo's item count, or ComboBox throws ArgumentOutOfRangeException.
    ''' </summary>
    Public Sub New(ByVal tipDialog As enum_tipuriDialog, ByRef nod As DataSourceTreeNode, ByVal wbs_obiecte As Integer, ByVal wbs_devize As Integer)
        Me.New(tipDialog, nod)

        cmbWBSObiecte.SelectedIndex = wbs_obiecte
        cmbWBSDevize.SelectedIndex = wbs_devize

    End Sub 'New
    ''' <summary>
    ''' No node and no old values: suits the count and selection types, whose setup needs neither.
    ''' </summary>
    Public Sub New(ByVal tipDialog As enum_tipuriDialog)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        initComunConstructori()
        ' Assigned after initComunConstructori, which therefore does not see this type; only
        ' mysetup and later code use it.
        _tipDialog = tipDialog
        mysetup()

    End Sub 'New
    ''' <summary>
    ''' For position edits without a node: the text box starts empty and Verifica accepts 1 up to
    ''' pozitieMaxima.
    ''' </summary>
    Public Sub New(ByVal tipDialog As enum_tipuriDialog, ByVal pozitieMaxima As Long)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        initComunConstructori()
        _tipDialog = tipDialog
        _pozitieMaxima = pozitieMaxima
        mysetup()

    End Sub 'New
    ''' <summary>
    ''' Supplies the old name used to prefill and compare, for the collection, summary, note,
    ''' category, subcategory and annex types.
    ''' </summary>
    Public Sub New(ByVal tipDialog As enum_tipuriDialog, ByRef valoareVecheDenumire As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        initComunConstructori()
        _tipDialog = tipDialog
        _valoareVecheDenumire = valoareVecheDenumire
        mysetup()

    End Sub 'New
    ''' <summary>
    ''' For the image types: old name, description and path prefill the three text boxes, and the
    ''' old name is excluded from the duplicate count in Verifica.
    ''' </summary>
    Public Sub New(ByVal tipDialog As enum_tipuriDialog, ByRef valoareVecheDenumire As String, ByRef valoareVecheDescriere As String, ByRef valoareVecheCale As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        initComunConstructori()
        _tipDialog = tipDialog
        _valoareVecheDenumire = valoareVecheDenumire
        _valoareVecheDescriere = valoareVecheDescriere
        _valoareVecheCale = valoareVecheCale
        mysetup()

    End Sub 'New

    ''' <summary>
    ''' Reads _tipDialog, so enabling OK for the price-update type works only when the constructor
    ''' assigned the type first, as the node constructor does. The colours come from
    ''' SetariFormatare.
    ''' </summary>
    Public Sub initComunConstructori()
        If _tipDialog = enum_tipuriDialog.DIALOG_ACTUALIZARE_PRET_GENERAL Then
            btnOK.Enabled = True
        End If
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        txtModificare.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        txtModificareDescriere.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        txtModificareCale.BackColor = SetariFormatare.CuloareFundalTabeleEditabil

    End Sub
    ''' <summary>
    ''' Called last by every constructor. Each case sets the caption (Me.Text) and label, then
    ''' prefills or swaps controls; types with no case keep the default layout and an empty text
    ''' box.
    ''' </summary>
    Private Sub mysetup()
        Me.Width = _width
        Me.Height = _height

        Select Case _tipDialog

            Case enum_tipuriDialog.DIALOG_MODIFICARE_POZITIE
                Me.lblModificare.Text = "Modificare pozitie:"
                Me.Text = "Modificare pozitie"
                ' Without a node the box stays empty. For Nivel 3001 the stored Pozitie is shown
                ' minus 4000, e.g. 4007 appears as 7, and btnOK_Click returns the typed number
                ' unchanged, so the caller receives it without the 4000; Nivel 1008 and other
                ' levels show Pozitie as is.
                If Not IsNothing(_nodSelectat) Then
                    If _nodSelectat.DataSource.Nivel = 1008 Then
                        Dim valoareNoua As Long
                        valoareNoua = _nodSelectat.DataSource.Pozitie
                        Me.txtModificare.Text = valoareNoua.ToString
                    ElseIf _nodSelectat.DataSource.Nivel = 3001 Then
                        Dim valoareNoua As Long
                        valoareNoua = _nodSelectat.DataSource.Pozitie - 4000
                        Me.txtModificare.Text = valoareNoua.ToString
                    Else
                        Me.txtModificare.Text = _nodSelectat.DataSource.Pozitie.ToString
                    End If
                End If

            Case enum_tipuriDialog.DIALOG_MODIFICARE_SIMBOL
                Me.lblModificare.Text = "Modificare simbol:"
                Me.Text = "Modificare simbol"
                Me.txtModificare.Text = _nodSelectat.DataSource.Simbol

            Case enum_tipuriDialog.DIALOG_DENUMIRE_SET
                Me.lblModificare.Text = "Denumire set"
                Me.Text = "Denumire set"

            Case enum_tipuriDialog.DIALOG_MODIFICARE_DENUMIRE
                Me.lblModificare.Text = "Modificare denumire:"
                Me.Text = "Modificare denumire"
                Me.txtModificare.Text = _nodSelectat.DataSource.Denumire

            Case enum_tipuriDialog.DIALOG_ADAUGARE_INVESTITII
                Me.lblModificare.Text = "Numar investitii:"
                Me.Text = "Numar investitii"
                Me.txtModificare.Text = "1"

            Case enum_tipuriDialog.DIALOG_ADAUGARE_OBIECTE
                Me.lblModificare.Text = "Numar obiecte:"
                Me.Text = "Numar obiecte"
                Me.txtModificare.Text = "1"

            Case enum_tipuriDialog.DIALOG_ADAUGARE_DEVIZE
                Me.lblModificare.Text = "Numar devize:"
                Me.Text = "Numar devize"
                Me.txtModificare.Text = "1"

            Case enum_tipuriDialog.DIALOG_TIP_GENERAL
                Dim cmd As String
                Me.lblModificare.Text = "Selectati colectia:"
                Me.Text = "Selectati colectia:"
                ' TipColectie 4 rows with Nivel from 1 to 99, skipping negative parents and
                ' parents 3 and 5; the other selection cases differ only in TipColectie and the
                ' Nivel range.
                cmd = "SELECT codStructura, Denumire FROM Structura where TipColectie = 4" & _
                      " and Nivel < 100" & _
                      " and Nivel > 0" & " and codParinte >= 0 " _
                      & " and codParinte <> 3" _
                      & " and codParinte <> 5"

                Dim cn As New SqlConnection(dataBaseConnectionString)
                Dim cmdNou As New SqlDataAdapter(cmd, cn)
                Dim dtColectii As New DataTable("Colectii")

                ' Fill opens and closes the connection itself when it starts closed, so cn is
                ' never opened here; a query error propagates out of the constructor.
                cmdNou.Fill(dtColectii)

                Me.cmbColectii.DataSource = dtColectii
                Me.cmbColectii.DisplayMember = "Denumire"
                ' With ValueMember on codStructura, SelectedValue later returns that column for
                ' the chosen row, which btnOK_Click stores as the result.
                Me.cmbColectii.ValueMember = "codStructura"
                Me.txtModificare.Visible = False
                Me.cmbColectii.Location = New Point(_xColectii, _yColectii)
                Me.cmbColectii.Visible = True

            Case enum_tipuriDialog.DIALOG_MODIFICARE_COLECTIE
                Dim cmd As String
                Me.lblModificare.Text = "Selectati colectia:"
                Me.Text = "Selectati colectia:"
                cmd = "SELECT codStructura, Denumire FROM Structura where TipColectie = 1" & _
                      " and Nivel < 100" & _
                      " and Nivel > 0" & " and codParinte >= 0 " _
                      & " and codParinte <> 3" _
                      & " and codParinte <> 5"

                Dim cn As New SqlConnection(dataBaseConnectionString)
                Dim cmdNou As New SqlDataAdapter(cmd, cn)
                Dim dtColectii As New DataTable("Colectii")

                cmdNou.Fill(dtColectii)

                Me.cmbColectii.DataSource = dtColectii
                Me.cmbColectii.DisplayMember = "Denumire"
                Me.cmbColectii.ValueMember = "codStructura"
                Me.txtModificare.Visible = False
                Me.cmbColectii.Location = New Point(_xColectii, _yColectii)
                Me.cmbColectii.Visible = True

            Case enum_tipuriDialog.DIALOG_COLECTII_INVESTITII
                Dim cmd As String
                Me.lblModificare.Text = "Selectati investitia:"
                Me.Text = "Selectati investitia:"
                cmd = "SELECT codStructura, Denumire FROM Structura where TipColectie = 1" & _
                      " and Nivel = 100" _
                      & " and codParinte >= 0 " _
                      & " and codParinte <> 3" _
                      & " and codParinte <> 5"

                Dim cn As New SqlConnection(dataBaseConnectionString)
                Dim cmdNou As New SqlDataAdapter(cmd, cn)
                Dim dtColectii As New DataTable("Colectii")

                cmdNou.Fill(dtColectii)

                Me.cmbColectii.DataSource = dtColectii
                Me.cmbColectii.DisplayMember = "Denumire"
                Me.cmbColectii.ValueMember = "codStructura"
                Me.txtModificare.Visible = False
                Me.cmbColectii.Location = New Point(_xColectii, _yColectii)
                Me.cmbColectii.Visible = True

            Case enum_tipuriDialog.DIALOG_COLECTII_OBIECTE
                Dim cmd As String
                Me.lblModificare.Text = "Selectati obiectul:"
                Me.Text = "Selectati obiectul:"
                ' Nivel above 100 and below 1001 admits 101 to 1000; the TipColectie 4 object
                ' query further down stops at 999.
                cmd = "SELECT codStructura, Denumire FROM Structura where TipColectie = 1" & _
                      " and Nivel > 100" _
                      & " and Nivel< 1001" _
                      & " and codParinte >= 0 " _
                      & " and codParinte <> 3" _
                      & " and codParinte <> 5"

                Dim cn As New SqlConnection(dataBaseConnectionString)
                Dim cmdNou As New SqlDataAdapter(cmd, cn)
                Dim dtColectii As New DataTable("Colectii")

                cmdNou.Fill(dtColectii)

                Me.cmbColectii.DataSource = dtColectii
                Me.cmbColectii.DisplayMember = "Denumire"
                Me.cmbColectii.ValueMember = "codStructura"
                Me.txtModificare.Visible = False
                Me.cmbColectii.Location = New Point(_xColectii, _yColectii)
                Me.cmbColectii.Visible = True

            Case enum_tipuriDialog.DIALOG_COLECTII_DEVIZE_INVESTITII
                Dim cmd As String
                Me.lblModificare.Text = "Selectati investitia:"
                Me.Text = "Selectati investitia:"
                cmd = "SELECT codStructura, Denumire FROM Structura where TipColectie = 4" & _
                      " and Nivel = 100" _
                      & " and codParinte >= 0 " _
                      & " and codParinte <> 3" _
                      & " and codParinte <> 5"

                Dim cn As New SqlConnection(dataBaseConnectionString)
                Dim cmdNou As New SqlDataAdapter(cmd, cn)
                Dim dtColectii As New DataTable("Colectii")

                cmdNou.Fill(dtColectii)

                Me.cmbColectii.DataSource = dtColectii
                Me.cmbColectii.DisplayMember = "Denumire"
                Me.cmbColectii.ValueMember = "codStructura"
                Me.txtModificare.Visible = False
                Me.cmbColectii.Location = New Point(_xColectii, _yColectii)
                Me.cmbColectii.Visible = True

            Case enum_tipuriDialog.DIALOG_COLECTII_DEVIZE_OBIECTE
                Dim cmd As String
                Me.lblModificare.Text = "Selectati obiectul:"
                Me.Text = "Selectati obiectul:"
                cmd = "SELECT codStructura, Denumire FROM Structura where TipColectie = 4" & _
                      " and Nivel > 100" _
                      & " and Nivel< 1000" _
                      & " and codParinte >= 0 " _
                      & " and codParinte <> 3" _
                      & " and codParinte <> 5"

                Dim cn As New SqlConnection(dataBaseConnectionString)
                Dim cmdNou As New SqlDataAdapter(cmd, cn)
                Dim dtColectii As New DataTable("Colectii")

                cmdNou.Fill(dtColectii)

                Me.cmbColectii.DataSource = dtColectii
                Me.cmbColectii.DisplayMember = "Denumire"
                Me.cmbColectii.ValueMember = "codStructura"
                Me.txtModificare.Visible = False
                Me.cmbColectii.Location = New Point(_xColectii, _yColectii)
                Me.cmbColectii.Visible = True

            ' Both types share caption and prefill; Verifica later rejects only text identical to
            ' this old name.
            Case enum_tipuriDialog.DIALOG_DENUMIRE_COLECTIE, enum_tipuriDialog.DIALOG_DENUMIRE_CENTRALIZATOR
                Me.lblModificare.Text = "Denumire colectie:"
                Me.Text = "Denumire colectie"
                Me.txtModificare.Text = _valoareVecheDenumire

            Case enum_tipuriDialog.DIALOG_DENUMIRE_NOTA
                Me.lblModificare.Text = "Denumire nota:"
                Me.Text = "Denumire nota"
                Me.txtModificare.Text = _valoareVecheDenumire

            Case enum_tipuriDialog.DIALOG_DENUMIRE_CAPITOL
                Me.lblModificare.Text = "Denumire capitol:"
                Me.Text = "Denumire capitol"

            Case enum_tipuriDialog.DIALOG_DENUMIRE_SUBCAPITOL
                Me.lblModificare.Text = "Denumire subcapitol:"
                Me.Text = "Denumire subcapitol"

            ' Both image types enlarge the form to 327 by 168 and show the description, path and
            ' browse controls; each box is prefilled from the old values in either mode, so the
            ' add mode shows whatever the constructor passed.
            Case enum_tipuriDialog.DIALOG_ADAUGARE_IMAGINE_RAPORT, enum_tipuriDialog.DIALOG_MODIFICARE_IMAGINE_RAPORT

                Me.lblModificare.Text = "Denumire poza:"
                If _tipDialog = enum_tipuriDialog.DIALOG_ADAUGARE_IMAGINE_RAPORT Then
                    Me.Text = "Adaugare poza"
                ElseIf _tipDialog = enum_tipuriDialog.DIALOG_MODIFICARE_IMAGINE_RAPORT Then
                    Me.Text = "Modificare poza"
                    Me.txtModificare.Text = _valoareVecheDenumire
                    Me.txtModificareDescriere.Text = _valoareVecheDescriere
                    Me.txtModificareCale.Text = _valoareVecheCale
                End If
                Me.txtModificare.Text = _valoareVecheDenumire
                Me.lblModificareDescriere.Text = "Descriere poza:"
                Me.txtModificareDescriere.Text = _valoareVecheDescriere
                Me.lblModificareCale.Text = "Cale poza:"
                Me.txtModificareCale.Text = _valoareVecheCale
                Me.lblModificareDescriere.Location = New Point(7, 40)

                Me.txtModificareDescriere.Location = New Point(107, 37)
                Me.lblModificareCale.Location = New Point(7, 92)

                Me.txtModificareCale.Location = New Point(107, 89)

                Me.btnOK.Location = New Point(153, 115)

                Me.btnCancel.Location = New Point(234, 115)

                Me.btnBrowse.Location = New Point(278, 88)

                Me.Size = New System.Drawing.Size(327, 168)


                Me.txtModificareDescriere.Text = _valoareVecheDescriere
                Me.txtModificareCale.Text = _valoareVecheCale
                Me.lblModificareCale.Visible = True
                Me.lblModificareDescriere.Visible = True
                Me.txtModificareCale.Visible = True
                Me.txtModificareDescriere.Visible = True
                Me.btnBrowse.Visible = True

                Me.lblModificareCale.Enabled = True
                Me.lblModificareDescriere.Enabled = True
                Me.txtModificareCale.Enabled = True
                Me.txtModificareDescriere.Enabled = True
                Me.btnBrowse.Enabled = True

            Case enum_tipuriDialog.DIALOG_ACTUALIZARE_PRET_GENERAL
                ' The node's WBS text becomes both the prefill and the old value, and btnOK_Click
                ' returns the edited text. The two combos take the node's WBS_Obiect and WBS_Deviz
                ' indices, which must fit their item counts.
                _valoareVecheDenumire = _nodSelectat.DataSource.WBS
                Me.lblObiecte.Visible = True

                Me.lblObiecte.Enabled = True
                Me.lblDevize.Visible = True
                Me.lblDevize.Enabled = True
                Me.cmbWBSObiecte.Enabled = True
                Me.cmbWBSObiecte.Visible = True
                Me.cmbWBSDevize.Enabled = True
                Me.cmbWBSDevize.Visible = True

                Me.lblObiecte.Location = New Point(7, 40)
                Me.lblDevize.Location = New Point(7, 67)

                Me.cmbWBSObiecte.Location = New Point(139, 37)
                Me.cmbWBSDevize.Location = New Point(139, 64)

                Me.btnOK.Location = New Point(153, 91)
                Me.btnCancel.Location = New Point(234, 91)

                Me.lblModificare.Text = "Modificare Simbol"
                Me.txtModificare.Text = _valoareVecheDenumire

                Me.Size = New System.Drawing.Size(327, 144)
                Me.cmbWBSObiecte.SelectedIndex = _nodSelectat.DataSource.WBS_Obiect
                Me.cmbWBSDevize.SelectedIndex = _nodSelectat.DataSource.WBS_Deviz

        End Select

    End Sub
#End Region

#Region "butoane"
    ''' <summary>
    ''' Validation comes first so that Long.Parse below only sees text already accepted by
    ''' Long.TryParse; on failure the form stays open and the message comes from MesajEroare.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If Not Verifica() Then
            MessageBox.Show(MesajEroare, "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Select Case _tipDialog
            Case enum_tipuriDialog.DIALOG_MODIFICARE_POZITIE, enum_tipuriDialog.DIALOG_ADAUGARE_INVESTITII, enum_tipuriDialog.DIALOG_ADAUGARE_OBIECTE, enum_tipuriDialog.DIALOG_ADAUGARE_DEVIZE
                ' Verifica has already accepted this text through TryParse for these four types,
                ' so Long.Parse cannot fail; the Long is boxed into the Object field.
                _valoareNouaDenumire = Long.Parse(txtModificare.Text.Trim)
            Case enum_tipuriDialog.DIALOG_MODIFICARE_DENUMIRE, enum_tipuriDialog.DIALOG_MODIFICARE_SIMBOL, _
                enum_tipuriDialog.DIALOG_DENUMIRE_COLECTIE, enum_tipuriDialog.DIALOG_DENUMIRE_CAPITOL, _
                enum_tipuriDialog.DIALOG_DENUMIRE_SUBCAPITOL, enum_tipuriDialog.DIALOG_DENUMIRE_CENTRALIZATOR, _
                enum_tipuriDialog.DIALOG_DENUMIRE_NOTA, enum_tipuriDialog.DIALOG_DENUMIRE_CATEGORIE, _
                enum_tipuriDialog.DIALOG_DENUMIRE_SUBCATEGORIE, enum_tipuriDialog.DIALOG_NOUA_LUCRARI_ANEXA, enum_tipuriDialog.DIALOG_ACTUALIZARE_PRET_GENERAL, _
                enum_tipuriDialog.DIALOG_DENUMIRE_SET

                _valoareNouaDenumire = txtModificare.Text.Trim
            Case enum_tipuriDialog.DIALOG_TIP_GENERAL, enum_tipuriDialog.DIALOG_MODIFICARE_COLECTIE, _
                enum_tipuriDialog.DIALOG_COLECTII_INVESTITII, enum_tipuriDialog.DIALOG_COLECTII_OBIECTE, _
                enum_tipuriDialog.DIALOG_COLECTII_DEVIZE_INVESTITII, enum_tipuriDialog.DIALOG_COLECTII_DEVIZE_OBIECTE

                ' SelectedValue is the codStructura of the chosen row; OK stays disabled while no
                ' row is selected.
                _valoareNouaDenumire = cmbColectii.SelectedValue
            Case enum_tipuriDialog.DIALOG_ADAUGARE_IMAGINE_RAPORT, enum_tipuriDialog.DIALOG_MODIFICARE_IMAGINE_RAPORT
                _valoareNouaDenumire = Me.txtModificare.Text.Trim
                _valoareNouaDescriere = Me.txtModificareDescriere.Text.Trim
                _valoareNouaCale = Me.txtModificareCale.Text.Trim


        End Select


        ' Setting DialogResult on a form shown with ShowDialog closes it and returns OK to the
        ' caller.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub 'btnOK_Click
#End Region

#Region "functii:verificari"
    ''' <summary>
    ''' Returns True when the input for the current type may be accepted. Number types are parsed
    ''' and range-checked, name types are compared with the old name and/or counted against existing
    ''' rows through executeScalar, selection, symbol, set and price-update types always pass, and
    ''' any type without a case fails.
    ''' </summary>
    Private Function Verifica() As Boolean

        Select Case _tipDialog

            Case enum_tipuriDialog.DIALOG_MODIFICARE_POZITIE
                Dim pozitieMaxima As Long = _pozitieMaxima
                If IsNothing(_nodSelectat) Then
                    pozitieMaxima = _pozitieMaxima
                End If
                Dim valoare As Long = 0
                ' OrElse stops at a failed TryParse, so Long.Parse is reached only for valid
                ' numbers. With pozitieMaxima 10: "0" fails, "10" passes, "11" fails, "x" fails.
                If Not Long.TryParse(Me.txtModificare.Text.Trim, valoare) OrElse _
                     Not (Long.Parse(Me.txtModificare.Text.Trim) <= pozitieMaxima AndAlso Long.Parse(Me.txtModificare.Text.Trim) > 0) Then
                    Return False
                Else
                    Return True
                End If
            Case enum_tipuriDialog.DIALOG_ADAUGARE_INVESTITII, enum_tipuriDialog.DIALOG_ADAUGARE_OBIECTE, enum_tipuriDialog.DIALOG_ADAUGARE_DEVIZE
                Dim valoare As Long = 0
                ' Counts must be at least 1 with no upper bound, so "0" and "-2" fail and "500"
                ' passes.
                If Not Long.TryParse(Me.txtModificare.Text.Trim, valoare) OrElse _
                    Not (Long.Parse(Me.txtModificare.Text.Trim) > 0) Then
                    Return False
                Else
                    Return True
                End If

            Case enum_tipuriDialog.DIALOG_MODIFICARE_DENUMIRE
                Dim cn As New SqlConnection(dataBaseConnectionString)
                ' Counts siblings under the same parent (at root, of the same TipColectie), excluding
                ' the node itself, so keeping its own name is not a duplicate.
                Dim cmd As String = "SELECT count(lower(Denumire)) from Structura where codStructura <> " & CStr(_nodSelectat.codNod) & _
                                        " and codParinte = " & CStr(_nodSelectat.DataSource.codParinte) & _
                                        If(_nodSelectat.DataSource.codParinte = 0, " and TipColectie = " & CStr(_nodSelectat.DataSource.TipColectie), "") & _
                                        " and Denumire = '" & OptimizareStrForSql(txtModificare.Text.Trim.ToLower, True) & "'"
                ' Any matching sibling (count above 0) rejects the name and blanks the result; a
                ' count of 0 accepts it.
                Dim nr As Integer = executeScalar(cmd)
                If nr > 0 Then
                    _valoareNouaDenumire = ""
                    Return False
                End If
                Return True

            Case enum_tipuriDialog.DIALOG_TIP_GENERAL, enum_tipuriDialog.DIALOG_MODIFICARE_COLECTIE, _
                enum_tipuriDialog.DIALOG_COLECTII_INVESTITII, enum_tipuriDialog.DIALOG_COLECTII_OBIECTE, _
                enum_tipuriDialog.DIALOG_COLECTII_DEVIZE_INVESTITII, enum_tipuriDialog.DIALOG_COLECTII_DEVIZE_OBIECTE, _
                enum_tipuriDialog.DIALOG_MODIFICARE_SIMBOL, enum_tipuriDialog.DIALOG_DENUMIRE_SET

                Return True

            Case enum_tipuriDialog.DIALOG_DENUMIRE_COLECTIE, enum_tipuriDialog.DIALOG_DENUMIRE_CENTRALIZATOR, enum_tipuriDialog.DIALOG_DENUMIRE_NOTA

                ' String.Equals is case-sensitive even under Option Compare Text: with old name
                ' "Nota", "Nota" is rejected but "nota" and an empty name are accepted.
                Return Not (txtModificare.Text.Trim.Equals(_valoareVecheDenumire))

            Case enum_tipuriDialog.DIALOG_DENUMIRE_CAPITOL
                Dim cn As New SqlConnection(dataBaseConnectionString)
                ' The node code minus 5000000000000000 gives the codStructura to search, e.g.
                ' 5000000000000042 searches 42; names compare in lower case within that structure.
                Dim cmd As String = "SELECT count(lower(nume)) from CategoriiStructuri where codStructura = " & CStr(_nodSelectat.codNod - 5000000000000000L) & _
                                        " and lower(nume) = '" & OptimizareStrForSql(txtModificare.Text.Trim.ToLower, True) & "'"
                Dim nr As Integer = executeScalar(cmd)
                If nr > 0 Then
                    _valoareNouaDenumire = ""
                    Return False
                End If
                Return True

            Case enum_tipuriDialog.DIALOG_DENUMIRE_SUBCAPITOL
                Dim cn As New SqlConnection(dataBaseConnectionString)
                ' Same pattern, with 6000000000000000 subtracted to give codCategorie, e.g.
                ' 6000000000000015 searches 15.
                Dim cmd As String = "SELECT count(lower(nume)) from SubcategoriiStructuri where codCategorie = " & CStr(_nodSelectat.codNod - 6000000000000000L) & _
                                        " and lower(nume) = '" & OptimizareStrForSql(txtModificare.Text.Trim.ToLower, True) & "'"
                Dim nr As Integer = executeScalar(cmd)
                If nr > 0 Then
                    _valoareNouaDenumire = ""
                    Return False
                End If
                Return True

            Case enum_tipuriDialog.DIALOG_NOUA_LUCRARI_ANEXA
                ' The unchanged-name test runs before the query; the query then excludes rows
                ' still carrying the old name, so only another row with the new name counts as a
                ' duplicate.
                If _valoareVecheDenumire.ToLower = txtModificare.Text.Trim.ToLower Then
                    _valoareNouaDenumire = ""
                    Return False
                End If
                Dim cn As New SqlConnection(dataBaseConnectionString)
                Dim cmd As String = "SELECT count(lower(nume)) from StructuriCentralizare where lower(nume) <> '" & OptimizareStrForSql(_valoareVecheDenumire.ToLower, True) & _
                                        "' and lower(nume) = '" & OptimizareStrForSql(txtModificare.Text.Trim.ToLower, True) & "'"
                Dim nr As Integer = executeScalar(cmd)
                If nr > 0 Then
                    _valoareNouaDenumire = ""
                    Return False
                End If
                Return True

            Case enum_tipuriDialog.DIALOG_DENUMIRE_CATEGORIE
                If _valoareVecheDenumire.ToLower = txtModificare.Text.Trim.ToLower Then
                    _valoareNouaDenumire = ""
                    Return False
                End If
                Dim cn As New SqlConnection(dataBaseConnectionString)
                Dim cmd As String = "SELECT count(lower(nume)) from CategoriiStructuri where lower(nume) <> '" & OptimizareStrForSql(_valoareVecheDenumire.ToLower, True) & _
                                        "' and lower(nume) = '" & OptimizareStrForSql(txtModificare.Text.Trim.ToLower, True) & "'"
                Dim nr As Integer = executeScalar(cmd)
                If nr > 0 Then
                    _valoareNouaDenumire = ""
                    Return False
                End If
                Return True

            Case enum_tipuriDialog.DIALOG_DENUMIRE_SUBCATEGORIE
                If _valoareVecheDenumire.ToLower = txtModificare.Text.Trim.ToLower Then
                    _valoareNouaDenumire = ""
                    Return False
                End If
                Dim cn As New SqlConnection(dataBaseConnectionString)
                Dim cmd As String = "SELECT count(lower(nume)) from SubcategoriiStructuri where lower(nume) <> '" & OptimizareStrForSql(_valoareVecheDenumire.ToLower, True) & _
                                        "' and lower(nume) = '" & OptimizareStrForSql(txtModificare.Text.Trim.ToLower, True) & "'"
                Dim nr As Integer = executeScalar(cmd)
                If nr > 0 Then
                    _valoareNouaDenumire = ""
                    Return False
                End If
                Return True

            ' Only the add mode rejects a name equal to the old one; in modify mode an unchanged
            ' name passes because the query excludes it. The file check comes next, so a missing
            ' file fails even with a fresh name.
            Case enum_tipuriDialog.DIALOG_ADAUGARE_IMAGINE_RAPORT, enum_tipuriDialog.DIALOG_MODIFICARE_IMAGINE_RAPORT
                If (_tipDialog = enum_tipuriDialog.DIALOG_ADAUGARE_IMAGINE_RAPORT) Then
                    If _valoareVecheDenumire.ToLower = txtModificare.Text.Trim.ToLower Then
                        _valoareNouaDenumire = ""
                        Return False
                    End If
                End If
                ' File.Exists returns False for an empty or malformed path instead of throwing, so
                ' a blank path fails here.
                If Not (File.Exists(txtModificareCale.Text.Trim)) Then
                    Return False
                End If
                Dim cn As New SqlConnection(dataBaseConnectionString)
                Dim cmd As String = "SELECT count(lower(Denumire)) from ImaginiInRapoarte where lower(Denumire) <> '" & OptimizareStrForSql(_valoareVecheDenumire.ToLower, True) & _
                                        "' and lower(Denumire) = lower('" & OptimizareStrForSql(txtModificare.Text.Trim.ToLower, True) & "')"
                Dim nr As Integer = executeScalar(cmd)
                If nr > 0 Then
                    _valoareNouaDenumire = ""
                    Return False
                End If
                Return True


            Case enum_tipuriDialog.DIALOG_ACTUALIZARE_PRET_GENERAL
                Return True

            ' Types with no case above land here, so OK can never confirm them.
            Case Else
                Return False

        End Select

    End Function
    ''' <summary>
    ''' Repeats Verifica's checks in the same order for the types that need it, so the text names
    ''' the first check that failed; a missing image file reports the file message even when the
    ''' name is also taken.
    ''' </summary>
    Private Function MesajEroare() As String
        Select Case _tipDialog
            Case enum_tipuriDialog.DIALOG_MODIFICARE_POZITIE
                Return "Noua pozitie nu este valida."
            Case enum_tipuriDialog.DIALOG_ADAUGARE_INVESTITII
                Return "Numar de investitii nu este valid."
            Case enum_tipuriDialog.DIALOG_ADAUGARE_OBIECTE
                Return "Numarul de obiect nu este valid."
            Case enum_tipuriDialog.DIALOG_ADAUGARE_DEVIZE
                Return "Numarul de devize nu este valid."
            Case enum_tipuriDialog.DIALOG_MODIFICARE_DENUMIRE
                Return "Mai exista o structura cu denumirea introdusa. Modificati denumirea si reincercati."
            Case enum_tipuriDialog.DIALOG_MODIFICARE_SIMBOL
                Return "Simbolul nu este valid."
            Case enum_tipuriDialog.DIALOG_TIP_GENERAL
                Return "Selectia nu este valida."

            Case enum_tipuriDialog.DIALOG_DENUMIRE_COLECTIE, enum_tipuriDialog.DIALOG_DENUMIRE_CENTRALIZATOR, enum_tipuriDialog.DIALOG_DENUMIRE_NOTA
                Return "Denumirea noua este aceeasi cu cea veche."

            Case enum_tipuriDialog.DIALOG_DENUMIRE_CAPITOL
                Return "Mai exista un capitol cu denumirea introdusa. Modificati denumirea si reincercati."

            Case enum_tipuriDialog.DIALOG_DENUMIRE_SUBCAPITOL
                Return "Mai exista un subcapitol cu denumirea introdusa. Modificati denumirea si reincercati."

            ' Recomputes the unchanged-name test to choose between the two messages, since
            ' Verifica returns only a Boolean.
            Case enum_tipuriDialog.DIALOG_DENUMIRE_SUBCATEGORIE, enum_tipuriDialog.DIALOG_DENUMIRE_CATEGORIE, enum_tipuriDialog.DIALOG_NOUA_LUCRARI_ANEXA
                If _valoareVecheDenumire.ToLower = txtModificare.Text.Trim.ToLower Then
                    Return "Denumirea noua este aceeasi cu cea veche."
                End If
                Return "Denumirea introdusa exista deja. Modificati denumirea si reincercati."


            Case enum_tipuriDialog.DIALOG_ADAUGARE_IMAGINE_RAPORT, enum_tipuriDialog.DIALOG_MODIFICARE_IMAGINE_RAPORT
                If (_tipDialog = enum_tipuriDialog.DIALOG_ADAUGARE_IMAGINE_RAPORT) Then
                    If _valoareVecheDenumire.ToLower = txtModificare.Text.Trim.ToLower Then
                        Return "Denumirea noua este aceeasi cu cea veche."
                    End If
                End If
                If Not (File.Exists(txtModificareCale.Text.Trim)) Then
                    Return "Fisierul selectat nu exista"
                End If
                Return "Denumirea introdusa exista deja. Modificati denumirea si reincercati."

            ' Types that fail only through Verifica's Case Else get an empty message text.
            Case Else
                Return ""

        End Select
    End Function
#End Region

#Region "functii:evenimente"
    ''' <summary>
    ''' Any text change enables OK; setting the prefill in mysetup also raises this when the text
    ''' changes, so prefilled dialogs open with OK enabled.
    ''' </summary>
    Private Sub txtModificare_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtModificare.TextChanged
        btnOK.Enabled = True
    End Sub

    ''' <summary>
    ''' OK is enabled only while a row is selected; SelectedIndex -1 disables it.
    ''' </summary>
    Private Sub cmbColectii_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbColectii.SelectedIndexChanged
        btnOK.Enabled = cmbColectii.SelectedIndex >= 0

    End Sub

    ''' <summary>
    ''' The path box changes only when the user confirms the file dialog; cancelling keeps the
    ''' previous path.
    ''' </summary>
    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        If ofdFisier.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            txtModificareCale.Text = ofdFisier.FileName
        End If
    End Sub
#End Region

End Class
