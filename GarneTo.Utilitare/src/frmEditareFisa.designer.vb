<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditareFisa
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEditareFisa))
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tpParametrii = New System.Windows.Forms.TabPage
        Me.scParametrii = New System.Windows.Forms.SplitContainer
        Me.rtbParametrii = New System.Windows.Forms.RichTextBox
        Me.lblParametrii = New System.Windows.Forms.Label
        Me.rtbParametriiP = New System.Windows.Forms.RichTextBox
        Me.lblParametriiP = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.txtParametriiProducator = New System.Windows.Forms.RichTextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.tpSpecificatii = New System.Windows.Forms.TabPage
        Me.scSpecificatii = New System.Windows.Forms.SplitContainer
        Me.rtbSpecificatii = New System.Windows.Forms.RichTextBox
        Me.lblSpecificatii = New System.Windows.Forms.Label
        Me.rtbSpecificatiiP = New System.Windows.Forms.RichTextBox
        Me.lblSpecificatiiP = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.txtSpecificatiiProducator = New System.Windows.Forms.RichTextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.tpConditiiS = New System.Windows.Forms.TabPage
        Me.scConditiiS = New System.Windows.Forms.SplitContainer
        Me.rtbConditiiS = New System.Windows.Forms.RichTextBox
        Me.lblConditiiS = New System.Windows.Forms.Label
        Me.rtbConditiiSP = New System.Windows.Forms.RichTextBox
        Me.lblConditiiSP = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.txtConditiiSProducator = New System.Windows.Forms.RichTextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.tpConditiiG = New System.Windows.Forms.TabPage
        Me.scConditiiG = New System.Windows.Forms.SplitContainer
        Me.rtbConditiiG = New System.Windows.Forms.RichTextBox
        Me.lblConditiiG = New System.Windows.Forms.Label
        Me.rtbConditiiGP = New System.Windows.Forms.RichTextBox
        Me.lblConditiiGP = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.txtConditiiGProducator = New System.Windows.Forms.RichTextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.tpAlte = New System.Windows.Forms.TabPage
        Me.scAlte = New System.Windows.Forms.SplitContainer
        Me.rtbAlte = New System.Windows.Forms.RichTextBox
        Me.lblAlte = New System.Windows.Forms.Label
        Me.rtbAlteP = New System.Windows.Forms.RichTextBox
        Me.lblAlteP = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.txtAlteProducator = New System.Windows.Forms.RichTextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.tpPreview = New System.Windows.Forms.TabPage
        Me.txtPreview = New System.Windows.Forms.RichTextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtDenFisa = New System.Windows.Forms.TextBox
        Me.lblDenFisa = New System.Windows.Forms.Label
        Me.btnBack = New System.Windows.Forms.Button
        Me.btnNext = New System.Windows.Forms.Button
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.tpParametrii.SuspendLayout()
        Me.scParametrii.Panel1.SuspendLayout()
        Me.scParametrii.Panel2.SuspendLayout()
        Me.scParametrii.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.tpSpecificatii.SuspendLayout()
        Me.scSpecificatii.Panel1.SuspendLayout()
        Me.scSpecificatii.Panel2.SuspendLayout()
        Me.scSpecificatii.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.tpConditiiS.SuspendLayout()
        Me.scConditiiS.Panel1.SuspendLayout()
        Me.scConditiiS.Panel2.SuspendLayout()
        Me.scConditiiS.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.tpConditiiG.SuspendLayout()
        Me.scConditiiG.Panel1.SuspendLayout()
        Me.scConditiiG.Panel2.SuspendLayout()
        Me.scConditiiG.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.tpAlte.SuspendLayout()
        Me.scAlte.Panel1.SuspendLayout()
        Me.scAlte.Panel2.SuspendLayout()
        Me.scAlte.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.tpPreview.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(720, 450)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(815, 450)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpParametrii)
        Me.TabControl1.Controls.Add(Me.tpSpecificatii)
        Me.TabControl1.Controls.Add(Me.tpConditiiS)
        Me.TabControl1.Controls.Add(Me.tpConditiiG)
        Me.TabControl1.Controls.Add(Me.tpAlte)
        Me.TabControl1.Controls.Add(Me.tpPreview)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 23)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(878, 364)
        Me.TabControl1.TabIndex = 2
        '
        'tpParametrii
        '
        Me.tpParametrii.Controls.Add(Me.scParametrii)
        Me.tpParametrii.Controls.Add(Me.Panel3)
        Me.tpParametrii.Location = New System.Drawing.Point(4, 22)
        Me.tpParametrii.Name = "tpParametrii"
        Me.tpParametrii.Padding = New System.Windows.Forms.Padding(3)
        Me.tpParametrii.Size = New System.Drawing.Size(870, 338)
        Me.tpParametrii.TabIndex = 0
        Me.tpParametrii.Text = "TabPage1"
        '
        'scParametrii
        '
        Me.scParametrii.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scParametrii.Location = New System.Drawing.Point(3, 3)
        Me.scParametrii.Name = "scParametrii"
        '
        'scParametrii.Panel1
        '
        Me.scParametrii.Panel1.Controls.Add(Me.rtbParametrii)
        Me.scParametrii.Panel1.Controls.Add(Me.lblParametrii)
        '
        'scParametrii.Panel2
        '
        Me.scParametrii.Panel2.Controls.Add(Me.rtbParametriiP)
        Me.scParametrii.Panel2.Controls.Add(Me.lblParametriiP)
        Me.scParametrii.Size = New System.Drawing.Size(864, 282)
        Me.scParametrii.SplitterDistance = 428
        Me.scParametrii.TabIndex = 34
        '
        'rtbParametrii
        '
        Me.rtbParametrii.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtbParametrii.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbParametrii.Location = New System.Drawing.Point(3, 21)
        Me.rtbParametrii.Name = "rtbParametrii"
        Me.rtbParametrii.Size = New System.Drawing.Size(422, 255)
        Me.rtbParametrii.TabIndex = 30
        Me.rtbParametrii.Text = ""
        '
        'lblParametrii
        '
        Me.lblParametrii.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblParametrii.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblParametrii.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblParametrii.Image = CType(resources.GetObject("lblParametrii.Image"), System.Drawing.Image)
        Me.lblParametrii.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblParametrii.Location = New System.Drawing.Point(0, 0)
        Me.lblParametrii.Name = "lblParametrii"
        Me.lblParametrii.Size = New System.Drawing.Size(428, 18)
        Me.lblParametrii.TabIndex = 31
        Me.lblParametrii.Text = "  Parametrii tehnici si functionali"
        Me.lblParametrii.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rtbParametriiP
        '
        Me.rtbParametriiP.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtbParametriiP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbParametriiP.Location = New System.Drawing.Point(3, 21)
        Me.rtbParametriiP.Name = "rtbParametriiP"
        Me.rtbParametriiP.Size = New System.Drawing.Size(426, 255)
        Me.rtbParametriiP.TabIndex = 32
        Me.rtbParametriiP.Text = ""
        '
        'lblParametriiP
        '
        Me.lblParametriiP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblParametriiP.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblParametriiP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblParametriiP.Image = CType(resources.GetObject("lblParametriiP.Image"), System.Drawing.Image)
        Me.lblParametriiP.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblParametriiP.Location = New System.Drawing.Point(0, 0)
        Me.lblParametriiP.Name = "lblParametriiP"
        Me.lblParametriiP.Size = New System.Drawing.Size(432, 18)
        Me.lblParametriiP.TabIndex = 33
        Me.lblParametriiP.Text = "  Parametrii tehnici si functionali"
        Me.lblParametriiP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.txtParametriiProducator)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(3, 285)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(864, 50)
        Me.Panel3.TabIndex = 36
        '
        'txtParametriiProducator
        '
        Me.txtParametriiProducator.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtParametriiProducator.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtParametriiProducator.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtParametriiProducator.Location = New System.Drawing.Point(59, 0)
        Me.txtParametriiProducator.Name = "txtParametriiProducator"
        Me.txtParametriiProducator.Size = New System.Drawing.Size(805, 50)
        Me.txtParametriiProducator.TabIndex = 35
        Me.txtParametriiProducator.Text = ""
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 50)
        Me.Label3.TabIndex = 36
        Me.Label3.Text = "Producator"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tpSpecificatii
        '
        Me.tpSpecificatii.Controls.Add(Me.scSpecificatii)
        Me.tpSpecificatii.Controls.Add(Me.Panel4)
        Me.tpSpecificatii.Location = New System.Drawing.Point(4, 22)
        Me.tpSpecificatii.Name = "tpSpecificatii"
        Me.tpSpecificatii.Padding = New System.Windows.Forms.Padding(3)
        Me.tpSpecificatii.Size = New System.Drawing.Size(870, 338)
        Me.tpSpecificatii.TabIndex = 1
        Me.tpSpecificatii.Text = "TabPage2"
        '
        'scSpecificatii
        '
        Me.scSpecificatii.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scSpecificatii.Location = New System.Drawing.Point(3, 3)
        Me.scSpecificatii.Name = "scSpecificatii"
        '
        'scSpecificatii.Panel1
        '
        Me.scSpecificatii.Panel1.Controls.Add(Me.rtbSpecificatii)
        Me.scSpecificatii.Panel1.Controls.Add(Me.lblSpecificatii)
        '
        'scSpecificatii.Panel2
        '
        Me.scSpecificatii.Panel2.Controls.Add(Me.rtbSpecificatiiP)
        Me.scSpecificatii.Panel2.Controls.Add(Me.lblSpecificatiiP)
        Me.scSpecificatii.Size = New System.Drawing.Size(864, 282)
        Me.scSpecificatii.SplitterDistance = 428
        Me.scSpecificatii.TabIndex = 114
        '
        'rtbSpecificatii
        '
        Me.rtbSpecificatii.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtbSpecificatii.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbSpecificatii.Location = New System.Drawing.Point(3, 21)
        Me.rtbSpecificatii.Name = "rtbSpecificatii"
        Me.rtbSpecificatii.Size = New System.Drawing.Size(422, 255)
        Me.rtbSpecificatii.TabIndex = 110
        Me.rtbSpecificatii.Text = ""
        '
        'lblSpecificatii
        '
        Me.lblSpecificatii.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSpecificatii.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSpecificatii.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSpecificatii.Image = CType(resources.GetObject("lblSpecificatii.Image"), System.Drawing.Image)
        Me.lblSpecificatii.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblSpecificatii.Location = New System.Drawing.Point(0, 0)
        Me.lblSpecificatii.Name = "lblSpecificatii"
        Me.lblSpecificatii.Size = New System.Drawing.Size(428, 18)
        Me.lblSpecificatii.TabIndex = 111
        Me.lblSpecificatii.Text = "  Specificatii de performanta si conditii privind siguranta in exploatare :"
        '
        'rtbSpecificatiiP
        '
        Me.rtbSpecificatiiP.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtbSpecificatiiP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbSpecificatiiP.Location = New System.Drawing.Point(3, 21)
        Me.rtbSpecificatiiP.Name = "rtbSpecificatiiP"
        Me.rtbSpecificatiiP.Size = New System.Drawing.Size(426, 255)
        Me.rtbSpecificatiiP.TabIndex = 112
        Me.rtbSpecificatiiP.Text = ""
        '
        'lblSpecificatiiP
        '
        Me.lblSpecificatiiP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSpecificatiiP.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSpecificatiiP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSpecificatiiP.Image = CType(resources.GetObject("lblSpecificatiiP.Image"), System.Drawing.Image)
        Me.lblSpecificatiiP.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblSpecificatiiP.Location = New System.Drawing.Point(0, 0)
        Me.lblSpecificatiiP.Name = "lblSpecificatiiP"
        Me.lblSpecificatiiP.Size = New System.Drawing.Size(432, 18)
        Me.lblSpecificatiiP.TabIndex = 113
        Me.lblSpecificatiiP.Text = "  Specificatii de performanta si conditii privind siguranta in exploatare :"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.txtSpecificatiiProducator)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(3, 285)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(864, 50)
        Me.Panel4.TabIndex = 115
        '
        'txtSpecificatiiProducator
        '
        Me.txtSpecificatiiProducator.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSpecificatiiProducator.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSpecificatiiProducator.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpecificatiiProducator.Location = New System.Drawing.Point(59, 0)
        Me.txtSpecificatiiProducator.Name = "txtSpecificatiiProducator"
        Me.txtSpecificatiiProducator.Size = New System.Drawing.Size(805, 50)
        Me.txtSpecificatiiProducator.TabIndex = 35
        Me.txtSpecificatiiProducator.Text = ""
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 50)
        Me.Label4.TabIndex = 36
        Me.Label4.Text = "Producator"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tpConditiiS
        '
        Me.tpConditiiS.Controls.Add(Me.scConditiiS)
        Me.tpConditiiS.Controls.Add(Me.Panel5)
        Me.tpConditiiS.Location = New System.Drawing.Point(4, 22)
        Me.tpConditiiS.Name = "tpConditiiS"
        Me.tpConditiiS.Padding = New System.Windows.Forms.Padding(3)
        Me.tpConditiiS.Size = New System.Drawing.Size(870, 338)
        Me.tpConditiiS.TabIndex = 2
        Me.tpConditiiS.Text = "TabPage3"
        Me.tpConditiiS.UseVisualStyleBackColor = True
        '
        'scConditiiS
        '
        Me.scConditiiS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scConditiiS.Location = New System.Drawing.Point(3, 3)
        Me.scConditiiS.Name = "scConditiiS"
        '
        'scConditiiS.Panel1
        '
        Me.scConditiiS.Panel1.Controls.Add(Me.rtbConditiiS)
        Me.scConditiiS.Panel1.Controls.Add(Me.lblConditiiS)
        '
        'scConditiiS.Panel2
        '
        Me.scConditiiS.Panel2.Controls.Add(Me.rtbConditiiSP)
        Me.scConditiiS.Panel2.Controls.Add(Me.lblConditiiSP)
        Me.scConditiiS.Size = New System.Drawing.Size(864, 282)
        Me.scConditiiS.SplitterDistance = 428
        Me.scConditiiS.TabIndex = 115
        '
        'rtbConditiiS
        '
        Me.rtbConditiiS.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtbConditiiS.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbConditiiS.Location = New System.Drawing.Point(3, 21)
        Me.rtbConditiiS.Name = "rtbConditiiS"
        Me.rtbConditiiS.Size = New System.Drawing.Size(422, 255)
        Me.rtbConditiiS.TabIndex = 111
        Me.rtbConditiiS.Text = ""
        '
        'lblConditiiS
        '
        Me.lblConditiiS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblConditiiS.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblConditiiS.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConditiiS.Image = CType(resources.GetObject("lblConditiiS.Image"), System.Drawing.Image)
        Me.lblConditiiS.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblConditiiS.Location = New System.Drawing.Point(0, 0)
        Me.lblConditiiS.Name = "lblConditiiS"
        Me.lblConditiiS.Size = New System.Drawing.Size(428, 18)
        Me.lblConditiiS.TabIndex = 112
        Me.lblConditiiS.Text = "  Conditii privind conformitatea cu standardele relevante :"
        '
        'rtbConditiiSP
        '
        Me.rtbConditiiSP.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtbConditiiSP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbConditiiSP.Location = New System.Drawing.Point(3, 21)
        Me.rtbConditiiSP.Name = "rtbConditiiSP"
        Me.rtbConditiiSP.Size = New System.Drawing.Size(426, 255)
        Me.rtbConditiiSP.TabIndex = 113
        Me.rtbConditiiSP.Text = ""
        '
        'lblConditiiSP
        '
        Me.lblConditiiSP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblConditiiSP.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblConditiiSP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConditiiSP.Image = CType(resources.GetObject("lblConditiiSP.Image"), System.Drawing.Image)
        Me.lblConditiiSP.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblConditiiSP.Location = New System.Drawing.Point(0, 0)
        Me.lblConditiiSP.Name = "lblConditiiSP"
        Me.lblConditiiSP.Size = New System.Drawing.Size(432, 18)
        Me.lblConditiiSP.TabIndex = 114
        Me.lblConditiiSP.Text = "  Conditii privind conformitatea cu standardele relevante :"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.txtConditiiSProducator)
        Me.Panel5.Controls.Add(Me.Label5)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel5.Location = New System.Drawing.Point(3, 285)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(864, 50)
        Me.Panel5.TabIndex = 116
        '
        'txtConditiiSProducator
        '
        Me.txtConditiiSProducator.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtConditiiSProducator.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtConditiiSProducator.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConditiiSProducator.Location = New System.Drawing.Point(59, 0)
        Me.txtConditiiSProducator.Name = "txtConditiiSProducator"
        Me.txtConditiiSProducator.Size = New System.Drawing.Size(805, 50)
        Me.txtConditiiSProducator.TabIndex = 35
        Me.txtConditiiSProducator.Text = ""
        '
        'Label5
        '
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(59, 50)
        Me.Label5.TabIndex = 36
        Me.Label5.Text = "Producator"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tpConditiiG
        '
        Me.tpConditiiG.Controls.Add(Me.scConditiiG)
        Me.tpConditiiG.Controls.Add(Me.Panel6)
        Me.tpConditiiG.Location = New System.Drawing.Point(4, 22)
        Me.tpConditiiG.Name = "tpConditiiG"
        Me.tpConditiiG.Padding = New System.Windows.Forms.Padding(3)
        Me.tpConditiiG.Size = New System.Drawing.Size(870, 338)
        Me.tpConditiiG.TabIndex = 3
        Me.tpConditiiG.Text = "TabPage4"
        '
        'scConditiiG
        '
        Me.scConditiiG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scConditiiG.Location = New System.Drawing.Point(3, 3)
        Me.scConditiiG.Name = "scConditiiG"
        '
        'scConditiiG.Panel1
        '
        Me.scConditiiG.Panel1.Controls.Add(Me.rtbConditiiG)
        Me.scConditiiG.Panel1.Controls.Add(Me.lblConditiiG)
        '
        'scConditiiG.Panel2
        '
        Me.scConditiiG.Panel2.Controls.Add(Me.rtbConditiiGP)
        Me.scConditiiG.Panel2.Controls.Add(Me.lblConditiiGP)
        Me.scConditiiG.Size = New System.Drawing.Size(864, 282)
        Me.scConditiiG.SplitterDistance = 428
        Me.scConditiiG.TabIndex = 116
        '
        'rtbConditiiG
        '
        Me.rtbConditiiG.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtbConditiiG.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbConditiiG.Location = New System.Drawing.Point(3, 21)
        Me.rtbConditiiG.Name = "rtbConditiiG"
        Me.rtbConditiiG.Size = New System.Drawing.Size(422, 255)
        Me.rtbConditiiG.TabIndex = 112
        Me.rtbConditiiG.Text = ""
        '
        'lblConditiiG
        '
        Me.lblConditiiG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblConditiiG.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblConditiiG.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConditiiG.Image = CType(resources.GetObject("lblConditiiG.Image"), System.Drawing.Image)
        Me.lblConditiiG.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblConditiiG.Location = New System.Drawing.Point(0, 0)
        Me.lblConditiiG.Name = "lblConditiiG"
        Me.lblConditiiG.Size = New System.Drawing.Size(428, 18)
        Me.lblConditiiG.TabIndex = 113
        Me.lblConditiiG.Text = "  Conditii de garantie si postgarantie :"
        '
        'rtbConditiiGP
        '
        Me.rtbConditiiGP.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtbConditiiGP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbConditiiGP.Location = New System.Drawing.Point(3, 21)
        Me.rtbConditiiGP.Name = "rtbConditiiGP"
        Me.rtbConditiiGP.Size = New System.Drawing.Size(426, 255)
        Me.rtbConditiiGP.TabIndex = 114
        Me.rtbConditiiGP.Text = ""
        '
        'lblConditiiGP
        '
        Me.lblConditiiGP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblConditiiGP.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblConditiiGP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConditiiGP.Image = CType(resources.GetObject("lblConditiiGP.Image"), System.Drawing.Image)
        Me.lblConditiiGP.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblConditiiGP.Location = New System.Drawing.Point(0, 0)
        Me.lblConditiiGP.Name = "lblConditiiGP"
        Me.lblConditiiGP.Size = New System.Drawing.Size(432, 18)
        Me.lblConditiiGP.TabIndex = 115
        Me.lblConditiiGP.Text = "  Conditii de garantie si postgarantie :"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.txtConditiiGProducator)
        Me.Panel6.Controls.Add(Me.Label6)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(3, 285)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(864, 50)
        Me.Panel6.TabIndex = 117
        '
        'txtConditiiGProducator
        '
        Me.txtConditiiGProducator.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtConditiiGProducator.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtConditiiGProducator.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConditiiGProducator.Location = New System.Drawing.Point(59, 0)
        Me.txtConditiiGProducator.Name = "txtConditiiGProducator"
        Me.txtConditiiGProducator.Size = New System.Drawing.Size(805, 50)
        Me.txtConditiiGProducator.TabIndex = 35
        Me.txtConditiiGProducator.Text = ""
        '
        'Label6
        '
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(59, 50)
        Me.Label6.TabIndex = 36
        Me.Label6.Text = "Producator"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tpAlte
        '
        Me.tpAlte.Controls.Add(Me.scAlte)
        Me.tpAlte.Controls.Add(Me.Panel7)
        Me.tpAlte.Location = New System.Drawing.Point(4, 22)
        Me.tpAlte.Name = "tpAlte"
        Me.tpAlte.Padding = New System.Windows.Forms.Padding(3)
        Me.tpAlte.Size = New System.Drawing.Size(870, 338)
        Me.tpAlte.TabIndex = 4
        Me.tpAlte.Text = "TabPage5"
        '
        'scAlte
        '
        Me.scAlte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scAlte.Location = New System.Drawing.Point(3, 3)
        Me.scAlte.Name = "scAlte"
        '
        'scAlte.Panel1
        '
        Me.scAlte.Panel1.Controls.Add(Me.rtbAlte)
        Me.scAlte.Panel1.Controls.Add(Me.lblAlte)
        '
        'scAlte.Panel2
        '
        Me.scAlte.Panel2.Controls.Add(Me.rtbAlteP)
        Me.scAlte.Panel2.Controls.Add(Me.lblAlteP)
        Me.scAlte.Size = New System.Drawing.Size(864, 282)
        Me.scAlte.SplitterDistance = 428
        Me.scAlte.TabIndex = 117
        '
        'rtbAlte
        '
        Me.rtbAlte.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtbAlte.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbAlte.Location = New System.Drawing.Point(3, 21)
        Me.rtbAlte.Name = "rtbAlte"
        Me.rtbAlte.Size = New System.Drawing.Size(422, 255)
        Me.rtbAlte.TabIndex = 113
        Me.rtbAlte.Text = ""
        '
        'lblAlte
        '
        Me.lblAlte.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAlte.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblAlte.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlte.Image = CType(resources.GetObject("lblAlte.Image"), System.Drawing.Image)
        Me.lblAlte.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblAlte.Location = New System.Drawing.Point(0, 0)
        Me.lblAlte.Name = "lblAlte"
        Me.lblAlte.Size = New System.Drawing.Size(428, 18)
        Me.lblAlte.TabIndex = 114
        Me.lblAlte.Text = "  Alte conditii cu caracter tehnic :"
        '
        'rtbAlteP
        '
        Me.rtbAlteP.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtbAlteP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbAlteP.Location = New System.Drawing.Point(3, 21)
        Me.rtbAlteP.Name = "rtbAlteP"
        Me.rtbAlteP.Size = New System.Drawing.Size(426, 255)
        Me.rtbAlteP.TabIndex = 115
        Me.rtbAlteP.Text = ""
        '
        'lblAlteP
        '
        Me.lblAlteP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAlteP.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblAlteP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlteP.Image = CType(resources.GetObject("lblAlteP.Image"), System.Drawing.Image)
        Me.lblAlteP.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblAlteP.Location = New System.Drawing.Point(0, 0)
        Me.lblAlteP.Name = "lblAlteP"
        Me.lblAlteP.Size = New System.Drawing.Size(432, 18)
        Me.lblAlteP.TabIndex = 116
        Me.lblAlteP.Text = "  Alte conditii cu caracter tehnic :"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.txtAlteProducator)
        Me.Panel7.Controls.Add(Me.Label7)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel7.Location = New System.Drawing.Point(3, 285)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(864, 50)
        Me.Panel7.TabIndex = 118
        '
        'txtAlteProducator
        '
        Me.txtAlteProducator.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAlteProducator.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAlteProducator.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAlteProducator.Location = New System.Drawing.Point(59, 0)
        Me.txtAlteProducator.Name = "txtAlteProducator"
        Me.txtAlteProducator.Size = New System.Drawing.Size(805, 50)
        Me.txtAlteProducator.TabIndex = 35
        Me.txtAlteProducator.Text = ""
        '
        'Label7
        '
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label7.Location = New System.Drawing.Point(0, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(59, 50)
        Me.Label7.TabIndex = 36
        Me.Label7.Text = "Producator"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tpPreview
        '
        Me.tpPreview.Controls.Add(Me.txtPreview)
        Me.tpPreview.Location = New System.Drawing.Point(4, 22)
        Me.tpPreview.Name = "tpPreview"
        Me.tpPreview.Padding = New System.Windows.Forms.Padding(3)
        Me.tpPreview.Size = New System.Drawing.Size(870, 338)
        Me.tpPreview.TabIndex = 5
        Me.tpPreview.Text = "TabPage6"
        Me.tpPreview.UseVisualStyleBackColor = True
        '
        'txtPreview
        '
        Me.txtPreview.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPreview.Location = New System.Drawing.Point(6, 7)
        Me.txtPreview.Name = "txtPreview"
        Me.txtPreview.ReadOnly = True
        Me.txtPreview.Size = New System.Drawing.Size(858, 325)
        Me.txtPreview.TabIndex = 0
        Me.txtPreview.Text = ""
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.TabControl1)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Location = New System.Drawing.Point(12, 57)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(878, 387)
        Me.Panel1.TabIndex = 3
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.SplitContainer1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(878, 23)
        Me.Panel2.TabIndex = 0
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label2)
        Me.SplitContainer1.Size = New System.Drawing.Size(878, 23)
        Me.SplitContainer1.SplitterDistance = 436
        Me.SplitContainer1.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(286, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Specificatii tehnice impuse prin Caietul de sarcini"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(337, 15)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Corespondenta propunerii tehnice cu specificatiile tehnice"
        '
        'txtDenFisa
        '
        Me.txtDenFisa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDenFisa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDenFisa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDenFisa.Location = New System.Drawing.Point(12, 29)
        Me.txtDenFisa.Name = "txtDenFisa"
        Me.txtDenFisa.Size = New System.Drawing.Size(878, 22)
        Me.txtDenFisa.TabIndex = 34
        '
        'lblDenFisa
        '
        Me.lblDenFisa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDenFisa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDenFisa.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblDenFisa.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDenFisa.Location = New System.Drawing.Point(12, 9)
        Me.lblDenFisa.Name = "lblDenFisa"
        Me.lblDenFisa.Size = New System.Drawing.Size(878, 20)
        Me.lblDenFisa.TabIndex = 35
        Me.lblDenFisa.Text = "  Denumire fisa tehnica"
        Me.lblDenFisa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnBack
        '
        Me.btnBack.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBack.Location = New System.Drawing.Point(467, 450)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(75, 23)
        Me.btnBack.TabIndex = 36
        Me.btnBack.Text = "<<"
        Me.btnBack.UseVisualStyleBackColor = True
        '
        'btnNext
        '
        Me.btnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNext.Location = New System.Drawing.Point(576, 450)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(75, 23)
        Me.btnNext.TabIndex = 37
        Me.btnNext.Text = ">>"
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'frmEditareFisa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(902, 485)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.txtDenFisa)
        Me.Controls.Add(Me.lblDenFisa)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "frmEditareFisa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Editare fisa"
        Me.TabControl1.ResumeLayout(False)
        Me.tpParametrii.ResumeLayout(False)
        Me.scParametrii.Panel1.ResumeLayout(False)
        Me.scParametrii.Panel2.ResumeLayout(False)
        Me.scParametrii.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.tpSpecificatii.ResumeLayout(False)
        Me.scSpecificatii.Panel1.ResumeLayout(False)
        Me.scSpecificatii.Panel2.ResumeLayout(False)
        Me.scSpecificatii.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.tpConditiiS.ResumeLayout(False)
        Me.scConditiiS.Panel1.ResumeLayout(False)
        Me.scConditiiS.Panel2.ResumeLayout(False)
        Me.scConditiiS.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.tpConditiiG.ResumeLayout(False)
        Me.scConditiiG.Panel1.ResumeLayout(False)
        Me.scConditiiG.Panel2.ResumeLayout(False)
        Me.scConditiiG.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.tpAlte.ResumeLayout(False)
        Me.scAlte.Panel1.ResumeLayout(False)
        Me.scAlte.Panel2.ResumeLayout(False)
        Me.scAlte.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.tpPreview.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpParametrii As System.Windows.Forms.TabPage
    Friend WithEvents tpSpecificatii As System.Windows.Forms.TabPage
    Friend WithEvents tpConditiiS As System.Windows.Forms.TabPage
    Friend WithEvents tpConditiiG As System.Windows.Forms.TabPage
    Friend WithEvents tpAlte As System.Windows.Forms.TabPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents txtDenFisa As System.Windows.Forms.TextBox
    Friend WithEvents lblDenFisa As System.Windows.Forms.Label
    Friend WithEvents rtbParametrii As System.Windows.Forms.RichTextBox
    Friend WithEvents lblParametrii As System.Windows.Forms.Label
    Friend WithEvents rtbParametriiP As System.Windows.Forms.RichTextBox
    Friend WithEvents lblParametriiP As System.Windows.Forms.Label
    Friend WithEvents rtbSpecificatii As System.Windows.Forms.RichTextBox
    Friend WithEvents lblSpecificatii As System.Windows.Forms.Label
    Friend WithEvents rtbSpecificatiiP As System.Windows.Forms.RichTextBox
    Friend WithEvents lblSpecificatiiP As System.Windows.Forms.Label
    Friend WithEvents rtbConditiiS As System.Windows.Forms.RichTextBox
    Friend WithEvents lblConditiiS As System.Windows.Forms.Label
    Friend WithEvents rtbConditiiSP As System.Windows.Forms.RichTextBox
    Friend WithEvents lblConditiiSP As System.Windows.Forms.Label
    Friend WithEvents lblConditiiG As System.Windows.Forms.Label
    Friend WithEvents rtbConditiiG As System.Windows.Forms.RichTextBox
    Friend WithEvents lblConditiiGP As System.Windows.Forms.Label
    Friend WithEvents rtbConditiiGP As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbAlte As System.Windows.Forms.RichTextBox
    Friend WithEvents lblAlte As System.Windows.Forms.Label
    Friend WithEvents rtbAlteP As System.Windows.Forms.RichTextBox
    Friend WithEvents lblAlteP As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents tpPreview As System.Windows.Forms.TabPage
    Friend WithEvents txtPreview As System.Windows.Forms.RichTextBox
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents scParametrii As System.Windows.Forms.SplitContainer
    Friend WithEvents txtParametriiProducator As System.Windows.Forms.RichTextBox
    Friend WithEvents scSpecificatii As System.Windows.Forms.SplitContainer
    Friend WithEvents scConditiiS As System.Windows.Forms.SplitContainer
    Friend WithEvents scConditiiG As System.Windows.Forms.SplitContainer
    Friend WithEvents scAlte As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtSpecificatiiProducator As System.Windows.Forms.RichTextBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtConditiiSProducator As System.Windows.Forms.RichTextBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtConditiiGProducator As System.Windows.Forms.RichTextBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtAlteProducator As System.Windows.Forms.RichTextBox
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
End Class
