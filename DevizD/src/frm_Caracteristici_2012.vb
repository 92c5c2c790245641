' Declares the controls of a Windows form as Friend WithEvents fields: labels, a text box, two
' check boxes, grid columns, an alias tab page with its grid and context menu, and a public
' reference to a list form. None of these fields gets a value here, so each holds Nothing until
' something assigns it. Option Compare Text makes every string comparison with = or Like in this
' file case-insensitive.
Option Compare Text

Imports GarneTo.Utilitare

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Caracteristici_2012
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' With WithEvents, any handler bound to one of these labels through a Handles clause moves to
    ''' the new control whenever the field is assigned again.
    ''' </summary>
    Friend WithEvents Label13 As System.Windows.Forms.Label
    ''' <summary>
    ''' A TextBox returns an empty string rather than Nothing from Text, so any code reading this
    ''' box must treat an empty value as a real case.
    ''' </summary>
    Friend WithEvents txtFormulaCalculTRA As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    ''' <summary>
    ''' This check box keeps its own state, separate from cbOferteInValabilitate_Favorit. Nothing
    ''' declared here links the two, so changing one does not change the other.
    ''' </summary>
    Friend WithEvents chk_Furnizor_OferteInValabilitate As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The order in which these columns are declared does not set the order in which they appear.
    ''' That comes from the order they are added to a grid's Columns collection.
    ''' </summary>
    Friend WithEvents dgcol_Proprietati_NumeColoana As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcol_Proprietati_Bifat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcol_Proprietati_DenumireProprietate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgcol_Proprietati_Valoare As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Because these are text box columns, each cell's value is shown and edited as text, whatever
    ''' type the bound data has.
    ''' </summary>
    Friend WithEvents dgvtbc_Consultare_CodEx As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_Consultare_Denumire As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_Consultare_UM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_Consultare_Data As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_Consultare_DataExpirare As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_Consultare_Pret As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_Consultare_Moneda As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_Consultare_Furnizor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_Consultare_Judet As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_Consultare_codMaterialOferta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_consultare_codPretMaterialOferta As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The names of these columns are numbered rather than descriptive, so their role can only be
    ''' seen where they are added to a grid.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Counterpart of chk_Furnizor_OferteInValabilitate for the favourite prices page, with its own
    ''' independent state.
    ''' </summary>
    Friend WithEvents cbOferteInValabilitate_Favorit As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The alias page uses the DataGridViewExport grid type from the imported GarneTo.Utilitare
    ''' namespace, with a single column and its own context menu.
    ''' </summary>
    Friend WithEvents tbpagAlias As System.Windows.Forms.TabPage
    Friend WithEvents dgv_Alias As GarneTo.Utilitare.DataGridViewExport
    Friend WithEvents dgcolAlias As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmsAlias As System.Windows.Forms.ContextMenuStrip
    ''' <summary>
    ''' These three menu items do something only when Click handlers are bound to them. Binding is
    ''' done through Handles on these WithEvents fields, and it follows the field if it is assigned
    ''' a new item.
    ''' </summary>
    Friend WithEvents tsmi_Alias_Adauga As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Alias_Modifica As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Alias_Sterge As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    ''' <summary>
    ''' These columns are separate from the consultation columns above, even where the names overlap
    ''' (Denumire, UM, Pret, Moneda, Data). Changing one set does not change the other.
    ''' </summary>
    Friend WithEvents dgvtbc_CautareRef_Simbol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_CautareRef_Denumire As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_CautareRef_UM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_CautareRef_Pret As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_CautareRef_Moneda As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtbc_CautareRef_Data As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Public and Nothing until the code that opens this form sets it. Any use must cope with
    ''' Nothing, and any caller can replace it at any time.
    ''' </summary>
    Public _lista As frmLista_2012

End Class
