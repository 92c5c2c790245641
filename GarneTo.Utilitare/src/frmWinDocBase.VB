Imports GarneTo.ContabilitateLibrary.Constante
Imports System.Threading
Imports GarneTo.ContabilitateLibrary.Functii
Imports GarneTo.Cenusareasa.Functii
Imports GarneTo.Cenusareasa.DataConstruct
Imports GarneTo.Cenusareasa.Antemasuratori
Imports GarneTo.Cenusareasa

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmWinDocBase
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cmsPreturi As System.Windows.Forms.ContextMenuStrip

    Public Shared _setari As GarneTo.PMClase.Optiuni

#Region " Variabile Locale "
#End Region

End Class
