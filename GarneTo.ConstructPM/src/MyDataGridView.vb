''' <summary>
''' The resource list's grid (ctrlListaResurse.dtgListaResurse): a DataGridView; the control uses
''' only its standard members.
''' </summary>
Public Class MyDataGridView
    Inherits System.Windows.Forms.DataGridView

End Class
