Option Compare Text
Partial Public Class frmDeviz
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'dgvCD_col_Pret1Indexat
        '
        Me.dgvCD_col_Pret1Indexat.Width = 75
        '
        'dgvCD_col_Moneda1CuIndex
        '
        Me.dgvCD_col_Moneda1CuIndex.DataPropertyName = "MonedaConvertit"
        Me.dgvCD_col_Moneda1CuIndex.HeaderText = ""
        Me.dgvCD_col_Moneda1CuIndex.Name = "dgvCD_col_Moneda1CuIndex"
        Me.dgvCD_col_Moneda1CuIndex.ToolTipText = "Moneda Pret Material Cu Spor"
        Me.dgvCD_col_Moneda1CuIndex.Visible = False
        Me.dgvCD_col_Moneda1CuIndex.Width = 40
        '
        'dgvCD_col_Pret2
        '
        Me.dgvCD_col_Pret2.DataPropertyName = "Pret2"
        Me.dgvCD_col_Pret2.HeaderText = "Pret Manopera (neindexat)"
        Me.dgvCD_col_Pret2.Name = "dgvCD_col_Pret2"
        Me.dgvCD_col_Pret2.ReadOnly = True
        Me.dgvCD_col_Pret2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_Pret2.ToolTipText = "Pret Manopera (neindexat)"
        Me.dgvCD_col_Pret2.Visible = False
        Me.dgvCD_col_Pret2.Width = 75
        '
        'dgvCD_col_Moneda2FaraIndex
        '
        Me.dgvCD_col_Moneda2FaraIndex.DataPropertyName = "Moneda2"
        Me.dgvCD_col_Moneda2FaraIndex.HeaderText = ""
        Me.dgvCD_col_Moneda2FaraIndex.Name = "dgvCD_col_Moneda2FaraIndex"
        Me.dgvCD_col_Moneda2FaraIndex.ReadOnly = True
        Me.dgvCD_col_Moneda2FaraIndex.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_Moneda2FaraIndex.ToolTipText = "Moneda Pret Manopera Fara Spor"
        Me.dgvCD_col_Moneda2FaraIndex.Visible = False
        Me.dgvCD_col_Moneda2FaraIndex.Width = 40
        '
        'dgvCD_col_Pret2Indexat
        '
        Me.dgvCD_col_Pret2Indexat.DataPropertyName = "Pret2Indexat"
        Me.dgvCD_col_Pret2Indexat.HeaderText = "Pret Manopera"
        Me.dgvCD_col_Pret2Indexat.Name = "dgvCD_col_Pret2Indexat"
        Me.dgvCD_col_Pret2Indexat.ReadOnly = True
        Me.dgvCD_col_Pret2Indexat.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_Pret2Indexat.ToolTipText = "Pret Manopera"
        Me.dgvCD_col_Pret2Indexat.Visible = False
        Me.dgvCD_col_Pret2Indexat.Width = 75
        '
        'dgvCD_col_Moneda2CuIndex
        '
        Me.dgvCD_col_Moneda2CuIndex.DataPropertyName = "MonedaConvertit"
        Me.dgvCD_col_Moneda2CuIndex.HeaderText = ""
        Me.dgvCD_col_Moneda2CuIndex.Name = "dgvCD_col_Moneda2CuIndex"
        Me.dgvCD_col_Moneda2CuIndex.ToolTipText = "Moneda Pret Manopera Cu Spor"
        Me.dgvCD_col_Moneda2CuIndex.Visible = False
        '
        'dgvCD_col_Pret3
        '
        Me.dgvCD_col_Pret3.DataPropertyName = "Pret3"
        Me.dgvCD_col_Pret3.HeaderText = "Pret Utilaj (neindexat)"
        Me.dgvCD_col_Pret3.Name = "dgvCD_col_Pret3"
        Me.dgvCD_col_Pret3.ReadOnly = True
        Me.dgvCD_col_Pret3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_Pret3.ToolTipText = "Pret Utilaj (neindexat)"
        Me.dgvCD_col_Pret3.Visible = False
        Me.dgvCD_col_Pret3.Width = 75
        '
        'dgvCD_col_Moneda3FaraIndex
        '
        Me.dgvCD_col_Moneda3FaraIndex.DataPropertyName = "Moneda3"
        Me.dgvCD_col_Moneda3FaraIndex.HeaderText = ""
        Me.dgvCD_col_Moneda3FaraIndex.Name = "dgvCD_col_Moneda3FaraIndex"
        Me.dgvCD_col_Moneda3FaraIndex.ReadOnly = True
        Me.dgvCD_col_Moneda3FaraIndex.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_Moneda3FaraIndex.ToolTipText = "Moneda Pret Utilaj Fara Spor"
        Me.dgvCD_col_Moneda3FaraIndex.Visible = False
        Me.dgvCD_col_Moneda3FaraIndex.Width = 40
        '
        'dgvCD_col_Pret3Indexat
        '
        Me.dgvCD_col_Pret3Indexat.DataPropertyName = "Pret3Indexat"
        Me.dgvCD_col_Pret3Indexat.HeaderText = "Pret Utilaj"
        Me.dgvCD_col_Pret3Indexat.Name = "dgvCD_col_Pret3Indexat"
        Me.dgvCD_col_Pret3Indexat.ReadOnly = True
        Me.dgvCD_col_Pret3Indexat.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_Pret3Indexat.ToolTipText = "Pret Utilaj"
        Me.dgvCD_col_Pret3Indexat.Visible = False
        Me.dgvCD_col_Pret3Indexat.Width = 75
        '
        'dgvCD_col_Moneda3CuIndex
        '
        Me.dgvCD_col_Moneda3CuIndex.DataPropertyName = "MonedaConvertit"
        Me.dgvCD_col_Moneda3CuIndex.HeaderText = ""
        Me.dgvCD_col_Moneda3CuIndex.Name = "dgvCD_col_Moneda3CuIndex"
        Me.dgvCD_col_Moneda3CuIndex.ToolTipText = "Moneda Pret Utilaj Cu Spor"
        Me.dgvCD_col_Moneda3CuIndex.Visible = False
        '
        'dgvCD_col_Pret4
        '
        Me.dgvCD_col_Pret4.DataPropertyName = "Pret4"
        Me.dgvCD_col_Pret4.HeaderText = "Pret Transport (neindexat)"
        Me.dgvCD_col_Pret4.Name = "dgvCD_col_Pret4"
        Me.dgvCD_col_Pret4.ReadOnly = True
        Me.dgvCD_col_Pret4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_Pret4.ToolTipText = "Pret Transport (neindexat)"
        Me.dgvCD_col_Pret4.Visible = False
        Me.dgvCD_col_Pret4.Width = 75
        '
        'dgvCD_col_Moneda4FaraIndex
        '
        Me.dgvCD_col_Moneda4FaraIndex.DataPropertyName = "Moneda4"
        Me.dgvCD_col_Moneda4FaraIndex.HeaderText = ""
        Me.dgvCD_col_Moneda4FaraIndex.Name = "dgvCD_col_Moneda4FaraIndex"
        Me.dgvCD_col_Moneda4FaraIndex.ReadOnly = True
        Me.dgvCD_col_Moneda4FaraIndex.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_Moneda4FaraIndex.ToolTipText = "Moneda Pret Transport Fara Spor"
        Me.dgvCD_col_Moneda4FaraIndex.Visible = False
        Me.dgvCD_col_Moneda4FaraIndex.Width = 40
        '
        'dgvCD_col_Pret4Indexat
        '
        Me.dgvCD_col_Pret4Indexat.DataPropertyName = "Pret4Indexat"
        Me.dgvCD_col_Pret4Indexat.HeaderText = "Pret Transport"
        Me.dgvCD_col_Pret4Indexat.Name = "dgvCD_col_Pret4Indexat"
        Me.dgvCD_col_Pret4Indexat.ReadOnly = True
        Me.dgvCD_col_Pret4Indexat.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_Pret4Indexat.ToolTipText = "Pret Transport"
        Me.dgvCD_col_Pret4Indexat.Visible = False
        Me.dgvCD_col_Pret4Indexat.Width = 75
        '
        'dgvCD_col_Moneda4CuIndex
        '
        Me.dgvCD_col_Moneda4CuIndex.DataPropertyName = "MonedaConvertit"
        Me.dgvCD_col_Moneda4CuIndex.HeaderText = ""
        Me.dgvCD_col_Moneda4CuIndex.Name = "dgvCD_col_Moneda4CuIndex"
        Me.dgvCD_col_Moneda4CuIndex.ToolTipText = "Moneda Pret Transport Cu Spor"
        Me.dgvCD_col_Moneda4CuIndex.Visible = False
        Me.dgvCD_col_Moneda4CuIndex.Width = 40
        '
        'dgvCD_col_Pret5
        '
        Me.dgvCD_col_Pret5.DataPropertyName = "Pret5"
        Me.dgvCD_col_Pret5.HeaderText = "Pret Transport Articome TRA (neindexat)"
        Me.dgvCD_col_Pret5.Name = "dgvCD_col_Pret5"
        Me.dgvCD_col_Pret5.ReadOnly = True
        Me.dgvCD_col_Pret5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_Pret5.ToolTipText = "Pret Transport Articome TRA (neindexat)"
        Me.dgvCD_col_Pret5.Visible = False
        Me.dgvCD_col_Pret5.Width = 75
        '
        'dgvCD_col_Moneda5FaraIndex
        '
        Me.dgvCD_col_Moneda5FaraIndex.DataPropertyName = "Moneda5"
        Me.dgvCD_col_Moneda5FaraIndex.HeaderText = ""
        Me.dgvCD_col_Moneda5FaraIndex.Name = "dgvCD_col_Moneda5FaraIndex"
        Me.dgvCD_col_Moneda5FaraIndex.ReadOnly = True
        Me.dgvCD_col_Moneda5FaraIndex.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_Moneda5FaraIndex.ToolTipText = "Moneda Pret Transport Articole TRA Fara Spor"
        Me.dgvCD_col_Moneda5FaraIndex.Visible = False
        Me.dgvCD_col_Moneda5FaraIndex.Width = 40
        '
        'dgvCD_col_Pret5Indexat
        '
        Me.dgvCD_col_Pret5Indexat.DataPropertyName = "Pret5Indexat"
        Me.dgvCD_col_Pret5Indexat.HeaderText = "Pret Transport Articole TRA"
        Me.dgvCD_col_Pret5Indexat.Name = "dgvCD_col_Pret5Indexat"
        Me.dgvCD_col_Pret5Indexat.ReadOnly = True
        Me.dgvCD_col_Pret5Indexat.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_Pret5Indexat.ToolTipText = "Pret Transport Articole TRA"
        Me.dgvCD_col_Pret5Indexat.Visible = False
        Me.dgvCD_col_Pret5Indexat.Width = 75
        '
        'dgvCD_col_Moneda5CuIndex
        '
        Me.dgvCD_col_Moneda5CuIndex.DataPropertyName = "MonedaConvertit"
        Me.dgvCD_col_Moneda5CuIndex.HeaderText = ""
        Me.dgvCD_col_Moneda5CuIndex.Name = "dgvCD_col_Moneda5CuIndex"
        Me.dgvCD_col_Moneda5CuIndex.ReadOnly = True
        Me.dgvCD_col_Moneda5CuIndex.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_Moneda5CuIndex.ToolTipText = "Moneda Pret Transport Articole TRA Cu Spor"
        Me.dgvCD_col_Moneda5CuIndex.Visible = False
        Me.dgvCD_col_Moneda5CuIndex.Width = 40
        '
        'dgvCD_col_Pret6
        '
        Me.dgvCD_col_Pret6.DataPropertyName = "Pret6"
        Me.dgvCD_col_Pret6.HeaderText = "Pret Transport Fraht (neindexat)"
        Me.dgvCD_col_Pret6.Name = "dgvCD_col_Pret6"
        Me.dgvCD_col_Pret6.ReadOnly = True
        Me.dgvCD_col_Pret6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_Pret6.ToolTipText = "Pret Transport Fraht (neindexat)"
        Me.dgvCD_col_Pret6.Visible = False
        Me.dgvCD_col_Pret6.Width = 75
        '
        'dgvCD_col_Moneda6FaraIndex
        '
        Me.dgvCD_col_Moneda6FaraIndex.DataPropertyName = "Moneda6"
        Me.dgvCD_col_Moneda6FaraIndex.HeaderText = ""
        Me.dgvCD_col_Moneda6FaraIndex.Name = "dgvCD_col_Moneda6FaraIndex"
        Me.dgvCD_col_Moneda6FaraIndex.ReadOnly = True
        Me.dgvCD_col_Moneda6FaraIndex.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_Moneda6FaraIndex.ToolTipText = "Moneda Pret Transport Fraht Fara Spor"
        Me.dgvCD_col_Moneda6FaraIndex.Visible = False
        Me.dgvCD_col_Moneda6FaraIndex.Width = 40
        '
        'dgvCD_col_Pret6Indexat
        '
        Me.dgvCD_col_Pret6Indexat.DataPropertyName = "Pret6Indexat"
        Me.dgvCD_col_Pret6Indexat.HeaderText = "Pret Transport Fraht"
        Me.dgvCD_col_Pret6Indexat.Name = "dgvCD_col_Pret6Indexat"
        Me.dgvCD_col_Pret6Indexat.ReadOnly = True
        Me.dgvCD_col_Pret6Indexat.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_Pret6Indexat.ToolTipText = "Pret Transport Fraht"
        Me.dgvCD_col_Pret6Indexat.Visible = False
        Me.dgvCD_col_Pret6Indexat.Width = 75
        '
        'dgvCD_col_Moneda6CuIndex
        '
        Me.dgvCD_col_Moneda6CuIndex.DataPropertyName = "MonedaConvertit"
        Me.dgvCD_col_Moneda6CuIndex.HeaderText = ""
        Me.dgvCD_col_Moneda6CuIndex.Name = "dgvCD_col_Moneda6CuIndex"
        Me.dgvCD_col_Moneda6CuIndex.ReadOnly = True
        Me.dgvCD_col_Moneda6CuIndex.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_Moneda6CuIndex.ToolTipText = "Moneda Pret Transport Fraht Cu Spor"
        Me.dgvCD_col_Moneda6CuIndex.Visible = False
        Me.dgvCD_col_Moneda6CuIndex.Width = 40
        '
        'dgvCD_col_PretUnitarTransportSantierGrupResursa
        '
        Me.dgvCD_col_PretUnitarTransportSantierGrupResursa.DataPropertyName = "PretUnitarTransportSantierGrupResursa"
        Me.dgvCD_col_PretUnitarTransportSantierGrupResursa.HeaderText = "Pret Transport Santier"
        Me.dgvCD_col_PretUnitarTransportSantierGrupResursa.Name = "dgvCD_col_PretUnitarTransportSantierGrupResursa"
        Me.dgvCD_col_PretUnitarTransportSantierGrupResursa.ReadOnly = True
        Me.dgvCD_col_PretUnitarTransportSantierGrupResursa.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_PretUnitarTransportSantierGrupResursa.ToolTipText = "Pret Transport Santier"
        Me.dgvCD_col_PretUnitarTransportSantierGrupResursa.Visible = False
        Me.dgvCD_col_PretUnitarTransportSantierGrupResursa.Width = 75
        '
        'dgvCD_col_Pret7
        '
        Me.dgvCD_col_Pret7.DataPropertyName = "Pret7"
        Me.dgvCD_col_Pret7.HeaderText = "Pret Transport Santier (neindexat)"
        Me.dgvCD_col_Pret7.Name = "dgvCD_col_Pret7"
        Me.dgvCD_col_Pret7.ReadOnly = True
        Me.dgvCD_col_Pret7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_Pret7.ToolTipText = "Pret Transport Santier (neindexat)"
        Me.dgvCD_col_Pret7.Visible = False
        Me.dgvCD_col_Pret7.Width = 75
        '
        'dgvCD_col_Moneda7FaraIndex
        '
        Me.dgvCD_col_Moneda7FaraIndex.DataPropertyName = "Moneda7"
        Me.dgvCD_col_Moneda7FaraIndex.HeaderText = ""
        Me.dgvCD_col_Moneda7FaraIndex.Name = "dgvCD_col_Moneda7FaraIndex"
        Me.dgvCD_col_Moneda7FaraIndex.ReadOnly = True
        Me.dgvCD_col_Moneda7FaraIndex.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_Moneda7FaraIndex.ToolTipText = "Moneda Pret Transport Santier Fara Spor"
        Me.dgvCD_col_Moneda7FaraIndex.Visible = False
        Me.dgvCD_col_Moneda7FaraIndex.Width = 40
        '
        'dgvCD_col_Pret7Indexat
        '
        Me.dgvCD_col_Pret7Indexat.DataPropertyName = "Pret7Indexat"
        Me.dgvCD_col_Pret7Indexat.HeaderText = "Pret Transport Santier"
        Me.dgvCD_col_Pret7Indexat.Name = "dgvCD_col_Pret7Indexat"
        Me.dgvCD_col_Pret7Indexat.ReadOnly = True
        Me.dgvCD_col_Pret7Indexat.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_Pret7Indexat.ToolTipText = "Pret Transport Santier"
        Me.dgvCD_col_Pret7Indexat.Visible = False
        Me.dgvCD_col_Pret7Indexat.Width = 75
        '
        'dgvCD_col_Moneda7CuIndex
        '
        Me.dgvCD_col_Moneda7CuIndex.DataPropertyName = "MonedaConvertit"
        Me.dgvCD_col_Moneda7CuIndex.HeaderText = ""
        Me.dgvCD_col_Moneda7CuIndex.Name = "dgvCD_col_Moneda7CuIndex"
        Me.dgvCD_col_Moneda7CuIndex.ReadOnly = True
        Me.dgvCD_col_Moneda7CuIndex.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_Moneda7CuIndex.ToolTipText = "Moneda Pret Transport Santier Cu Spor"
        Me.dgvCD_col_Moneda7CuIndex.Visible = False
        Me.dgvCD_col_Moneda7CuIndex.Width = 40
        '
        'dgvCD_col_PretUnitarIndexat
        '
        Me.dgvCD_col_PretUnitarIndexat.DataPropertyName = "PretUnitar"
        Me.dgvCD_col_PretUnitarIndexat.HeaderText = "Pret Unitar"
        Me.dgvCD_col_PretUnitarIndexat.Name = "dgvCD_col_PretUnitarIndexat"
        Me.dgvCD_col_PretUnitarIndexat.ReadOnly = True
        Me.dgvCD_col_PretUnitarIndexat.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_PretUnitarIndexat.ToolTipText = "Pret Unitar"
        Me.dgvCD_col_PretUnitarIndexat.Visible = False
        Me.dgvCD_col_PretUnitarIndexat.Width = 75
        '
        'dgvCD_col_MonedaUnitarIndexat
        '
        Me.dgvCD_col_MonedaUnitarIndexat.DataPropertyName = "MonedaConvertit"
        Me.dgvCD_col_MonedaUnitarIndexat.HeaderText = ""
        Me.dgvCD_col_MonedaUnitarIndexat.Name = "dgvCD_col_MonedaUnitarIndexat"
        Me.dgvCD_col_MonedaUnitarIndexat.ToolTipText = "Moneda Pret Unitar Cu Spor"
        Me.dgvCD_col_MonedaUnitarIndexat.Visible = False
        '
        'dgvCD_col_PretTotal
        '
        Me.dgvCD_col_PretTotal.DataPropertyName = "PretTotal"
        Me.dgvCD_col_PretTotal.HeaderText = "Pret Total"
        Me.dgvCD_col_PretTotal.Name = "dgvCD_col_PretTotal"
        Me.dgvCD_col_PretTotal.ReadOnly = True
        Me.dgvCD_col_PretTotal.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_PretTotal.ToolTipText = "Pret Total"
        Me.dgvCD_col_PretTotal.Visible = False
        '
        'dgvCD_col_PretTotal1
        '
        Me.dgvCD_col_PretTotal1.DataPropertyName = "PretTotal1"
        Me.dgvCD_col_PretTotal1.HeaderText = "Pret Total Materiale"
        Me.dgvCD_col_PretTotal1.Name = "dgvCD_col_PretTotal1"
        Me.dgvCD_col_PretTotal1.ReadOnly = True
        Me.dgvCD_col_PretTotal1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_PretTotal1.ToolTipText = "Pret Total Materiale"
        Me.dgvCD_col_PretTotal1.Visible = False
        '
        'dgvCD_col_PretTotal2
        '
        Me.dgvCD_col_PretTotal2.DataPropertyName = "PretTotal2"
        Me.dgvCD_col_PretTotal2.HeaderText = "Pret Total Manopera"
        Me.dgvCD_col_PretTotal2.Name = "dgvCD_col_PretTotal2"
        Me.dgvCD_col_PretTotal2.ReadOnly = True
        Me.dgvCD_col_PretTotal2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_PretTotal2.ToolTipText = "Pret Total Manopera"
        Me.dgvCD_col_PretTotal2.Visible = False
        '
        'dgvCD_col_PretTotal3
        '
        Me.dgvCD_col_PretTotal3.DataPropertyName = "PretTotal3"
        Me.dgvCD_col_PretTotal3.HeaderText = "Pret Total Utilaje"
        Me.dgvCD_col_PretTotal3.Name = "dgvCD_col_PretTotal3"
        Me.dgvCD_col_PretTotal3.ReadOnly = True
        Me.dgvCD_col_PretTotal3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_PretTotal3.ToolTipText = "Pret Total Utilaje"
        Me.dgvCD_col_PretTotal3.Visible = False
        '
        'dgvCD_col_PretTotal4
        '
        Me.dgvCD_col_PretTotal4.DataPropertyName = "PretTotal4"
        Me.dgvCD_col_PretTotal4.HeaderText = "Pret Total Transport"
        Me.dgvCD_col_PretTotal4.Name = "dgvCD_col_PretTotal4"
        Me.dgvCD_col_PretTotal4.ReadOnly = True
        Me.dgvCD_col_PretTotal4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_PretTotal4.ToolTipText = "Pret Total Transport"
        Me.dgvCD_col_PretTotal4.Visible = False
        '
        'dgvCD_col_PretTotal5
        '
        Me.dgvCD_col_PretTotal5.DataPropertyName = "PretTotal5"
        Me.dgvCD_col_PretTotal5.HeaderText = "Pret Total Transport Articole TRA"
        Me.dgvCD_col_PretTotal5.Name = "dgvCD_col_PretTotal5"
        Me.dgvCD_col_PretTotal5.ReadOnly = True
        Me.dgvCD_col_PretTotal5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_PretTotal5.ToolTipText = "Pret Total Transport Articole TRA"
        Me.dgvCD_col_PretTotal5.Visible = False
        '
        'dgvCD_col_PretTotal6
        '
        Me.dgvCD_col_PretTotal6.DataPropertyName = "PretTotal6"
        Me.dgvCD_col_PretTotal6.HeaderText = "Pret Total Transport Fraht"
        Me.dgvCD_col_PretTotal6.Name = "dgvCD_col_PretTotal6"
        Me.dgvCD_col_PretTotal6.ReadOnly = True
        Me.dgvCD_col_PretTotal6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_PretTotal6.ToolTipText = "Pret Total Transport Fraht" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.dgvCD_col_PretTotal6.Visible = False
        '
        'dgvCD_col_PretTotal7
        '
        Me.dgvCD_col_PretTotal7.DataPropertyName = "PretTotal7"
        Me.dgvCD_col_PretTotal7.HeaderText = "Pret Total Transport Santier"
        Me.dgvCD_col_PretTotal7.Name = "dgvCD_col_PretTotal7"
        Me.dgvCD_col_PretTotal7.ReadOnly = True
        Me.dgvCD_col_PretTotal7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_PretTotal7.ToolTipText = "Pret Total Transport Santier" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.dgvCD_col_PretTotal7.Visible = False
        '
        'dgvCD_col_NumarPuncte
        '
        Me.dgvCD_col_NumarPuncte.DataPropertyName = "NumarPuncte"
        Me.dgvCD_col_NumarPuncte.HeaderText = "Numar Puncte"
        Me.dgvCD_col_NumarPuncte.Name = "dgvCD_col_NumarPuncte"
        Me.dgvCD_col_NumarPuncte.ReadOnly = True
        Me.dgvCD_col_NumarPuncte.Visible = False
        Me.dgvCD_col_NumarPuncte.Width = 75
        '
        'dgvCD_col_TotalNumarPuncte
        '
        Me.dgvCD_col_TotalNumarPuncte.DataPropertyName = "TotalNumarPuncte"
        Me.dgvCD_col_TotalNumarPuncte.HeaderText = "Total Numar Puncte"
        Me.dgvCD_col_TotalNumarPuncte.Name = "dgvCD_col_TotalNumarPuncte"
        Me.dgvCD_col_TotalNumarPuncte.ReadOnly = True
        Me.dgvCD_col_TotalNumarPuncte.Visible = False
        Me.dgvCD_col_TotalNumarPuncte.Width = 75
        '
        'dgvCD_col_ValoarePunct
        '
        Me.dgvCD_col_ValoarePunct.DataPropertyName = "ValoarePunct"
        Me.dgvCD_col_ValoarePunct.HeaderText = "Valoare Punct"
        Me.dgvCD_col_ValoarePunct.Name = "dgvCD_col_ValoarePunct"
        Me.dgvCD_col_ValoarePunct.ReadOnly = True
        Me.dgvCD_col_ValoarePunct.Visible = False
        '
        'dgvCD_col_TotalValoarePuncte
        '
        Me.dgvCD_col_TotalValoarePuncte.DataPropertyName = "TotalValoarePuncte"
        Me.dgvCD_col_TotalValoarePuncte.HeaderText = "Total Valoare Puncte"
        Me.dgvCD_col_TotalValoarePuncte.Name = "dgvCD_col_TotalValoarePuncte"
        Me.dgvCD_col_TotalValoarePuncte.ReadOnly = True
        Me.dgvCD_col_TotalValoarePuncte.Visible = False
        '
        'dgvCD_col_MonedaTotal
        '
        Me.dgvCD_col_MonedaTotal.DataPropertyName = "MonedaConvertit"
        Me.dgvCD_col_MonedaTotal.HeaderText = ""
        Me.dgvCD_col_MonedaTotal.Name = "dgvCD_col_MonedaTotal"
        Me.dgvCD_col_MonedaTotal.ReadOnly = True
        Me.dgvCD_col_MonedaTotal.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvCD_col_MonedaTotal.ToolTipText = "Moneda Pret Total"
        Me.dgvCD_col_MonedaTotal.Visible = False
        Me.dgvCD_col_MonedaTotal.Width = 40
        '
        'dgvCD_col_Pondere
        '
        Me.dgvCD_col_Pondere.DataPropertyName = "Pondere"
        Me.dgvCD_col_Pondere.HeaderText = "Pondere"
        Me.dgvCD_col_Pondere.Name = "dgvCD_col_Pondere"
        Me.dgvCD_col_Pondere.ReadOnly = True
        Me.dgvCD_col_Pondere.Visible = False
        '
        'dgvCD_col_NotaSubsol
        '
        Me.dgvCD_col_NotaSubsol.DataPropertyName = "NotaSubsol"
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvCD_col_NotaSubsol.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgvCD_col_NotaSubsol.HeaderText = "Note de subsol"
        Me.dgvCD_col_NotaSubsol.Name = "dgvCD_col_NotaSubsol"
        Me.dgvCD_col_NotaSubsol.ToolTipText = "Note de subsol"
        Me.dgvCD_col_NotaSubsol.Visible = False
        Me.dgvCD_col_NotaSubsol.Width = 250
        '
        'dgvCD_col_ObservatiiInterne
        '
        Me.dgvCD_col_ObservatiiInterne.DataPropertyName = "ObservatiiInterne"
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvCD_col_ObservatiiInterne.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvCD_col_ObservatiiInterne.HeaderText = "Observatii Interne"
        Me.dgvCD_col_ObservatiiInterne.Name = "dgvCD_col_ObservatiiInterne"
        Me.dgvCD_col_ObservatiiInterne.ToolTipText = "Observatii Interne"
        Me.dgvCD_col_ObservatiiInterne.Visible = False
        Me.dgvCD_col_ObservatiiInterne.Width = 250
        '
        'dgvCD_col_AfisNoteSubsol
        '
        Me.dgvCD_col_AfisNoteSubsol.HeaderText = ""
        Me.dgvCD_col_AfisNoteSubsol.Name = "dgvCD_col_AfisNoteSubsol"
        Me.dgvCD_col_AfisNoteSubsol.Text = "..."
        Me.dgvCD_col_AfisNoteSubsol.Visible = False
        Me.dgvCD_col_AfisNoteSubsol.Width = 20
        '
        'dgvCD_col_Explicitat
        '
        Me.dgvCD_col_Explicitat.DataPropertyName = "Explicitat"
        Me.dgvCD_col_Explicitat.HeaderText = "Expl"
        Me.dgvCD_col_Explicitat.Name = "dgvCD_col_Explicitat"
        Me.dgvCD_col_Explicitat.ReadOnly = True
        Me.dgvCD_col_Explicitat.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvCD_col_Explicitat.ToolTipText = "Explicitat"
        Me.dgvCD_col_Explicitat.Visible = False
        Me.dgvCD_col_Explicitat.Width = 30
        '
        'splitterRecap
        '
        Me.splitterRecap.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.splitterRecap.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.splitterRecap.Location = New System.Drawing.Point(0, 163)
        Me.splitterRecap.Name = "splitterRecap"
        Me.splitterRecap.Size = New System.Drawing.Size(1545, 7)
        Me.splitterRecap.TabIndex = 97
        Me.splitterRecap.TabStop = False
        Me.splitterRecap.Visible = False
        '
        'splitterTotaluri
        '
        Me.splitterTotaluri.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.splitterTotaluri.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.splitterTotaluri.Location = New System.Drawing.Point(0, 274)
        Me.splitterTotaluri.Name = "splitterTotaluri"
        Me.splitterTotaluri.Size = New System.Drawing.Size(1545, 6)
        Me.splitterTotaluri.TabIndex = 96
        Me.splitterTotaluri.TabStop = False
        Me.splitterTotaluri.Visible = False
        '
        'panTotaluri
        '
        Me.panTotaluri.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panTotaluri.Controls.Add(Me.dgvTotaluri)
        Me.panTotaluri.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panTotaluri.Location = New System.Drawing.Point(0, 280)
        Me.panTotaluri.MinimumSize = New System.Drawing.Size(0, 85)
        Me.panTotaluri.Name = "panTotaluri"
        Me.panTotaluri.Size = New System.Drawing.Size(1545, 85)
        Me.panTotaluri.TabIndex = 94
        Me.panTotaluri.Visible = False
        '
        'dgvTotaluri
        '
        Me.dgvTotaluri.AfiseazaButonExport = True
        Me.dgvTotaluri.AfiseazaButonExportPermanent = False
        Me.dgvTotaluri.AllowUserToAddRows = False
        Me.dgvTotaluri.AllowUserToDeleteRows = False
        Me.dgvTotaluri.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvTotaluri.AutoGerenareColoane = True
        Me.dgvTotaluri.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgvTotaluri.AvansarelaUrmatoareaCelulaDinGridDupaEditare = False
        Me.dgvTotaluri.BackgroundColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvTotaluri.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvTotaluri.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvTotaluri.ContextMenuStrip = Me.cmsTotaluri
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvTotaluri.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgvTotaluri.GridColor = System.Drawing.Color.Gray
        Me.dgvTotaluri.Location = New System.Drawing.Point(8, 5)
        Me.dgvTotaluri.Name = "dgvTotaluri"
        Me.dgvTotaluri.PermiteEditareaMultipla = False
        Me.dgvTotaluri.ReadOnly = True
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvTotaluri.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgvTotaluri.RowHeadersVisible = False
        Me.dgvTotaluri.Size = New System.Drawing.Size(1526, 70)
        Me.dgvTotaluri.TabIndex = 154
        '
        'splitterActualizare
        '
        Me.splitterActualizare.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.splitterActualizare.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.splitterActualizare.Location = New System.Drawing.Point(0, 365)
        Me.splitterActualizare.Name = "splitterActualizare"
        Me.splitterActualizare.Size = New System.Drawing.Size(1545, 6)
        Me.splitterActualizare.TabIndex = 95
        Me.splitterActualizare.TabStop = False
        Me.splitterActualizare.Visible = False
        '
        'pnlDecontareActualizari
        '
        Me.pnlDecontareActualizari.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlDecontareActualizari.Controls.Add(Me.chkDecontTotalCuTVA)
        Me.pnlDecontareActualizari.Controls.Add(Me.chkDecontTotalCuSporDeviz)
        Me.pnlDecontareActualizari.Controls.Add(Me.chkDecontTotalCuRecap)
        Me.pnlDecontareActualizari.Controls.Add(Me.txtActualizareRealizat)
        Me.pnlDecontareActualizari.Controls.Add(Me.Label72)
        Me.pnlDecontareActualizari.Controls.Add(Me.Label8)
        Me.pnlDecontareActualizari.Controls.Add(Me.txtActualizareValoareDecont)
        Me.pnlDecontareActualizari.Controls.Add(Me.btnActualizareParametriDecont)
        Me.pnlDecontareActualizari.Controls.Add(Me.panDecontActualizarePretFerm)
        Me.pnlDecontareActualizari.Controls.Add(Me.panDecontActualizareEuro)
        Me.pnlDecontareActualizari.Controls.Add(Me.panDecontActualizazrePolinomial)
        Me.pnlDecontareActualizari.Controls.Add(Me.panDecontActualizareCAEN)
        Me.pnlDecontareActualizari.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlDecontareActualizari.Location = New System.Drawing.Point(0, 371)
        Me.pnlDecontareActualizari.Name = "pnlDecontareActualizari"
        Me.pnlDecontareActualizari.Size = New System.Drawing.Size(1545, 112)
        Me.pnlDecontareActualizari.TabIndex = 91
        Me.pnlDecontareActualizari.Visible = False
        '
        'chkDecontTotalCuTVA
        '
        Me.chkDecontTotalCuTVA.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.chkDecontTotalCuTVA.AutoSize = True
        Me.chkDecontTotalCuTVA.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkDecontTotalCuTVA.Location = New System.Drawing.Point(376, 53)
        Me.chkDecontTotalCuTVA.Name = "chkDecontTotalCuTVA"
        Me.chkDecontTotalCuTVA.Size = New System.Drawing.Size(63, 17)
        Me.chkDecontTotalCuTVA.TabIndex = 157
        Me.chkDecontTotalCuTVA.Text = "Cu TVA"
        Me.chkDecontTotalCuTVA.UseVisualStyleBackColor = True
        '
        'chkDecontTotalCuSporDeviz
        '
        Me.chkDecontTotalCuSporDeviz.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.chkDecontTotalCuSporDeviz.AutoSize = True
        Me.chkDecontTotalCuSporDeviz.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkDecontTotalCuSporDeviz.Checked = True
        Me.chkDecontTotalCuSporDeviz.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDecontTotalCuSporDeviz.Location = New System.Drawing.Point(344, 24)
        Me.chkDecontTotalCuSporDeviz.Name = "chkDecontTotalCuSporDeviz"
        Me.chkDecontTotalCuSporDeviz.Size = New System.Drawing.Size(94, 17)
        Me.chkDecontTotalCuSporDeviz.TabIndex = 156
        Me.chkDecontTotalCuSporDeviz.Text = "Cu Spor Deviz"
        Me.chkDecontTotalCuSporDeviz.UseVisualStyleBackColor = True
        '
        'chkDecontTotalCuRecap
        '
        Me.chkDecontTotalCuRecap.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.chkDecontTotalCuRecap.AutoSize = True
        Me.chkDecontTotalCuRecap.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkDecontTotalCuRecap.Checked = True
        Me.chkDecontTotalCuRecap.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDecontTotalCuRecap.Location = New System.Drawing.Point(334, 39)
        Me.chkDecontTotalCuRecap.Name = "chkDecontTotalCuRecap"
        Me.chkDecontTotalCuRecap.Size = New System.Drawing.Size(104, 17)
        Me.chkDecontTotalCuRecap.TabIndex = 155
        Me.chkDecontTotalCuRecap.Text = "Cu Recapitulatie"
        Me.chkDecontTotalCuRecap.UseVisualStyleBackColor = True
        '
        'txtActualizareRealizat
        '
        Me.txtActualizareRealizat.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtActualizareRealizat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtActualizareRealizat.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActualizareRealizat.ForeColor = System.Drawing.Color.Black
        Me.txtActualizareRealizat.Location = New System.Drawing.Point(449, 44)
        Me.txtActualizareRealizat.Name = "txtActualizareRealizat"
        Me.txtActualizareRealizat.NumberFormat = ""
        Me.txtActualizareRealizat.ReadOnly = True
        Me.txtActualizareRealizat.Size = New System.Drawing.Size(128, 20)
        Me.txtActualizareRealizat.TabIndex = 26
        Me.txtActualizareRealizat.Text = "0"
        Me.txtActualizareRealizat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtActualizareRealizat.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label72
        '
        Me.Label72.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label72.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label72.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label72.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.Black
        Me.Label72.Location = New System.Drawing.Point(449, 25)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(128, 20)
        Me.Label72.TabIndex = 25
        Me.Label72.Text = "ACTUAL"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(1078, 25)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(129, 20)
        Me.Label8.TabIndex = 85
        Me.Label8.Text = "Valoarea actualizata"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtActualizareValoareDecont
        '
        Me.txtActualizareValoareDecont.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtActualizareValoareDecont.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtActualizareValoareDecont.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtActualizareValoareDecont.ForeColor = System.Drawing.Color.Black
        Me.txtActualizareValoareDecont.Location = New System.Drawing.Point(1078, 44)
        Me.txtActualizareValoareDecont.Name = "txtActualizareValoareDecont"
        Me.txtActualizareValoareDecont.NumberFormat = ""
        Me.txtActualizareValoareDecont.ReadOnly = True
        Me.txtActualizareValoareDecont.Size = New System.Drawing.Size(129, 20)
        Me.txtActualizareValoareDecont.TabIndex = 86
        Me.txtActualizareValoareDecont.Text = "0"
        Me.txtActualizareValoareDecont.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtActualizareValoareDecont.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'btnActualizareParametriDecont
        '
        Me.btnActualizareParametriDecont.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnActualizareParametriDecont.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnActualizareParametriDecont.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnActualizareParametriDecont.Location = New System.Drawing.Point(1078, 71)
        Me.btnActualizareParametriDecont.Name = "btnActualizareParametriDecont"
        Me.btnActualizareParametriDecont.Size = New System.Drawing.Size(129, 23)
        Me.btnActualizareParametriDecont.TabIndex = 57
        Me.btnActualizareParametriDecont.Text = "Detalii Actualizare"
        Me.btnActualizareParametriDecont.UseVisualStyleBackColor = True
        '
        'panDecontActualizareEuro
        '
        Me.panDecontActualizareEuro.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.panDecontActualizareEuro.Controls.Add(Me.btnActualizareCursSelCursDecont)
        Me.panDecontActualizareEuro.Controls.Add(Me.dtpActualizareEuroDataCursDecont)
        Me.panDecontActualizareEuro.Controls.Add(Me.dtpActualizareEuroDataCursOferta)
        Me.panDecontActualizareEuro.Controls.Add(Me.Label57)
        Me.panDecontActualizareEuro.Controls.Add(Me.Label59)
        Me.panDecontActualizareEuro.Controls.Add(Me.Label58)
        Me.panDecontActualizareEuro.Controls.Add(Me.Label60)
        Me.panDecontActualizareEuro.Controls.Add(Me.txtActualizareEuroCursDecont)
        Me.panDecontActualizareEuro.Controls.Add(Me.Label61)
        Me.panDecontActualizareEuro.Controls.Add(Me.txtActualizareEuroDiferentaCurs)
        Me.panDecontActualizareEuro.Controls.Add(Me.txtActualizareEuroCursOferta)
        Me.panDecontActualizareEuro.Location = New System.Drawing.Point(587, 3)
        Me.panDecontActualizareEuro.Name = "panDecontActualizareEuro"
        Me.panDecontActualizareEuro.Size = New System.Drawing.Size(485, 89)
        Me.panDecontActualizareEuro.TabIndex = 150
        Me.panDecontActualizareEuro.Visible = False
        '
        'btnActualizareCursSelCursDecont
        '
        Me.btnActualizareCursSelCursDecont.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnActualizareCursSelCursDecont.BackColor = System.Drawing.SystemColors.Control
        Me.btnActualizareCursSelCursDecont.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnActualizareCursSelCursDecont.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnActualizareCursSelCursDecont.Location = New System.Drawing.Point(298, 24)
        Me.btnActualizareCursSelCursDecont.Name = "btnActualizareCursSelCursDecont"
        Me.btnActualizareCursSelCursDecont.Size = New System.Drawing.Size(32, 18)
        Me.btnActualizareCursSelCursDecont.TabIndex = 87
        Me.btnActualizareCursSelCursDecont.Text = ". . ."
        Me.btnActualizareCursSelCursDecont.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnActualizareCursSelCursDecont.UseVisualStyleBackColor = False
        '
        'dtpActualizareEuroDataCursDecont
        '
        Me.dtpActualizareEuroDataCursDecont.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.dtpActualizareEuroDataCursDecont.CalendarFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpActualizareEuroDataCursDecont.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dtpActualizareEuroDataCursDecont.CalendarTrailingForeColor = System.Drawing.Color.Silver
        Me.dtpActualizareEuroDataCursDecont.CustomFormat = ""
        Me.dtpActualizareEuroDataCursDecont.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpActualizareEuroDataCursDecont.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpActualizareEuroDataCursDecont.Location = New System.Drawing.Point(180, 62)
        Me.dtpActualizareEuroDataCursDecont.Name = "dtpActualizareEuroDataCursDecont"
        Me.dtpActualizareEuroDataCursDecont.Size = New System.Drawing.Size(151, 22)
        Me.dtpActualizareEuroDataCursDecont.TabIndex = 86
        Me.dtpActualizareEuroDataCursDecont.Value = New Date(2004, 6, 23, 0, 0, 0, 0)
        '
        'dtpActualizareEuroDataCursOferta
        '
        Me.dtpActualizareEuroDataCursOferta.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.dtpActualizareEuroDataCursOferta.CalendarFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpActualizareEuroDataCursOferta.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dtpActualizareEuroDataCursOferta.CalendarTrailingForeColor = System.Drawing.Color.Silver
        Me.dtpActualizareEuroDataCursOferta.CustomFormat = ""
        Me.dtpActualizareEuroDataCursOferta.Enabled = False
        Me.dtpActualizareEuroDataCursOferta.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpActualizareEuroDataCursOferta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpActualizareEuroDataCursOferta.Location = New System.Drawing.Point(29, 62)
        Me.dtpActualizareEuroDataCursOferta.Name = "dtpActualizareEuroDataCursOferta"
        Me.dtpActualizareEuroDataCursOferta.Size = New System.Drawing.Size(151, 22)
        Me.dtpActualizareEuroDataCursOferta.TabIndex = 85
        Me.dtpActualizareEuroDataCursOferta.Value = New Date(2004, 6, 23, 0, 0, 0, 0)
        '
        'Label57
        '
        Me.Label57.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label57.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label57.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.Black
        Me.Label57.Location = New System.Drawing.Point(29, 8)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(427, 16)
        Me.Label57.TabIndex = 84
        Me.Label57.Text = "Curs Euro"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label59
        '
        Me.Label59.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label59.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label59.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label59.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.Black
        Me.Label59.Location = New System.Drawing.Point(431, 42)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(25, 20)
        Me.Label59.TabIndex = 83
        Me.Label59.Text = "%"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label58
        '
        Me.Label58.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label58.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label58.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.Black
        Me.Label58.Location = New System.Drawing.Point(180, 23)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(151, 20)
        Me.Label58.TabIndex = 36
        Me.Label58.Text = "DECONTARE        "
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label60
        '
        Me.Label60.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label60.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label60.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label60.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.Black
        Me.Label60.Location = New System.Drawing.Point(29, 23)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(151, 20)
        Me.Label60.TabIndex = 32
        Me.Label60.Text = "OFERTARE"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtActualizareEuroCursDecont
        '
        Me.txtActualizareEuroCursDecont.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtActualizareEuroCursDecont.BackColor = System.Drawing.Color.White
        Me.txtActualizareEuroCursDecont.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtActualizareEuroCursDecont.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActualizareEuroCursDecont.ForeColor = System.Drawing.Color.Black
        Me.txtActualizareEuroCursDecont.Location = New System.Drawing.Point(180, 42)
        Me.txtActualizareEuroCursDecont.Name = "txtActualizareEuroCursDecont"
        Me.txtActualizareEuroCursDecont.NumberFormat = ""
        Me.txtActualizareEuroCursDecont.Size = New System.Drawing.Size(151, 20)
        Me.txtActualizareEuroCursDecont.TabIndex = 37
        Me.txtActualizareEuroCursDecont.Text = "0"
        Me.txtActualizareEuroCursDecont.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtActualizareEuroCursDecont.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label61
        '
        Me.Label61.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label61.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label61.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.Black
        Me.Label61.Location = New System.Drawing.Point(331, 23)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(125, 20)
        Me.Label61.TabIndex = 34
        Me.Label61.Text = "DIFERENTA"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtActualizareEuroDiferentaCurs
        '
        Me.txtActualizareEuroDiferentaCurs.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtActualizareEuroDiferentaCurs.BackColor = System.Drawing.Color.White
        Me.txtActualizareEuroDiferentaCurs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtActualizareEuroDiferentaCurs.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActualizareEuroDiferentaCurs.ForeColor = System.Drawing.Color.Black
        Me.txtActualizareEuroDiferentaCurs.Location = New System.Drawing.Point(331, 42)
        Me.txtActualizareEuroDiferentaCurs.Name = "txtActualizareEuroDiferentaCurs"
        Me.txtActualizareEuroDiferentaCurs.NumberFormat = ""
        Me.txtActualizareEuroDiferentaCurs.ReadOnly = True
        Me.txtActualizareEuroDiferentaCurs.Size = New System.Drawing.Size(100, 20)
        Me.txtActualizareEuroDiferentaCurs.TabIndex = 35
        Me.txtActualizareEuroDiferentaCurs.Text = "0"
        Me.txtActualizareEuroDiferentaCurs.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtActualizareEuroDiferentaCurs.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtActualizareEuroCursOferta
        '
        Me.txtActualizareEuroCursOferta.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtActualizareEuroCursOferta.BackColor = System.Drawing.Color.White
        Me.txtActualizareEuroCursOferta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtActualizareEuroCursOferta.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActualizareEuroCursOferta.ForeColor = System.Drawing.Color.Black
        Me.txtActualizareEuroCursOferta.Location = New System.Drawing.Point(29, 42)
        Me.txtActualizareEuroCursOferta.Name = "txtActualizareEuroCursOferta"
        Me.txtActualizareEuroCursOferta.NumberFormat = ""
        Me.txtActualizareEuroCursOferta.ReadOnly = True
        Me.txtActualizareEuroCursOferta.Size = New System.Drawing.Size(151, 20)
        Me.txtActualizareEuroCursOferta.TabIndex = 33
        Me.txtActualizareEuroCursOferta.Text = "0"
        Me.txtActualizareEuroCursOferta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtActualizareEuroCursOferta.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'panDecontActualizazrePolinomial
        '
        Me.panDecontActualizazrePolinomial.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.panDecontActualizazrePolinomial.Controls.Add(Me.Label75)
        Me.panDecontActualizazrePolinomial.Controls.Add(Me.Label74)
        Me.panDecontActualizazrePolinomial.Controls.Add(Me.Label73)
        Me.panDecontActualizazrePolinomial.Controls.Add(Me.Label35)
        Me.panDecontActualizazrePolinomial.Controls.Add(Me.btnModifPretMatLista)
        Me.panDecontActualizazrePolinomial.Controls.Add(Me.btnCalculPolin)
        Me.panDecontActualizazrePolinomial.Controls.Add(Me.txtActualizarePolinK4)
        Me.panDecontActualizazrePolinomial.Controls.Add(Me.Label81)
        Me.panDecontActualizazrePolinomial.Controls.Add(Me.Label78)
        Me.panDecontActualizazrePolinomial.Controls.Add(Me.txtActualizarePolinDiferenta)
        Me.panDecontActualizazrePolinomial.Controls.Add(Me.txtActualizarePolinK3)
        Me.panDecontActualizazrePolinomial.Controls.Add(Me.txtActualizarePolinA1)
        Me.panDecontActualizazrePolinomial.Controls.Add(Me.Label84)
        Me.panDecontActualizazrePolinomial.Controls.Add(Me.Label79)
        Me.panDecontActualizazrePolinomial.Controls.Add(Me.Label76)
        Me.panDecontActualizazrePolinomial.Controls.Add(Me.txtActualizarePolinA2)
        Me.panDecontActualizazrePolinomial.Controls.Add(Me.Label83)
        Me.panDecontActualizazrePolinomial.Controls.Add(Me.txtActualizarePolinK2)
        Me.panDecontActualizazrePolinomial.Controls.Add(Me.txtActualizarePolinA3)
        Me.panDecontActualizazrePolinomial.Controls.Add(Me.txtActualizarePolinK1)
        Me.panDecontActualizazrePolinomial.Controls.Add(Me.Label80)
        Me.panDecontActualizazrePolinomial.Controls.Add(Me.txtActualizarePolinA4)
        Me.panDecontActualizazrePolinomial.Controls.Add(Me.Label82)
        Me.panDecontActualizazrePolinomial.Location = New System.Drawing.Point(587, 3)
        Me.panDecontActualizazrePolinomial.Name = "panDecontActualizazrePolinomial"
    End Sub
End Class
