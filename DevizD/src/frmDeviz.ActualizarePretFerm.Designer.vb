Partial Class frmDeviz
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmsSporConsumContainer As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmsPretUnitarFaraSporDetaliatContainer As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmsPretUnitarCuSporDetaliatContainer As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmsIndexContainer As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiAfiseazaDetaliiArticol As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiListeExplicitate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsAfiseazaDetaliiArticolContainer As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AfiseazaPozitieToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsAfiseazaPozitiiContainer As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DetaliiCalculCantitateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResurseDinReteteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResurseDinListaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnSelecteazaAG As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsmiSelecteazaAG As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSetareUM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Vizibilitate_OreManoperaTotal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsGrosimeLiniiContainer As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiGrosimeLinieAutomatContinut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGrosimeLinieArticolePredefinit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGrosimeLinieDetaliiCalculPredefinit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataGridViewExempluRecapitulatie1 As GarneTo.Utilitare.DataGridViewRecapitulatie

    Friend WithEvents panDecontActualizarePretFerm As System.Windows.Forms.Panel
    Friend WithEvents txtActualizarePretFermDiferentaManopera As GarneTo.Utilitare.NumericTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtActualizarePretFermManoperaDecont As GarneTo.Utilitare.NumericTextBox
    Friend WithEvents txtActualizarePretFermManoperaOferta As GarneTo.Utilitare.NumericTextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtActualizarePretFermMaterialDecont As GarneTo.Utilitare.NumericTextBox
    Friend WithEvents txtActualizarePretFermTotalDecont As GarneTo.Utilitare.NumericTextBox
    Friend WithEvents txtActualizarePretFermTransportDecont As GarneTo.Utilitare.NumericTextBox
    Friend WithEvents txtActualizarePretFermUtilajDecont As GarneTo.Utilitare.NumericTextBox
    Friend WithEvents txtActualizarePretFermMaterialOferta As GarneTo.Utilitare.NumericTextBox
    Friend WithEvents txtActualizarePretFermTotalOferta As GarneTo.Utilitare.NumericTextBox
    Friend WithEvents txtActualizarePretFermTransportOferta As GarneTo.Utilitare.NumericTextBox
    Friend WithEvents txtActualizarePretFermUtilajOferta As GarneTo.Utilitare.NumericTextBox
    Friend WithEvents btnCalculActualizarePretFerm As System.Windows.Forms.Button
    Friend WithEvents btnActualizareOferta As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtActualizarePretFermDiferentaMaterial As GarneTo.Utilitare.NumericTextBox
    Friend WithEvents txtActualizarePretFermDiferentaTotal As GarneTo.Utilitare.NumericTextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtActualizarePretFermDiferentaTransport As GarneTo.Utilitare.NumericTextBox
End Class
