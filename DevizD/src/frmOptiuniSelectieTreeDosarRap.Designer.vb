<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptiuniSelectieTreeDosarRap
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOptiuniSelectieTreeDosarRap))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.chkBifeazaInvestitie = New System.Windows.Forms.CheckBox()
        Me.ilstFolder = New System.Windows.Forms.ImageList(Me.components)
        Me.chkBifeazaObiecte = New System.Windows.Forms.CheckBox()
        Me.chkBifeazaDevize = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.chkBifeazaLucrariRest = New System.Windows.Forms.CheckBox()
        Me.chkBifeazaLucrariDecont = New System.Windows.Forms.CheckBox()
        Me.chkBifeazaLucrariRenuntari = New System.Windows.Forms.CheckBox()
        Me.chkBifeazaLucrariAdaugari = New System.Windows.Forms.CheckBox()
        Me.chkBifeazaLucrariRealizari = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.chkBifeazaEchipementeDecont = New System.Windows.Forms.CheckBox()
        Me.chkBifeazaEchipamenteRenuntari = New System.Windows.Forms.CheckBox()
        Me.chkBifeazaEchipementeAdaugari = New System.Windows.Forms.CheckBox()
        Me.chkBifeazaEchipamenteRealizari = New System.Windows.Forms.CheckBox()
        Me.chkBifeazaEchipamenteRest = New System.Windows.Forms.CheckBox()
        Me.dtpDataInceput = New System.Windows.Forms.DateTimePicker()
        Me.dtpDataSfarsit = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.chkBifeazaDeconturiEchipamente = New System.Windows.Forms.CheckBox()
        Me.chkBifeazaSituatiePlataEchipamente = New System.Windows.Forms.CheckBox()
        Me.chkBifeazaRenuntareEchipemente = New System.Windows.Forms.CheckBox()
        Me.chkBifeazaAdaugareEchipamente = New System.Windows.Forms.CheckBox()
        Me.chkBifeazaRealizariEchipemente = New System.Windows.Forms.CheckBox()
        Me.chkBifeazaRestEchipemente = New System.Windows.Forms.CheckBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.chkBifeazaDeconturiDeviz = New System.Windows.Forms.CheckBox()
        Me.chkBifeazaRestDeviz = New System.Windows.Forms.CheckBox()
        Me.chkBifeazaSituatiePlataDeviz = New System.Windows.Forms.CheckBox()
        Me.chkBifeazaRenuntareDeviz = New System.Windows.Forms.CheckBox()
        Me.chkBifeazaAdaugareDeviz = New System.Windows.Forms.CheckBox()
        Me.chkBifeazaRealizariDeviz = New System.Windows.Forms.CheckBox()
        Me.chkBifeazaEchipemente = New System.Windows.Forms.CheckBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.chkBifeazaDeconturiSituatiiDePlata = New System.Windows.Forms.CheckBox()
        Me.chkBifeazaSituatiePlataSituatiiDePlata = New System.Windows.Forms.CheckBox()
        Me.chkBifeazaRenuntareSituatiiDePlata = New System.Windows.Forms.CheckBox()
        Me.chkBifeazaAdaugareSituatiiDePlata = New System.Windows.Forms.CheckBox()
        Me.chkBifeazaRealizariSituatiiDePlata = New System.Windows.Forms.CheckBox()
        Me.chkBifeazaRestSituatiiDePlata = New System.Windows.Forms.CheckBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(731, 486)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        '
        'chkBifeazaInvestitie
        '
        Me.chkBifeazaInvestitie.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkBifeazaInvestitie.ImageIndex = 2
        Me.chkBifeazaInvestitie.ImageList = Me.ilstFolder
        Me.chkBifeazaInvestitie.Location = New System.Drawing.Point(20, 14)
        Me.chkBifeazaInvestitie.Name = "chkBifeazaInvestitie"
        Me.chkBifeazaInvestitie.Size = New System.Drawing.Size(217, 30)
        Me.chkBifeazaInvestitie.TabIndex = 1
        Me.chkBifeazaInvestitie.Text = "            Investitia"
        Me.chkBifeazaInvestitie.UseVisualStyleBackColor = True
        '
        'ilstFolder
        '
        Me.ilstFolder.ImageStream = CType(resources.GetObject("ilstFolder.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilstFolder.TransparentColor = System.Drawing.Color.Transparent
        Me.ilstFolder.Images.SetKeyName(0, "FolderColectie.png")
        Me.ilstFolder.Images.SetKeyName(1, "FolderColectie.png")
        Me.ilstFolder.Images.SetKeyName(2, "FolderInvestitie.png")
        Me.ilstFolder.Images.SetKeyName(3, "FolderInvestitieOpen.png")
        Me.ilstFolder.Images.SetKeyName(4, "FolderObiect.png")
        Me.ilstFolder.Images.SetKeyName(5, "FolderObiectOpen.png")
        Me.ilstFolder.Images.SetKeyName(6, "FolderAM.png")
        Me.ilstFolder.Images.SetKeyName(7, "FolderAMOpen.png")
        Me.ilstFolder.Images.SetKeyName(8, "")
        Me.ilstFolder.Images.SetKeyName(9, "")
        Me.ilstFolder.Images.SetKeyName(10, "")
        Me.ilstFolder.Images.SetKeyName(11, "")
        Me.ilstFolder.Images.SetKeyName(12, "")
        Me.ilstFolder.Images.SetKeyName(13, "")
        Me.ilstFolder.Images.SetKeyName(14, "")
        Me.ilstFolder.Images.SetKeyName(15, "")
        Me.ilstFolder.Images.SetKeyName(16, "")
        Me.ilstFolder.Images.SetKeyName(17, "")
        Me.ilstFolder.Images.SetKeyName(18, "")
        Me.ilstFolder.Images.SetKeyName(19, "")
        Me.ilstFolder.Images.SetKeyName(20, "")
        Me.ilstFolder.Images.SetKeyName(21, "Raport-32x32.png")
        Me.ilstFolder.Images.SetKeyName(22, "wordpad edited.ico")
        Me.ilstFolder.Images.SetKeyName(23, "AM.png")
        Me.ilstFolder.Images.SetKeyName(24, "design6.bmp")
        Me.ilstFolder.Images.SetKeyName(25, "select.bmp")
        Me.ilstFolder.Images.SetKeyName(26, "DosarRap.png")
        Me.ilstFolder.Images.SetKeyName(27, "folder_yellow_explorer.bmp")
        Me.ilstFolder.Images.SetKeyName(28, "folder_blue_check.png")
        Me.ilstFolder.Images.SetKeyName(29, "folder_blue_open_check.png")
        Me.ilstFolder.Images.SetKeyName(30, "folder_green_check.png")
        Me.ilstFolder.Images.SetKeyName(31, "folder_green_open_check.png")
        Me.ilstFolder.Images.SetKeyName(32, "folder_red_check.png")
        Me.ilstFolder.Images.SetKeyName(33, "folder_red_open_check.png")
        Me.ilstFolder.Images.SetKeyName(34, "folder_yellow_check.png")
        Me.ilstFolder.Images.SetKeyName(35, "folder_yellow_open_check.png")
        Me.ilstFolder.Images.SetKeyName(36, "DGprintare_open.png")
        Me.ilstFolder.Images.SetKeyName(37, "DGprintare_close.png")
        '
        'chkBifeazaObiecte
        '
        Me.chkBifeazaObiecte.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkBifeazaObiecte.ImageIndex = 4
        Me.chkBifeazaObiecte.ImageList = Me.ilstFolder
        Me.chkBifeazaObiecte.Location = New System.Drawing.Point(42, 44)
        Me.chkBifeazaObiecte.Name = "chkBifeazaObiecte"
        Me.chkBifeazaObiecte.Size = New System.Drawing.Size(217, 30)
        Me.chkBifeazaObiecte.TabIndex = 2
        Me.chkBifeazaObiecte.Text = "            Obiectele"
        Me.chkBifeazaObiecte.UseVisualStyleBackColor = True
        '
        'chkBifeazaDevize
        '
        Me.chkBifeazaDevize.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkBifeazaDevize.ImageIndex = 6
        Me.chkBifeazaDevize.ImageList = Me.ilstFolder
        Me.chkBifeazaDevize.Location = New System.Drawing.Point(71, 76)
        Me.chkBifeazaDevize.Name = "chkBifeazaDevize"
        Me.chkBifeazaDevize.Size = New System.Drawing.Size(217, 30)
        Me.chkBifeazaDevize.TabIndex = 3
        Me.chkBifeazaDevize.Text = "            Devizele"
        Me.chkBifeazaDevize.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(251, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(340, 110)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "       Bifati tipurile de " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "folder ce vor fi selectat" & _
            "e" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in vederea inserarii rapoartelor " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in d" & _
            "osar. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pentru deconturi stabiliti si " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "intervalul."
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Controls.Add(Me.chkBifeazaLucrariRest)
        Me.GroupBox1.Controls.Add(Me.chkBifeazaLucrariDecont)
        Me.GroupBox1.Controls.Add(Me.chkBifeazaLucrariRenuntari)
        Me.GroupBox1.Controls.Add(Me.chkBifeazaLucrariAdaugari)
        Me.GroupBox1.Controls.Add(Me.chkBifeazaLucrariRealizari)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 26)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(277, 213)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Lucrari"
        '
        'CheckBox1
        '
        Me.CheckBox1.Enabled = False
        Me.CheckBox1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CheckBox1.ImageIndex = 1
        Me.CheckBox1.ImageList = Me.ilstFolder
        Me.CheckBox1.Location = New System.Drawing.Point(6, 19)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(400, 30)
        Me.CheckBox1.TabIndex = 8
        Me.CheckBox1.Text = "            Deconturile"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'chkBifeazaLucrariRest
        '
        Me.chkBifeazaLucrariRest.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkBifeazaLucrariRest.ImageIndex = 1
        Me.chkBifeazaLucrariRest.ImageList = Me.ilstFolder
        Me.chkBifeazaLucrariRest.Location = New System.Drawing.Point(44, 176)
        Me.chkBifeazaLucrariRest.Name = "chkBifeazaLucrariRest"
        Me.chkBifeazaLucrariRest.Size = New System.Drawing.Size(400, 30)
        Me.chkBifeazaLucrariRest.TabIndex = 7
        Me.chkBifeazaLucrariRest.Text = "            Rest de Realizat"
        Me.chkBifeazaLucrariRest.UseVisualStyleBackColor = True
        '
        'chkBifeazaLucrariDecont
        '
        Me.chkBifeazaLucrariDecont.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkBifeazaLucrariDecont.ImageIndex = 1
        Me.chkBifeazaLucrariDecont.ImageList = Me.ilstFolder
        Me.chkBifeazaLucrariDecont.Location = New System.Drawing.Point(44, 144)
        Me.chkBifeazaLucrariDecont.Name = "chkBifeazaLucrariDecont"
        Me.chkBifeazaLucrariDecont.Size = New System.Drawing.Size(400, 30)
        Me.chkBifeazaLucrariDecont.TabIndex = 6
        Me.chkBifeazaLucrariDecont.Text = "            Situatie de plata"
        Me.chkBifeazaLucrariDecont.UseVisualStyleBackColor = True
        '
        'chkBifeazaLucrariRenuntari
        '
        Me.chkBifeazaLucrariRenuntari.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkBifeazaLucrariRenuntari.ImageIndex = 1
        Me.chkBifeazaLucrariRenuntari.ImageList = Me.ilstFolder
        Me.chkBifeazaLucrariRenuntari.Location = New System.Drawing.Point(44, 80)
        Me.chkBifeazaLucrariRenuntari.Name = "chkBifeazaLucrariRenuntari"
        Me.chkBifeazaLucrariRenuntari.Size = New System.Drawing.Size(400, 30)
        Me.chkBifeazaLucrariRenuntari.TabIndex = 5
        Me.chkBifeazaLucrariRenuntari.Text = "            Note de Renuntare"
        Me.chkBifeazaLucrariRenuntari.UseVisualStyleBackColor = True
        '
        'chkBifeazaLucrariAdaugari
        '
        Me.chkBifeazaLucrariAdaugari.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkBifeazaLucrariAdaugari.ImageIndex = 1
        Me.chkBifeazaLucrariAdaugari.ImageList = Me.ilstFolder
        Me.chkBifeazaLucrariAdaugari.Location = New System.Drawing.Point(44, 112)
        Me.chkBifeazaLucrariAdaugari.Name = "chkBifeazaLucrariAdaugari"
        Me.chkBifeazaLucrariAdaugari.Size = New System.Drawing.Size(400, 30)
        Me.chkBifeazaLucrariAdaugari.TabIndex = 4
        Me.chkBifeazaLucrariAdaugari.Text = "            Note de Comanda Suplimentara"
        Me.chkBifeazaLucrariAdaugari.UseVisualStyleBackColor = True
        '
        'chkBifeazaLucrariRealizari
        '
        Me.chkBifeazaLucrariRealizari.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkBifeazaLucrariRealizari.ImageIndex = 1
        Me.chkBifeazaLucrariRealizari.ImageList = Me.ilstFolder
        Me.chkBifeazaLucrariRealizari.Location = New System.Drawing.Point(44, 48)
        Me.chkBifeazaLucrariRealizari.Name = "chkBifeazaLucrariRealizari"
        Me.chkBifeazaLucrariRealizari.Size = New System.Drawing.Size(400, 30)
        Me.chkBifeazaLucrariRealizari.TabIndex = 3
        Me.chkBifeazaLucrariRealizari.Text = "            Realizari"
        Me.chkBifeazaLucrariRealizari.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CheckBox2)
        Me.GroupBox2.Controls.Add(Me.chkBifeazaEchipementeDecont)
        Me.GroupBox2.Controls.Add(Me.chkBifeazaEchipamenteRenuntari)
        Me.GroupBox2.Controls.Add(Me.chkBifeazaEchipementeAdaugari)
        Me.GroupBox2.Controls.Add(Me.chkBifeazaEchipamenteRealizari)
        Me.GroupBox2.Controls.Add(Me.chkBifeazaEchipamenteRest)
        Me.GroupBox2.Location = New System.Drawing.Point(294, 26)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(277, 213)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Liste de Utilaje"
        '
        'CheckBox2
        '
        Me.CheckBox2.Enabled = False
        Me.CheckBox2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CheckBox2.ImageIndex = 1
        Me.CheckBox2.ImageList = Me.ilstFolder
        Me.CheckBox2.Location = New System.Drawing.Point(6, 19)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(400, 30)
        Me.CheckBox2.TabIndex = 9
        Me.CheckBox2.Text = "            Deconturile"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'chkBifeazaEchipementeDecont
        '
        Me.chkBifeazaEchipementeDecont.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkBifeazaEchipementeDecont.ImageIndex = 1
        Me.chkBifeazaEchipementeDecont.ImageList = Me.ilstFolder
        Me.chkBifeazaEchipementeDecont.Location = New System.Drawing.Point(34, 144)
        Me.chkBifeazaEchipementeDecont.Name = "chkBifeazaEchipementeDecont"
        Me.chkBifeazaEchipementeDecont.Size = New System.Drawing.Size(400, 30)
        Me.chkBifeazaEchipementeDecont.TabIndex = 11
        Me.chkBifeazaEchipementeDecont.Text = "            Situatie de plata"
        Me.chkBifeazaEchipementeDecont.UseVisualStyleBackColor = True
        '
        'chkBifeazaEchipamenteRenuntari
        '
        Me.chkBifeazaEchipamenteRenuntari.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkBifeazaEchipamenteRenuntari.ImageIndex = 1
        Me.chkBifeazaEchipamenteRenuntari.ImageList = Me.ilstFolder
        Me.chkBifeazaEchipamenteRenuntari.Location = New System.Drawing.Point(34, 80)
        Me.chkBifeazaEchipamenteRenuntari.Name = "chkBifeazaEchipamenteRenuntari"
        Me.chkBifeazaEchipamenteRenuntari.Size = New System.Drawing.Size(400, 30)
        Me.chkBifeazaEchipamenteRenuntari.TabIndex = 10
        Me.chkBifeazaEchipamenteRenuntari.Text = "            Note de Renuntare"
        Me.chkBifeazaEchipamenteRenuntari.UseVisualStyleBackColor = True
        '
        'chkBifeazaEchipementeAdaugari
        '
        Me.chkBifeazaEchipementeAdaugari.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkBifeazaEchipementeAdaugari.ImageIndex = 1
        Me.chkBifeazaEchipementeAdaugari.ImageList = Me.ilstFolder
        Me.chkBifeazaEchipementeAdaugari.Location = New System.Drawing.Point(34, 112)
        Me.chkBifeazaEchipementeAdaugari.Name = "chkBifeazaEchipementeAdaugari"
        Me.chkBifeazaEchipementeAdaugari.Size = New System.Drawing.Size(400, 30)
        Me.chkBifeazaEchipementeAdaugari.TabIndex = 9
        Me.chkBifeazaEchipementeAdaugari.Text = "            Note de Comanda Suplimentara"
        Me.chkBifeazaEchipementeAdaugari.UseVisualStyleBackColor = True
        '
        'chkBifeazaEchipamenteRealizari
        '
        Me.chkBifeazaEchipamenteRealizari.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkBifeazaEchipamenteRealizari.ImageIndex = 1
        Me.chkBifeazaEchipamenteRealizari.ImageList = Me.ilstFolder
        Me.chkBifeazaEchipamenteRealizari.Location = New System.Drawing.Point(34, 48)
        Me.chkBifeazaEchipamenteRealizari.Name = "chkBifeazaEchipamenteRealizari"
        Me.chkBifeazaEchipamenteRealizari.Size = New System.Drawing.Size(400, 30)
        Me.chkBifeazaEchipamenteRealizari.TabIndex = 8
        Me.chkBifeazaEchipamenteRealizari.Text = "            Realizari"
        Me.chkBifeazaEchipamenteRealizari.UseVisualStyleBackColor = True
        '
        'chkBifeazaEchipamenteRest
        '
        Me.chkBifeazaEchipamenteRest.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkBifeazaEchipamenteRest.ImageIndex = 1
        Me.chkBifeazaEchipamenteRest.ImageList = Me.ilstFolder
        Me.chkBifeazaEchipamenteRest.Location = New System.Drawing.Point(34, 176)
        Me.chkBifeazaEchipamenteRest.Name = "chkBifeazaEchipamenteRest"
        Me.chkBifeazaEchipamenteRest.Size = New System.Drawing.Size(400, 30)
        Me.chkBifeazaEchipamenteRest.TabIndex = 12
        Me.chkBifeazaEchipamenteRest.Text = "            Rest de Realizat"
        Me.chkBifeazaEchipamenteRest.UseVisualStyleBackColor = True
        '
        'dtpDataInceput
        '
        Me.dtpDataInceput.Location = New System.Drawing.Point(47, 19)
        Me.dtpDataInceput.Name = "dtpDataInceput"
        Me.dtpDataInceput.Size = New System.Drawing.Size(161, 20)
        Me.dtpDataInceput.TabIndex = 8
        '
        'dtpDataSfarsit
        '
        Me.dtpDataSfarsit.Location = New System.Drawing.Point(319, 19)
        Me.dtpDataSfarsit.Name = "dtpDataSfarsit"
        Me.dtpDataSfarsit.Size = New System.Drawing.Size(161, 20)
        Me.dtpDataSfarsit.TabIndex = 9
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.dtpDataInceput)
        Me.GroupBox3.Controls.Add(Me.dtpDataSfarsit)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 251)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(563, 48)
        Me.GroupBox3.TabIndex = 10
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Cu data cuprinsa intre"
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.GroupBox7)
        Me.GroupBox4.Controls.Add(Me.GroupBox8)
        Me.GroupBox4.Controls.Add(Me.GroupBox3)
        Me.GroupBox4.Controls.Add(Me.GroupBox5)
        Me.GroupBox4.Controls.Add(Me.GroupBox2)
        Me.GroupBox4.Controls.Add(Me.GroupBox6)
        Me.GroupBox4.Controls.Add(Me.GroupBox1)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 160)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(867, 316)
        Me.GroupBox4.TabIndex = 11
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Deconturi"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.chkBifeazaDeconturiEchipamente)
        Me.GroupBox5.Controls.Add(Me.chkBifeazaSituatiePlataEchipamente)
        Me.GroupBox5.Controls.Add(Me.chkBifeazaRenuntareEchipemente)
        Me.GroupBox5.Controls.Add(Me.chkBifeazaAdaugareEchipamente)
        Me.GroupBox5.Controls.Add(Me.chkBifeazaRealizariEchipemente)
        Me.GroupBox5.Controls.Add(Me.chkBifeazaRestEchipemente)
        Me.GroupBox5.Location = New System.Drawing.Point(294, 26)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(277, 213)
        Me.GroupBox5.TabIndex = 6
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Liste de echipamente"
        '
        'chkBifeazaDeconturiEchipamente
        '
        Me.chkBifeazaDeconturiEchipamente.Enabled = False
        Me.chkBifeazaDeconturiEchipamente.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkBifeazaDeconturiEchipamente.ImageIndex = 8
        Me.chkBifeazaDeconturiEchipamente.ImageList = Me.ilstFolder
        Me.chkBifeazaDeconturiEchipamente.Location = New System.Drawing.Point(6, 19)
        Me.chkBifeazaDeconturiEchipamente.Name = "chkBifeazaDeconturiEchipamente"
        Me.chkBifeazaDeconturiEchipamente.Size = New System.Drawing.Size(217, 30)
        Me.chkBifeazaDeconturiEchipamente.TabIndex = 9
        Me.chkBifeazaDeconturiEchipamente.Text = "            Deconturile"
        Me.chkBifeazaDeconturiEchipamente.UseVisualStyleBackColor = True
        '
        'chkBifeazaSituatiePlataEchipamente
        '
        Me.chkBifeazaSituatiePlataEchipamente.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkBifeazaSituatiePlataEchipamente.ImageIndex = 4
        Me.chkBifeazaSituatiePlataEchipamente.ImageList = Me.ilstFolder
        Me.chkBifeazaSituatiePlataEchipamente.Location = New System.Drawing.Point(34, 144)
        Me.chkBifeazaSituatiePlataEchipamente.Name = "chkBifeazaSituatiePlataEchipamente"
        Me.chkBifeazaSituatiePlataEchipamente.Size = New System.Drawing.Size(217, 30)
        Me.chkBifeazaSituatiePlataEchipamente.TabIndex = 11
        Me.chkBifeazaSituatiePlataEchipamente.Text = "            Situatie de plata"
        Me.chkBifeazaSituatiePlataEchipamente.UseVisualStyleBackColor = True
        '
        'chkBifeazaRenuntareEchipemente
        '
        Me.chkBifeazaRenuntareEchipemente.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkBifeazaRenuntareEchipemente.ImageIndex = 4
        Me.chkBifeazaRenuntareEchipemente.ImageList = Me.ilstFolder
        Me.chkBifeazaRenuntareEchipemente.Location = New System.Drawing.Point(34, 80)
        Me.chkBifeazaRenuntareEchipemente.Name = "chkBifeazaRenuntareEchipemente"
        Me.chkBifeazaRenuntareEchipemente.Size = New System.Drawing.Size(217, 30)
        Me.chkBifeazaRenuntareEchipemente.TabIndex = 10
        Me.chkBifeazaRenuntareEchipemente.Text = "            Note de Renuntare"
        Me.chkBifeazaRenuntareEchipemente.UseVisualStyleBackColor = True
        '
        'chkBifeazaAdaugareEchipamente
        '
        Me.chkBifeazaAdaugareEchipamente.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkBifeazaAdaugareEchipamente.ImageIndex = 4
        Me.chkBifeazaAdaugareEchipamente.ImageList = Me.ilstFolder
        Me.chkBifeazaAdaugareEchipamente.Location = New System.Drawing.Point(34, 112)
        Me.chkBifeazaAdaugareEchipamente.Name = "chkBifeazaAdaugareEchipamente"
        Me.chkBifeazaAdaugareEchipamente.Size = New System.Drawing.Size(217, 30)
        Me.chkBifeazaAdaugareEchipamente.TabIndex = 9
        Me.chkBifeazaAdaugareEchipamente.Text = "            Note de Comanda Suplimentara"
        Me.chkBifeazaAdaugareEchipamente.UseVisualStyleBackColor = True
        '
        'chkBifeazaRealizariEchipemente
        '
        Me.chkBifeazaRealizariEchipemente.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkBifeazaRealizariEchipemente.ImageIndex = 4
        Me.chkBifeazaRealizariEchipemente.ImageList = Me.ilstFolder
        Me.chkBifeazaRealizariEchipemente.Location = New System.Drawing.Point(34, 48)
        Me.chkBifeazaRealizariEchipemente.Name = "chkBifeazaRealizariEchipemente"
        Me.chkBifeazaRealizariEchipemente.Size = New System.Drawing.Size(217, 30)
        Me.chkBifeazaRealizariEchipemente.TabIndex = 8
        Me.chkBifeazaRealizariEchipemente.Text = "            Realizari"
        Me.chkBifeazaRealizariEchipemente.UseVisualStyleBackColor = True
        '
        'chkBifeazaRestEchipemente
        '
        Me.chkBifeazaRestEchipemente.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkBifeazaRestEchipemente.ImageIndex = 4
        Me.chkBifeazaRestEchipemente.ImageList = Me.ilstFolder
        Me.chkBifeazaRestEchipemente.Location = New System.Drawing.Point(34, 176)
        Me.chkBifeazaRestEchipemente.Name = "chkBifeazaRestEchipemente"
        Me.chkBifeazaRestEchipemente.Size = New System.Drawing.Size(217, 30)
        Me.chkBifeazaRestEchipemente.TabIndex = 12
        Me.chkBifeazaRestEchipemente.Text = "            Rest de Realizat"
        Me.chkBifeazaRestEchipemente.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.chkBifeazaDeconturiDeviz)
        Me.GroupBox6.Controls.Add(Me.chkBifeazaRestDeviz)
        Me.GroupBox6.Controls.Add(Me.chkBifeazaSituatiePlataDeviz)
        Me.GroupBox6.Controls.Add(Me.chkBifeazaRenuntareDeviz)
        Me.GroupBox6.Controls.Add(Me.chkBifeazaAdaugareDeviz)
        Me.GroupBox6.Controls.Add(Me.chkBifeazaRealizariDeviz)
        Me.GroupBox6.Location = New System.Drawing.Point(8, 26)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(277, 213)
        Me.GroupBox6.TabIndex = 5
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Lucrari"
        '
        'chkBifeazaDeconturiDeviz
        '
        Me.chkBifeazaDeconturiDeviz.Enabled = False
        Me.chkBifeazaDeconturiDeviz.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkBifeazaDeconturiDeviz.ImageIndex = 8
        Me.chkBifeazaDeconturiDeviz.ImageList = Me.ilstFolder
        Me.chkBifeazaDeconturiDeviz.Location = New System.Drawing.Point(6, 19)
        Me.chkBifeazaDeconturiDeviz.Name = "chkBifeazaDeconturiDeviz"
        Me.chkBifeazaDeconturiDeviz.Size = New System.Drawing.Size(217, 30)
        Me.chkBifeazaDeconturiDeviz.TabIndex = 8
        Me.chkBifeazaDeconturiDeviz.Text = "            Deconturile"
        Me.chkBifeazaDeconturiDeviz.UseVisualStyleBackColor = True
        '
        'chkBifeazaRestDeviz
        '
        Me.chkBifeazaRestDeviz.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkBifeazaRestDeviz.ImageIndex = 4
        Me.chkBifeazaRestDeviz.ImageList = Me.ilstFolder
        Me.chkBifeazaRestDeviz.Location = New System.Drawing.Point(44, 176)
        Me.chkBifeazaRestDeviz.Name = "chkBifeazaRestDeviz"
        Me.chkBifeazaRestDeviz.Size = New System.Drawing.Size(217, 30)
        Me.chkBifeazaRestDeviz.TabIndex = 7
        Me.chkBifeazaRestDeviz.Text = "            Rest de Realizat"
        Me.chkBifeazaRestDeviz.UseVisualStyleBackColor = True
        '
        'chkBifeazaSituatiePlataDeviz
        '
        Me.chkBifeazaSituatiePlataDeviz.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkBifeazaSituatiePlataDeviz.ImageIndex = 4
        Me.chkBifeazaSituatiePlataDeviz.ImageList = Me.ilstFolder
        Me.chkBifeazaSituatiePlataDeviz.Location = New System.Drawing.Point(44, 144)
        Me.chkBifeazaSituatiePlataDeviz.Name = "chkBifeazaSituatiePlataDeviz"
        Me.chkBifeazaSituatiePlataDeviz.Size = New System.Drawing.Size(217, 30)
        Me.chkBifeazaSituatiePlataDeviz.TabIndex = 6
        Me.chkBifeazaSituatiePlataDeviz.Text = "            Situatie de plata"
        Me.chkBifeazaSituatiePlataDeviz.UseVisualStyleBackColor = True
        '
        'chkBifeazaRenuntareDeviz
        '
        Me.chkBifeazaRenuntareDeviz.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkBifeazaRenuntareDeviz.ImageIndex = 4
        Me.chkBifeazaRenuntareDeviz.ImageList = Me.ilstFolder
        Me.chkBifeazaRenuntareDeviz.Location = New System.Drawing.Point(44, 80)
        Me.chkBifeazaRenuntareDeviz.Name = "chkBifeazaRenuntareDeviz"
        Me.chkBifeazaRenuntareDeviz.Size = New System.Drawing.Size(217, 30)
        Me.chkBifeazaRenuntareDeviz.TabIndex = 5
        Me.chkBifeazaRenuntareDeviz.Text = "            Note de Renuntare"
        Me.chkBifeazaRenuntareDeviz.UseVisualStyleBackColor = True
        '
        'chkBifeazaAdaugareDeviz
        '
        Me.chkBifeazaAdaugareDeviz.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkBifeazaAdaugareDeviz.ImageIndex = 4
        Me.chkBifeazaAdaugareDeviz.ImageList = Me.ilstFolder
        Me.chkBifeazaAdaugareDeviz.Location = New System.Drawing.Point(44, 112)
        Me.chkBifeazaAdaugareDeviz.Name = "chkBifeazaAdaugareDeviz"
        Me.chkBifeazaAdaugareDeviz.Size = New System.Drawing.Size(217, 30)
        Me.chkBifeazaAdaugareDeviz.TabIndex = 4
        Me.chkBifeazaAdaugareDeviz.Text = "            Note de Comanda Suplimentara"
        Me.chkBifeazaAdaugareDeviz.UseVisualStyleBackColor = True
        '
        'chkBifeazaRealizariDeviz
        '
        Me.chkBifeazaRealizariDeviz.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkBifeazaRealizariDeviz.ImageIndex = 4
        Me.chkBifeazaRealizariDeviz.ImageList = Me.ilstFolder
        Me.chkBifeazaRealizariDeviz.Location = New System.Drawing.Point(44, 48)
        Me.chkBifeazaRealizariDeviz.Name = "chkBifeazaRealizariDeviz"
        Me.chkBifeazaRealizariDeviz.Size = New System.Drawing.Size(217, 30)
        Me.chkBifeazaRealizariDeviz.TabIndex = 3
        Me.chkBifeazaRealizariDeviz.Text = "            Realizari"
        Me.chkBifeazaRealizariDeviz.UseVisualStyleBackColor = True
        '
        'chkBifeazaEchipemente
        '
        Me.chkBifeazaEchipemente.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkBifeazaEchipemente.ImageIndex = 14
        Me.chkBifeazaEchipemente.ImageList = Me.ilstFolder
        Me.chkBifeazaEchipemente.Location = New System.Drawing.Point(71, 108)
        Me.chkBifeazaEchipemente.Name = "chkBifeazaEchipemente"
        Me.chkBifeazaEchipemente.Size = New System.Drawing.Size(217, 30)
        Me.chkBifeazaEchipemente.TabIndex = 12
        Me.chkBifeazaEchipemente.Text = "            Listele de echipamente"
        Me.chkBifeazaEchipemente.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.chkBifeazaDeconturiSituatiiDePlata)
        Me.GroupBox7.Controls.Add(Me.chkBifeazaSituatiePlataSituatiiDePlata)
        Me.GroupBox7.Controls.Add(Me.chkBifeazaRenuntareSituatiiDePlata)
        Me.GroupBox7.Controls.Add(Me.chkBifeazaAdaugareSituatiiDePlata)
        Me.GroupBox7.Controls.Add(Me.chkBifeazaRealizariSituatiiDePlata)
        Me.GroupBox7.Controls.Add(Me.chkBifeazaRestSituatiiDePlata)
        Me.GroupBox7.Location = New System.Drawing.Point(581, 26)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(277, 213)
        Me.GroupBox7.TabIndex = 14
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Situatii de plata"
        '
        'chkBifeazaDeconturiSituatiiDePlata
        '
        Me.chkBifeazaDeconturiSituatiiDePlata.Enabled = False
        Me.chkBifeazaDeconturiSituatiiDePlata.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkBifeazaDeconturiSituatiiDePlata.ImageIndex = 8
        Me.chkBifeazaDeconturiSituatiiDePlata.ImageList = Me.ilstFolder
        Me.chkBifeazaDeconturiSituatiiDePlata.Location = New System.Drawing.Point(6, 19)
        Me.chkBifeazaDeconturiSituatiiDePlata.Name = "chkBifeazaDeconturiSituatiiDePlata"
        Me.chkBifeazaDeconturiSituatiiDePlata.Size = New System.Drawing.Size(217, 30)
        Me.chkBifeazaDeconturiSituatiiDePlata.TabIndex = 9
        Me.chkBifeazaDeconturiSituatiiDePlata.Text = "            Cumulate situatii de plata"
        Me.chkBifeazaDeconturiSituatiiDePlata.UseVisualStyleBackColor = True
        '
        'chkBifeazaSituatiePlataSituatiiDePlata
        '
        Me.chkBifeazaSituatiePlataSituatiiDePlata.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkBifeazaSituatiePlataSituatiiDePlata.ImageIndex = 4
        Me.chkBifeazaSituatiePlataSituatiiDePlata.ImageList = Me.ilstFolder
        Me.chkBifeazaSituatiePlataSituatiiDePlata.Location = New System.Drawing.Point(34, 144)
        Me.chkBifeazaSituatiePlataSituatiiDePlata.Name = "chkBifeazaSituatiePlataSituatiiDePlata"
        Me.chkBifeazaSituatiePlataSituatiiDePlata.Size = New System.Drawing.Size(217, 30)
        Me.chkBifeazaSituatiePlataSituatiiDePlata.TabIndex = 11
        Me.chkBifeazaSituatiePlataSituatiiDePlata.Text = "            Situatie de plata"
        Me.chkBifeazaSituatiePlataSituatiiDePlata.UseVisualStyleBackColor = True
        '
        'chkBifeazaRenuntareSituatiiDePlata
        '
        Me.chkBifeazaRenuntareSituatiiDePlata.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkBifeazaRenuntareSituatiiDePlata.ImageIndex = 4
        Me.chkBifeazaRenuntareSituatiiDePlata.ImageList = Me.ilstFolder
        Me.chkBifeazaRenuntareSituatiiDePlata.Location = New System.Drawing.Point(34, 80)
        Me.chkBifeazaRenuntareSituatiiDePlata.Name = "chkBifeazaRenuntareSituatiiDePlata"
        Me.chkBifeazaRenuntareSituatiiDePlata.Size = New System.Drawing.Size(217, 30)
        Me.chkBifeazaRenuntareSituatiiDePlata.TabIndex = 10
        Me.chkBifeazaRenuntareSituatiiDePlata.Text = "            Note de Renuntare"
        Me.chkBifeazaRenuntareSituatiiDePlata.UseVisualStyleBackColor = True
        '
        'chkBifeazaAdaugareSituatiiDePlata
        '
        Me.chkBifeazaAdaugareSituatiiDePlata.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkBifeazaAdaugareSituatiiDePlata.ImageIndex = 4
        Me.chkBifeazaAdaugareSituatiiDePlata.ImageList = Me.ilstFolder
        Me.chkBifeazaAdaugareSituatiiDePlata.Location = New System.Drawing.Point(34, 112)
        Me.chkBifeazaAdaugareSituatiiDePlata.Name = "chkBifeazaAdaugareSituatiiDePlata"
        Me.chkBifeazaAdaugareSituatiiDePlata.Size = New System.Drawing.Size(217, 30)
        Me.chkBifeazaAdaugareSituatiiDePlata.TabIndex = 9
        Me.chkBifeazaAdaugareSituatiiDePlata.Text = "            Note de Comanda Suplimentara"
        Me.chkBifeazaAdaugareSituatiiDePlata.UseVisualStyleBackColor = True
        '
        'chkBifeazaRealizariSituatiiDePlata
        '
        Me.chkBifeazaRealizariSituatiiDePlata.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkBifeazaRealizariSituatiiDePlata.ImageIndex = 4
        Me.chkBifeazaRealizariSituatiiDePlata.ImageList = Me.ilstFolder
        Me.chkBifeazaRealizariSituatiiDePlata.Location = New System.Drawing.Point(34, 48)
        Me.chkBifeazaRealizariSituatiiDePlata.Name = "chkBifeazaRealizariSituatiiDePlata"
        Me.chkBifeazaRealizariSituatiiDePlata.Size = New System.Drawing.Size(217, 30)
        Me.chkBifeazaRealizariSituatiiDePlata.TabIndex = 8
        Me.chkBifeazaRealizariSituatiiDePlata.Text = "            Realizari"
        Me.chkBifeazaRealizariSituatiiDePlata.UseVisualStyleBackColor = True
        '
        'chkBifeazaRestSituatiiDePlata
        '
        Me.chkBifeazaRestSituatiiDePlata.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkBifeazaRestSituatiiDePlata.ImageIndex = 4
        Me.chkBifeazaRestSituatiiDePlata.ImageList = Me.ilstFolder
        Me.chkBifeazaRestSituatiiDePlata.Location = New System.Drawing.Point(34, 176)
        Me.chkBifeazaRestSituatiiDePlata.Name = "chkBifeazaRestSituatiiDePlata"
        Me.chkBifeazaRestSituatiiDePlata.Size = New System.Drawing.Size(217, 30)
        Me.chkBifeazaRestSituatiiDePlata.TabIndex = 12
        Me.chkBifeazaRestSituatiiDePlata.Text = "            Rest de Realizat"
        Me.chkBifeazaRestSituatiiDePlata.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.CheckBox9)
        Me.GroupBox8.Controls.Add(Me.CheckBox10)
        Me.GroupBox8.Controls.Add(Me.CheckBox11)
        Me.GroupBox8.Controls.Add(Me.CheckBox12)
        Me.GroupBox8.Controls.Add(Me.CheckBox13)
        Me.GroupBox8.Controls.Add(Me.CheckBox14)
        Me.GroupBox8.Location = New System.Drawing.Point(582, 26)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(277, 213)
        Me.GroupBox8.TabIndex = 13
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Liste de Utilaje"
        '
        'CheckBox9
        '
        Me.CheckBox9.Enabled = False
        Me.CheckBox9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CheckBox9.ImageIndex = 1
        Me.CheckBox9.ImageList = Me.ilstFolder
        Me.CheckBox9.Location = New System.Drawing.Point(6, 19)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(400, 30)
        Me.CheckBox9.TabIndex = 9
        Me.CheckBox9.Text = "            Deconturile"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'CheckBox10
        '
        Me.CheckBox10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CheckBox10.ImageIndex = 1
        Me.CheckBox10.ImageList = Me.ilstFolder
        Me.CheckBox10.Location = New System.Drawing.Point(34, 144)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(400, 30)
        Me.CheckBox10.TabIndex = 11
        Me.CheckBox10.Text = "            Situatie de plata"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'CheckBox11
        '
        Me.CheckBox11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CheckBox11.ImageIndex = 1
        Me.CheckBox11.ImageList = Me.ilstFolder
        Me.CheckBox11.Location = New System.Drawing.Point(34, 80)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(400, 30)
        Me.CheckBox11.TabIndex = 10
        Me.CheckBox11.Text = "            Note de Renuntare"
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'CheckBox12
        '
        Me.CheckBox12.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CheckBox12.ImageIndex = 1
        Me.CheckBox12.ImageList = Me.ilstFolder
        Me.CheckBox12.Location = New System.Drawing.Point(34, 112)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(400, 30)
        Me.CheckBox12.TabIndex = 9
        Me.CheckBox12.Text = "            Note de Comanda Suplimentara"
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'CheckBox13
        '
        Me.CheckBox13.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CheckBox13.ImageIndex = 1
        Me.CheckBox13.ImageList = Me.ilstFolder
        Me.CheckBox13.Location = New System.Drawing.Point(34, 48)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(400, 30)
        Me.CheckBox13.TabIndex = 8
        Me.CheckBox13.Text = "            Realizari"
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'CheckBox14
        '
        Me.CheckBox14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CheckBox14.ImageIndex = 1
        Me.CheckBox14.ImageList = Me.ilstFolder
        Me.CheckBox14.Location = New System.Drawing.Point(34, 176)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(400, 30)
        Me.CheckBox14.TabIndex = 12
        Me.CheckBox14.Text = "            Rest de Realizat"
        Me.CheckBox14.UseVisualStyleBackColor = True
        '
        'frmOptiuniSelectieTreeDosarRap
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(889, 527)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.chkBifeazaEchipemente)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.chkBifeazaDevize)
        Me.Controls.Add(Me.chkBifeazaObiecte)
        Me.Controls.Add(Me.chkBifeazaInvestitie)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptiuniSelectieTreeDosarRap"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Optiuni selectare dosar raportare"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents chkBifeazaInvestitie As System.Windows.Forms.CheckBox
    Friend WithEvents chkBifeazaObiecte As System.Windows.Forms.CheckBox
    Friend WithEvents chkBifeazaDevize As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents chkBifeazaLucrariRest As System.Windows.Forms.CheckBox
    Friend WithEvents chkBifeazaLucrariDecont As System.Windows.Forms.CheckBox
    Friend WithEvents chkBifeazaLucrariRenuntari As System.Windows.Forms.CheckBox
    Friend WithEvents chkBifeazaLucrariAdaugari As System.Windows.Forms.CheckBox
    Friend WithEvents chkBifeazaLucrariRealizari As System.Windows.Forms.CheckBox
    Friend WithEvents chkBifeazaEchipamenteRest As System.Windows.Forms.CheckBox
    Friend WithEvents chkBifeazaEchipementeDecont As System.Windows.Forms.CheckBox
    Friend WithEvents chkBifeazaEchipamenteRenuntari As System.Windows.Forms.CheckBox
    Friend WithEvents chkBifeazaEchipementeAdaugari As System.Windows.Forms.CheckBox
    Friend WithEvents chkBifeazaEchipamenteRealizari As System.Windows.Forms.CheckBox
    Friend WithEvents dtpDataInceput As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpDataSfarsit As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents chkBifeazaEchipemente As System.Windows.Forms.CheckBox
    Public WithEvents ilstFolder As System.Windows.Forms.ImageList
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents chkBifeazaDeconturiEchipamente As System.Windows.Forms.CheckBox
    Friend WithEvents chkBifeazaSituatiePlataEchipamente As System.Windows.Forms.CheckBox
    Friend WithEvents chkBifeazaRenuntareEchipemente As System.Windows.Forms.CheckBox
    Friend WithEvents chkBifeazaAdaugareEchipamente As System.Windows.Forms.CheckBox
    Friend WithEvents chkBifeazaRealizariEchipemente As System.Windows.Forms.CheckBox
    Friend WithEvents chkBifeazaRestEchipemente As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents chkBifeazaDeconturiDeviz As System.Windows.Forms.CheckBox
    Friend WithEvents chkBifeazaRestDeviz As System.Windows.Forms.CheckBox
    Friend WithEvents chkBifeazaSituatiePlataDeviz As System.Windows.Forms.CheckBox
    Friend WithEvents chkBifeazaRenuntareDeviz As System.Windows.Forms.CheckBox
    Friend WithEvents chkBifeazaAdaugareDeviz As System.Windows.Forms.CheckBox
    Friend WithEvents chkBifeazaRealizariDeviz As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents chkBifeazaDeconturiSituatiiDePlata As System.Windows.Forms.CheckBox
    Friend WithEvents chkBifeazaSituatiePlataSituatiiDePlata As System.Windows.Forms.CheckBox
    Friend WithEvents chkBifeazaRenuntareSituatiiDePlata As System.Windows.Forms.CheckBox
    Friend WithEvents chkBifeazaAdaugareSituatiiDePlata As System.Windows.Forms.CheckBox
    Friend WithEvents chkBifeazaRealizariSituatiiDePlata As System.Windows.Forms.CheckBox
    Friend WithEvents chkBifeazaRestSituatiiDePlata As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox14 As System.Windows.Forms.CheckBox

End Class
