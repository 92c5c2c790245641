<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExportIntern
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnExportOferteIntern = New System.Windows.Forms.Button()
        Me.btnExportNorme = New System.Windows.Forms.Button()
        Me.btnExportIndici = New System.Windows.Forms.Button()
        Me.btnExportRecapitulatii = New System.Windows.Forms.Button()
        Me.btnExportNC = New System.Windows.Forms.Button()
        Me.btnExportResurse = New System.Windows.Forms.Button()
        Me.grpresurse = New System.Windows.Forms.GroupBox()
        Me.txtVersiune = New System.Windows.Forms.TextBox()
        Me.baraprogres = New System.Windows.Forms.ProgressBar()
        Me.txtCale = New System.Windows.Forms.TextBox()
        Me.btnCale = New System.Windows.Forms.Button()
        Me.ckbListaResurse = New System.Windows.Forms.CheckBox()
        Me.ckbTransport = New System.Windows.Forms.CheckBox()
        Me.ckbUtilaj = New System.Windows.Forms.CheckBox()
        Me.ckbManopera = New System.Windows.Forms.CheckBox()
        Me.ckbMateriale = New System.Windows.Forms.CheckBox()
        Me.ckbToate = New System.Windows.Forms.CheckBox()
        Me.bgw = New System.ComponentModel.BackgroundWorker()
        Me.btnExportPreturiActuale = New System.Windows.Forms.Button()
        Me.grpresurse.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnExportOferteIntern
        '
        Me.btnExportOferteIntern.Location = New System.Drawing.Point(12, 13)
        Me.btnExportOferteIntern.Name = "btnExportOferteIntern"
        Me.btnExportOferteIntern.Size = New System.Drawing.Size(75, 56)
        Me.btnExportOferteIntern.TabIndex = 0
        Me.btnExportOferteIntern.Text = "Export Oferte"
        Me.btnExportOferteIntern.UseVisualStyleBackColor = True
        '
        'btnExportNorme
        '
        Me.btnExportNorme.Location = New System.Drawing.Point(93, 13)
        Me.btnExportNorme.Name = "btnExportNorme"
        Me.btnExportNorme.Size = New System.Drawing.Size(75, 56)
        Me.btnExportNorme.TabIndex = 0
        Me.btnExportNorme.Text = "Export Norme"
        Me.btnExportNorme.UseVisualStyleBackColor = True
        '
        'btnExportIndici
        '
        Me.btnExportIndici.Location = New System.Drawing.Point(12, 75)
        Me.btnExportIndici.Name = "btnExportIndici"
        Me.btnExportIndici.Size = New System.Drawing.Size(75, 56)
        Me.btnExportIndici.TabIndex = 0
        Me.btnExportIndici.Text = "Export Indici"
        Me.btnExportIndici.UseVisualStyleBackColor = True
        '
        'btnExportRecapitulatii
        '
        Me.btnExportRecapitulatii.Location = New System.Drawing.Point(93, 75)
        Me.btnExportRecapitulatii.Name = "btnExportRecapitulatii"
        Me.btnExportRecapitulatii.Size = New System.Drawing.Size(75, 56)
        Me.btnExportRecapitulatii.TabIndex = 0
        Me.btnExportRecapitulatii.Text = "Export Recapitulatii"
        Me.btnExportRecapitulatii.UseVisualStyleBackColor = True
        '
        'btnExportNC
        '
        Me.btnExportNC.Location = New System.Drawing.Point(12, 138)
        Me.btnExportNC.Name = "btnExportNC"
        Me.btnExportNC.Size = New System.Drawing.Size(156, 56)
        Me.btnExportNC.TabIndex = 0
        Me.btnExportNC.Text = "Export Norme compuse inclusiv"
        Me.btnExportNC.UseVisualStyleBackColor = True
        '
        'btnExportResurse
        '
        Me.btnExportResurse.Location = New System.Drawing.Point(174, 13)
        Me.btnExportResurse.Name = "btnExportResurse"
        Me.btnExportResurse.Size = New System.Drawing.Size(87, 56)
        Me.btnExportResurse.TabIndex = 1
        Me.btnExportResurse.Text = "Export Resurse"
        Me.btnExportResurse.UseVisualStyleBackColor = True
        '
        'grpresurse
        '
        Me.grpresurse.Controls.Add(Me.txtVersiune)
        Me.grpresurse.Controls.Add(Me.baraprogres)
        Me.grpresurse.Controls.Add(Me.txtCale)
        Me.grpresurse.Controls.Add(Me.btnCale)
        Me.grpresurse.Controls.Add(Me.ckbListaResurse)
        Me.grpresurse.Controls.Add(Me.ckbTransport)
        Me.grpresurse.Controls.Add(Me.ckbUtilaj)
        Me.grpresurse.Controls.Add(Me.ckbManopera)
        Me.grpresurse.Controls.Add(Me.ckbMateriale)
        Me.grpresurse.Controls.Add(Me.ckbToate)
        Me.grpresurse.Location = New System.Drawing.Point(267, 13)
        Me.grpresurse.Name = "grpresurse"
        Me.grpresurse.Size = New System.Drawing.Size(306, 226)
        Me.grpresurse.TabIndex = 2
        Me.grpresurse.TabStop = False
        Me.grpresurse.Text = "Optiuni Export Resurse"
        '
        'txtVersiune
        '
        Me.txtVersiune.Location = New System.Drawing.Point(199, 20)
        Me.txtVersiune.Name = "txtVersiune"
        Me.txtVersiune.Size = New System.Drawing.Size(100, 20)
        Me.txtVersiune.TabIndex = 6
        Me.txtVersiune.Text = "versiune..."
        '
        'baraprogres
        '
        Me.baraprogres.Location = New System.Drawing.Point(8, 204)
        Me.baraprogres.Name = "baraprogres"
        Me.baraprogres.Size = New System.Drawing.Size(291, 13)
        Me.baraprogres.TabIndex = 3
        Me.baraprogres.Visible = False
        '
        'txtCale
        '
        Me.txtCale.Location = New System.Drawing.Point(6, 178)
        Me.txtCale.Name = "txtCale"
        Me.txtCale.Size = New System.Drawing.Size(293, 20)
        Me.txtCale.TabIndex = 4
        '
        'btnCale
        '
        Me.btnCale.Location = New System.Drawing.Point(224, 149)
        Me.btnCale.Name = "btnCale"
        Me.btnCale.Size = New System.Drawing.Size(75, 23)
        Me.btnCale.TabIndex = 5
        Me.btnCale.Text = "Cale"
        Me.btnCale.UseVisualStyleBackColor = True
        '
        'ckbListaResurse
        '
        Me.ckbListaResurse.AutoSize = True
        Me.ckbListaResurse.Location = New System.Drawing.Point(16, 139)
        Me.ckbListaResurse.Name = "ckbListaResurse"
        Me.ckbListaResurse.Size = New System.Drawing.Size(108, 17)
        Me.ckbListaResurse.TabIndex = 5
        Me.ckbListaResurse.Text = "Listele de resurse"
        Me.ckbListaResurse.UseVisualStyleBackColor = True
        '
        'ckbTransport
        '
        Me.ckbTransport.AutoSize = True
        Me.ckbTransport.Location = New System.Drawing.Point(16, 116)
        Me.ckbTransport.Name = "ckbTransport"
        Me.ckbTransport.Size = New System.Drawing.Size(79, 17)
        Me.ckbTransport.TabIndex = 4
        Me.ckbTransport.Text = "Transportul"
        Me.ckbTransport.UseVisualStyleBackColor = True
        '
        'ckbUtilaj
        '
        Me.ckbUtilaj.AutoSize = True
        Me.ckbUtilaj.Location = New System.Drawing.Point(16, 92)
        Me.ckbUtilaj.Name = "ckbUtilaj"
        Me.ckbUtilaj.Size = New System.Drawing.Size(63, 17)
        Me.ckbUtilaj.TabIndex = 3
        Me.ckbUtilaj.Text = "Utilajele"
        Me.ckbUtilaj.UseVisualStyleBackColor = True
        '
        'ckbManopera
        '
        Me.ckbManopera.AutoSize = True
        Me.ckbManopera.Location = New System.Drawing.Point(16, 68)
        Me.ckbManopera.Name = "ckbManopera"
        Me.ckbManopera.Size = New System.Drawing.Size(74, 17)
        Me.ckbManopera.TabIndex = 2
        Me.ckbManopera.Text = "Manopera"
        Me.ckbManopera.UseVisualStyleBackColor = True
        '
        'ckbMateriale
        '
        Me.ckbMateriale.AutoSize = True
        Me.ckbMateriale.Location = New System.Drawing.Point(16, 44)
        Me.ckbMateriale.Name = "ckbMateriale"
        Me.ckbMateriale.Size = New System.Drawing.Size(77, 17)
        Me.ckbMateriale.TabIndex = 1
        Me.ckbMateriale.Text = "Materialele"
        Me.ckbMateriale.UseVisualStyleBackColor = True
        '
        'ckbToate
        '
        Me.ckbToate.AutoSize = True
        Me.ckbToate.Checked = True
        Me.ckbToate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckbToate.Location = New System.Drawing.Point(16, 20)
        Me.ckbToate.Name = "ckbToate"
        Me.ckbToate.Size = New System.Drawing.Size(54, 17)
        Me.ckbToate.TabIndex = 0
        Me.ckbToate.Text = "Toate"
        Me.ckbToate.UseVisualStyleBackColor = True
        '
        'bgw
        '
        Me.bgw.WorkerReportsProgress = True
        '
        'btnExportPreturiActuale
        '
        Me.btnExportPreturiActuale.Location = New System.Drawing.Point(174, 75)
        Me.btnExportPreturiActuale.Name = "btnExportPreturiActuale"
        Me.btnExportPreturiActuale.Size = New System.Drawing.Size(87, 56)
        Me.btnExportPreturiActuale.TabIndex = 3
        Me.btnExportPreturiActuale.Text = "Export PreturiActuale"
        Me.btnExportPreturiActuale.UseVisualStyleBackColor = True
        '
        'frmExportIntern
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(585, 242)
        Me.Controls.Add(Me.btnExportPreturiActuale)
        Me.Controls.Add(Me.grpresurse)
        Me.Controls.Add(Me.btnExportResurse)
        Me.Controls.Add(Me.btnExportRecapitulatii)
        Me.Controls.Add(Me.btnExportIndici)
        Me.Controls.Add(Me.btnExportNC)
        Me.Controls.Add(Me.btnExportNorme)
        Me.Controls.Add(Me.btnExportOferteIntern)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmExportIntern"
        Me.ShowIcon = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Export Intern"
        Me.grpresurse.ResumeLayout(False)
        Me.grpresurse.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnExportOferteIntern As System.Windows.Forms.Button
    Friend WithEvents btnExportNorme As System.Windows.Forms.Button
    Friend WithEvents btnExportIndici As System.Windows.Forms.Button
    Friend WithEvents btnExportRecapitulatii As System.Windows.Forms.Button
    Friend WithEvents btnExportNC As System.Windows.Forms.Button
    Friend WithEvents btnExportResurse As System.Windows.Forms.Button
    Friend WithEvents grpresurse As System.Windows.Forms.GroupBox
    Friend WithEvents ckbManopera As System.Windows.Forms.CheckBox
    Friend WithEvents ckbMateriale As System.Windows.Forms.CheckBox
    Friend WithEvents ckbToate As System.Windows.Forms.CheckBox
    Friend WithEvents ckbListaResurse As System.Windows.Forms.CheckBox
    Friend WithEvents ckbTransport As System.Windows.Forms.CheckBox
    Friend WithEvents ckbUtilaj As System.Windows.Forms.CheckBox
    Friend WithEvents baraprogres As System.Windows.Forms.ProgressBar
    Friend WithEvents bgw As System.ComponentModel.BackgroundWorker
    Friend WithEvents txtCale As System.Windows.Forms.TextBox
    Friend WithEvents btnCale As System.Windows.Forms.Button
    Friend WithEvents txtVersiune As System.Windows.Forms.TextBox
    Friend WithEvents btnExportPreturiActuale As System.Windows.Forms.Button
End Class
