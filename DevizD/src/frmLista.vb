' Declares, for this part of the partial form class, WithEvents fields that hold context menu
' strips, their menu items and one separator, with names grouped under utilaj and transport.
' Because each field is WithEvents, a method in the class can attach to its events with a Handles
' clause, and assigning a new object to the field moves those handlers to it. Every field starts
' as Nothing, so no handler fires until an instance is assigned.
Imports ClipboardValues
Partial Public Class frmLista
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Fields declared Public can be reached from code outside the assembly, while the Friend ones
    ''' can be reached only inside it.
    ''' </summary>
    Public WithEvents tsmiUtilaj_CantitateSuplimentara As ToolStripMenuItem
    Public WithEvents tsmiUtilaj_CantitateRenuntata As ToolStripMenuItem
    Friend WithEvents tsmiUtilajGrupPreturiDecontare As ToolStripMenuItem
    ''' <summary>
    ''' A field typed ContextMenuStrip can be assigned to a control's ContextMenuStrip property, so
    ''' the menu opens on right-click.
    ''' </summary>
    Friend WithEvents cmsCapTabelUtilajPretDecontare As ContextMenuStrip
    Public WithEvents tsmiUtilaj_ValoareTotalaDecontare As ToolStripMenuItem
    Public WithEvents tsmiUtilaj_PretDecontare As ToolStripMenuItem
    Public WithEvents tsmiUtilaj_MonedaDecontare As ToolStripMenuItem
    Public WithEvents tsmiUtilaj_DataPretDecontare As ToolStripMenuItem
    Public WithEvents tsmiUtilaj_PretUnitarInDecontare As ToolStripMenuItem
    Public WithEvents tsmiUtilaj_ProcentActualizare As ToolStripMenuItem
    ''' <summary>
    ''' This field is typed ToolStripSeparator, unlike the ToolStripMenuItem fields around it, so it
    ''' has no Checked or DropDownItems members.
    ''' </summary>
    Friend WithEvents tsmiUtilaj10 As ToolStripSeparator
    Friend WithEvents tsmiUtilajSalvareSetariColoane As ToolStripMenuItem
    Friend WithEvents cmsCapTabelTransportPret As ContextMenuStrip
    Public WithEvents tsmiTransport_Pret As ToolStripMenuItem
    Public WithEvents tsmiTransport_Moneda As ToolStripMenuItem
    Public WithEvents tsmiTransport_DataPret As ToolStripMenuItem
    Public WithEvents tsmiTransport_DenumirePartener As ToolStripMenuItem
    Public WithEvents tsmiTransport_PretUnitarIn As ToolStripMenuItem
    Public WithEvents tsmiTransport_ValoareIn As ToolStripMenuItem
    Public WithEvents tsmiTransport_Pondere As ToolStripMenuItem
    Friend WithEvents tsmiTransportGrupPret As ToolStripMenuItem
    Friend WithEvents cmsCapTabelTransportCantitatiRealizate As ContextMenuStrip
    Public WithEvents tsmiTransport_CantitateRealizata As ToolStripMenuItem
    Public WithEvents tsmiTransport_CantitateSuplimentara As ToolStripMenuItem
    Public WithEvents tsmiTransport_CantitateRenuntata As ToolStripMenuItem
    Friend WithEvents tsmiTransportGrupCantitatiRealizate As ToolStripMenuItem
    Friend WithEvents cmsCapTabelTransport As ContextMenuStrip
    Friend WithEvents tsmiTransportGrupDenumire As ToolStripMenuItem
    Friend WithEvents cmsCapTabelTransportDenumire As ContextMenuStrip
    Public WithEvents tsmiTransport_Cod As ToolStripMenuItem
    Public WithEvents tsmiTransport_DenumireAlternativa As ToolStripMenuItem
    Public WithEvents tsmiTransport_UM As ToolStripMenuItem
    Friend WithEvents tsmiTransportGrupCantitate As ToolStripMenuItem
    Friend WithEvents cmsCapTabelTransportCantitate As ContextMenuStrip
    Public WithEvents tsmiTransport_Cantitate As ToolStripMenuItem
    ''' <summary>
    ''' Like the other group item fields, this one is Friend, so only code in the same assembly can
    ''' reach it.
    ''' </summary>
    Friend WithEvents tsmiTransportGrupPreturiDecontare As ToolStripMenuItem

End Class
