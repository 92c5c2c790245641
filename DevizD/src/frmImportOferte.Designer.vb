<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImportOferte
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.StatusBar1 = New System.Windows.Forms.StatusBar()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.cmnBaza = New System.Windows.Forms.ContextMenu()
        Me.cmnBagaBaza = New System.Windows.Forms.MenuItem()
        Me.lblFurnizori = New System.Windows.Forms.Label()
        Me.lblOferte = New System.Windows.Forms.Label()
        Me.lblLinii = New System.Windows.Forms.Label()
        Me.L1 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblSursa = New System.Windows.Forms.Label()
        Me.lblDestinatia = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblB = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'StatusBar1
        '
        Me.StatusBar1.Location = New System.Drawing.Point(0, 154)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Size = New System.Drawing.Size(482, 16)
        Me.StatusBar1.TabIndex = 4
        Me.StatusBar1.Text = "StatusBar1"
        Me.StatusBar1.Visible = False
        '
        'Button1
        '
        Me.Button1.ContextMenu = Me.cmnBaza
        Me.Button1.Location = New System.Drawing.Point(328, 120)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(72, 23)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "Start"
        '
        'cmnBaza
        '
        Me.cmnBaza.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmnBagaBaza})
        '
        'cmnBagaBaza
        '
        Me.cmnBagaBaza.Index = 0
        Me.cmnBagaBaza.Shortcut = System.Windows.Forms.Shortcut.ShiftF12
        Me.cmnBagaBaza.Text = "Start in Baza"
        Me.cmnBagaBaza.Visible = False
        '
        'lblFurnizori
        '
        Me.lblFurnizori.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblFurnizori.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFurnizori.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFurnizori.Location = New System.Drawing.Point(8, 88)
        Me.lblFurnizori.Name = "lblFurnizori"
        Me.lblFurnizori.Size = New System.Drawing.Size(51, 23)
        Me.lblFurnizori.TabIndex = 7
        Me.lblFurnizori.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOferte
        '
        Me.lblOferte.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblOferte.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblOferte.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOferte.Location = New System.Drawing.Point(176, 88)
        Me.lblOferte.Name = "lblOferte"
        Me.lblOferte.Size = New System.Drawing.Size(51, 23)
        Me.lblOferte.TabIndex = 8
        Me.lblOferte.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLinii
        '
        Me.lblLinii.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblLinii.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblLinii.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLinii.Location = New System.Drawing.Point(340, 88)
        Me.lblLinii.Name = "lblLinii"
        Me.lblLinii.Size = New System.Drawing.Size(51, 23)
        Me.lblLinii.TabIndex = 12
        Me.lblLinii.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L1
        '
        Me.L1.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L1.Location = New System.Drawing.Point(176, 8)
        Me.L1.Name = "L1"
        Me.L1.Size = New System.Drawing.Size(144, 48)
        Me.L1.TabIndex = 36
        Me.L1.Text = "    >   >   >   >"
        Me.L1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(8, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(160, 24)
        Me.Label8.TabIndex = 35
        Me.Label8.Text = "SURSA"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(320, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(160, 24)
        Me.Label5.TabIndex = 34
        Me.Label5.Text = "   DESTINATIA"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSursa
        '
        Me.lblSursa.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblSursa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSursa.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSursa.Location = New System.Drawing.Point(8, 32)
        Me.lblSursa.Name = "lblSursa"
        Me.lblSursa.Size = New System.Drawing.Size(160, 24)
        Me.lblSursa.TabIndex = 33
        Me.lblSursa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDestinatia
        '
        Me.lblDestinatia.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblDestinatia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDestinatia.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDestinatia.Location = New System.Drawing.Point(320, 32)
        Me.lblDestinatia.Name = "lblDestinatia"
        Me.lblDestinatia.Size = New System.Drawing.Size(160, 24)
        Me.lblDestinatia.TabIndex = 32
        Me.lblDestinatia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(391, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 23)
        Me.Label3.TabIndex = 40
        Me.Label3.Text = "linii parcurse"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblB
        '
        Me.lblB.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblB.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB.Location = New System.Drawing.Point(59, 88)
        Me.lblB.Name = "lblB"
        Me.lblB.Size = New System.Drawing.Size(88, 23)
        Me.lblB.TabIndex = 39
        Me.lblB.Text = "furnizori"
        Me.lblB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(227, 88)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(83, 23)
        Me.Label6.TabIndex = 38
        Me.Label6.Text = "oferte"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(472, 23)
        Me.Label2.TabIndex = 37
        Me.Label2.Text = "    Au fost importate cu succes un numar de :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(408, 120)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(72, 23)
        Me.btnCancel.TabIndex = 41
        Me.btnCancel.Text = "Iesire"
        '
        'frmImportOferte
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Silver
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(482, 170)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblB)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.L1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lblSursa)
        Me.Controls.Add(Me.lblDestinatia)
        Me.Controls.Add(Me.lblLinii)
        Me.Controls.Add(Me.lblOferte)
        Me.Controls.Add(Me.lblFurnizori)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.StatusBar1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmImportOferte"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Import oferte de materiale"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents lblFurnizori As System.Windows.Forms.Label
    Friend WithEvents lblOferte As System.Windows.Forms.Label
    Friend WithEvents lblLinii As System.Windows.Forms.Label
    Friend WithEvents cmnBaza As System.Windows.Forms.ContextMenu
    Friend WithEvents cmnBagaBaza As System.Windows.Forms.MenuItem
    Friend WithEvents L1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblSursa As System.Windows.Forms.Label
    Friend WithEvents lblDestinatia As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblB As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
