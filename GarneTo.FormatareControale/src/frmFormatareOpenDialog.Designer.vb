<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFormatareOpenDialog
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFormatareOpenDialog))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblTitlu = New System.Windows.Forms.Label
        Me.lblVersiuneCurenta = New System.Windows.Forms.Label
        Me.chkAfiseazaDoarPartitiiCuGarnetoDate = New System.Windows.Forms.CheckBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lvPartitii = New System.Windows.Forms.ListView
        Me.colPoza = New System.Windows.Forms.ColumnHeader
        Me.colFreeSpace = New System.Windows.Forms.ColumnHeader
        Me.colTotalSpace = New System.Windows.Forms.ColumnHeader
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lblTitlu)
        Me.Panel1.Controls.Add(Me.lblVersiuneCurenta)
        Me.Panel1.Location = New System.Drawing.Point(12, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(549, 45)
        Me.Panel1.TabIndex = 6
        '
        'lblTitlu
        '
        Me.lblTitlu.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblTitlu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTitlu.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitlu.Location = New System.Drawing.Point(42, 0)
        Me.lblTitlu.Name = "lblTitlu"
        Me.lblTitlu.Size = New System.Drawing.Size(505, 43)
        Me.lblTitlu.TabIndex = 0
        Me.lblTitlu.Text = "Selectati partitia pe care se vor crea folderele de baze de date Garneto"
        Me.lblTitlu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblVersiuneCurenta
        '
        Me.lblVersiuneCurenta.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblVersiuneCurenta.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblVersiuneCurenta.Image = CType(resources.GetObject("lblVersiuneCurenta.Image"), System.Drawing.Image)
        Me.lblVersiuneCurenta.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblVersiuneCurenta.Location = New System.Drawing.Point(0, 0)
        Me.lblVersiuneCurenta.Name = "lblVersiuneCurenta"
        Me.lblVersiuneCurenta.Size = New System.Drawing.Size(42, 43)
        Me.lblVersiuneCurenta.TabIndex = 1
        Me.lblVersiuneCurenta.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'chkAfiseazaDoarPartitiiCuGarnetoDate
        '
        Me.chkAfiseazaDoarPartitiiCuGarnetoDate.AutoSize = True
        Me.chkAfiseazaDoarPartitiiCuGarnetoDate.Checked = True
        Me.chkAfiseazaDoarPartitiiCuGarnetoDate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAfiseazaDoarPartitiiCuGarnetoDate.Location = New System.Drawing.Point(14, -2)
        Me.chkAfiseazaDoarPartitiiCuGarnetoDate.Name = "chkAfiseazaDoarPartitiiCuGarnetoDate"
        Me.chkAfiseazaDoarPartitiiCuGarnetoDate.Size = New System.Drawing.Size(202, 17)
        Me.chkAfiseazaDoarPartitiiCuGarnetoDate.TabIndex = 7
        Me.chkAfiseazaDoarPartitiiCuGarnetoDate.Text = "Afiseaza Doar Partitii Cu GarnetoDate"
        Me.chkAfiseazaDoarPartitiiCuGarnetoDate.UseVisualStyleBackColor = True
        Me.chkAfiseazaDoarPartitiiCuGarnetoDate.Visible = False
        '
        'Timer1
        '
        '
        'lvPartitii
        '
        Me.lvPartitii.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvPartitii.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colPoza, Me.colFreeSpace, Me.colTotalSpace})
        Me.lvPartitii.Location = New System.Drawing.Point(12, 64)
        Me.lvPartitii.Name = "lvPartitii"
        Me.lvPartitii.Size = New System.Drawing.Size(548, 159)
        Me.lvPartitii.SmallImageList = Me.ImageList1
        Me.lvPartitii.TabIndex = 8
        Me.lvPartitii.UseCompatibleStateImageBehavior = False
        Me.lvPartitii.View = System.Windows.Forms.View.Details
        '
        'colPoza
        '
        Me.colPoza.Text = "Nume"
        Me.colPoza.Width = 234
        '
        'colFreeSpace
        '
        Me.colFreeSpace.Text = "Spatiu liber"
        Me.colFreeSpace.Width = 139
        '
        'colTotalSpace
        '
        Me.colTotalSpace.Text = "Spatiu total"
        Me.colTotalSpace.Width = 140
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "HDD Windows.png")
        Me.ImageList1.Images.SetKeyName(1, "HDD.png")
        '
        'frmFormatareOpenDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(576, 245)
        Me.Controls.Add(Me.lvPartitii)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.chkAfiseazaDoarPartitiiCuGarnetoDate)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PartitionBrowserDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Dialog1"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblTitlu As System.Windows.Forms.Label
    Friend WithEvents lblVersiuneCurenta As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lvPartitii As System.Windows.Forms.ListView
    Friend WithEvents colPoza As System.Windows.Forms.ColumnHeader
    Friend WithEvents colFreeSpace As System.Windows.Forms.ColumnHeader
    Friend WithEvents colTotalSpace As System.Windows.Forms.ColumnHeader
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Private WithEvents chkAfiseazaDoarPartitiiCuGarnetoDate As System.Windows.Forms.CheckBox

End Class
