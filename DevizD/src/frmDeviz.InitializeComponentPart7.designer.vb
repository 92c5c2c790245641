Partial Public Class frmDeviz
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Me.panDecontActualizazrePolinomial.Size = New System.Drawing.Size(485, 97)
        Me.panDecontActualizazrePolinomial.TabIndex = 152
        Me.panDecontActualizazrePolinomial.Visible = False
        '
        'Label75
        '
        Me.Label75.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label75.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label75.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label75.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.Black
        Me.Label75.Location = New System.Drawing.Point(352, 4)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(88, 16)
        Me.Label75.TabIndex = 139
        Me.Label75.Text = "Diferenta"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label74
        '
        Me.Label74.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label74.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label74.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label74.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.Black
        Me.Label74.Location = New System.Drawing.Point(13, 20)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(35, 25)
        Me.Label74.TabIndex = 138
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label73
        '
        Me.Label73.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label73.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label73.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label73.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.Black
        Me.Label73.Location = New System.Drawing.Point(13, 65)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(35, 20)
        Me.Label73.TabIndex = 137
        Me.Label73.Text = "A"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label35
        '
        Me.Label35.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label35.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label35.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(13, 45)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(35, 20)
        Me.Label35.TabIndex = 136
        Me.Label35.Text = "K"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnModifPretMatLista
        '
        Me.btnModifPretMatLista.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnModifPretMatLista.BackColor = System.Drawing.SystemColors.Control
        Me.btnModifPretMatLista.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnModifPretMatLista.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnModifPretMatLista.Location = New System.Drawing.Point(450, 100)
        Me.btnModifPretMatLista.Name = "btnModifPretMatLista"
        Me.btnModifPretMatLista.Size = New System.Drawing.Size(27, 20)
        Me.btnModifPretMatLista.TabIndex = 135
        Me.btnModifPretMatLista.Text = ". . . "
        Me.btnModifPretMatLista.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnModifPretMatLista.UseVisualStyleBackColor = False
        Me.btnModifPretMatLista.Visible = False
        '
        'btnCalculPolin
        '
        Me.btnCalculPolin.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnCalculPolin.BackColor = System.Drawing.SystemColors.Control
        Me.btnCalculPolin.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCalculPolin.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCalculPolin.Location = New System.Drawing.Point(450, 35)
        Me.btnCalculPolin.Name = "btnCalculPolin"
        Me.btnCalculPolin.Size = New System.Drawing.Size(27, 26)
        Me.btnCalculPolin.TabIndex = 25
        Me.btnCalculPolin.Text = "+"
        Me.btnCalculPolin.UseVisualStyleBackColor = False
        '
        'txtActualizarePolinK4
        '
        Me.txtActualizarePolinK4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtActualizarePolinK4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtActualizarePolinK4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActualizarePolinK4.ForeColor = System.Drawing.Color.Black
        Me.txtActualizarePolinK4.Location = New System.Drawing.Point(276, 45)
        Me.txtActualizarePolinK4.Name = "txtActualizarePolinK4"
        Me.txtActualizarePolinK4.NumberFormat = ""
        Me.txtActualizarePolinK4.ReadOnly = True
        Me.txtActualizarePolinK4.Size = New System.Drawing.Size(76, 20)
        Me.txtActualizarePolinK4.TabIndex = 90
        Me.txtActualizarePolinK4.Text = "0,25"
        Me.txtActualizarePolinK4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtActualizarePolinK4.Valoare = New Decimal(New Integer() {25, 0, 0, 131072})
        '
        'Label81
        '
        Me.Label81.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label81.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label81.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label81.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.ForeColor = System.Drawing.Color.Black
        Me.Label81.Location = New System.Drawing.Point(13, 4)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(339, 16)
        Me.Label81.TabIndex = 84
        Me.Label81.Text = "Valori ale coeficientilor de actualizare k"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label78
        '
        Me.Label78.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label78.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label78.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label78.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.Black
        Me.Label78.Location = New System.Drawing.Point(276, 20)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(76, 25)
        Me.Label78.TabIndex = 89
        Me.Label78.Text = "transport"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtActualizarePolinDiferenta
        '
        Me.txtActualizarePolinDiferenta.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtActualizarePolinDiferenta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtActualizarePolinDiferenta.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActualizarePolinDiferenta.ForeColor = System.Drawing.Color.Black
        Me.txtActualizarePolinDiferenta.Location = New System.Drawing.Point(352, 65)
        Me.txtActualizarePolinDiferenta.Name = "txtActualizarePolinDiferenta"
        Me.txtActualizarePolinDiferenta.NumberFormat = ""
        Me.txtActualizarePolinDiferenta.ReadOnly = True
        Me.txtActualizarePolinDiferenta.Size = New System.Drawing.Size(63, 20)
        Me.txtActualizarePolinDiferenta.TabIndex = 91
        Me.txtActualizarePolinDiferenta.Text = "1"
        Me.txtActualizarePolinDiferenta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtActualizarePolinDiferenta.Valoare = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'txtActualizarePolinK3
        '
        Me.txtActualizarePolinK3.AcceptsReturn = True
        Me.txtActualizarePolinK3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtActualizarePolinK3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtActualizarePolinK3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActualizarePolinK3.ForeColor = System.Drawing.Color.Black
        Me.txtActualizarePolinK3.Location = New System.Drawing.Point(200, 45)
        Me.txtActualizarePolinK3.Name = "txtActualizarePolinK3"
        Me.txtActualizarePolinK3.NumberFormat = ""
        Me.txtActualizarePolinK3.ReadOnly = True
        Me.txtActualizarePolinK3.Size = New System.Drawing.Size(76, 20)
        Me.txtActualizarePolinK3.TabIndex = 88
        Me.txtActualizarePolinK3.Text = "0,25"
        Me.txtActualizarePolinK3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtActualizarePolinK3.Valoare = New Decimal(New Integer() {25, 0, 0, 131072})
        '
        'txtActualizarePolinA1
        '
        Me.txtActualizarePolinA1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtActualizarePolinA1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtActualizarePolinA1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActualizarePolinA1.ForeColor = System.Drawing.Color.Black
        Me.txtActualizarePolinA1.Location = New System.Drawing.Point(48, 65)
        Me.txtActualizarePolinA1.Name = "txtActualizarePolinA1"
        Me.txtActualizarePolinA1.NumberFormat = ""
        Me.txtActualizarePolinA1.ReadOnly = True
        Me.txtActualizarePolinA1.Size = New System.Drawing.Size(76, 20)
        Me.txtActualizarePolinA1.TabIndex = 92
        Me.txtActualizarePolinA1.Text = "1"
        Me.txtActualizarePolinA1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtActualizarePolinA1.Valoare = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label84
        '
        Me.Label84.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label84.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label84.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label84.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label84.ForeColor = System.Drawing.Color.Black
        Me.Label84.Location = New System.Drawing.Point(352, 20)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(88, 45)
        Me.Label84.TabIndex = 34
        Me.Label84.Text = "k=(k1*a1+k2*a2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    +k3*a3+k4*a4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-1)*100"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label79
        '
        Me.Label79.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label79.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label79.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label79.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.Black
        Me.Label79.Location = New System.Drawing.Point(200, 20)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(76, 25)
        Me.Label79.TabIndex = 87
        Me.Label79.Text = "utilaj"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label76
        '
        Me.Label76.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label76.BackColor = System.Drawing.Color.Silver
        Me.Label76.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label76.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(102, 100)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(331, 20)
        Me.Label76.TabIndex = 124
        Me.Label76.Text = "Actualizez pret materiale decontate conform oferta"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label76.Visible = False
        '
        'txtActualizarePolinA2
        '
        Me.txtActualizarePolinA2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtActualizarePolinA2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtActualizarePolinA2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActualizarePolinA2.ForeColor = System.Drawing.Color.Black
        Me.txtActualizarePolinA2.Location = New System.Drawing.Point(124, 65)
        Me.txtActualizarePolinA2.Name = "txtActualizarePolinA2"
        Me.txtActualizarePolinA2.NumberFormat = ""
        Me.txtActualizarePolinA2.ReadOnly = True
        Me.txtActualizarePolinA2.Size = New System.Drawing.Size(76, 20)
        Me.txtActualizarePolinA2.TabIndex = 94
        Me.txtActualizarePolinA2.Text = "1"
        Me.txtActualizarePolinA2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtActualizarePolinA2.Valoare = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label83
        '
        Me.Label83.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label83.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label83.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label83.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.ForeColor = System.Drawing.Color.Black
        Me.Label83.Location = New System.Drawing.Point(48, 20)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(76, 25)
        Me.Label83.TabIndex = 32
        Me.Label83.Text = "material"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtActualizarePolinK2
        '
        Me.txtActualizarePolinK2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtActualizarePolinK2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtActualizarePolinK2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActualizarePolinK2.ForeColor = System.Drawing.Color.Black
        Me.txtActualizarePolinK2.Location = New System.Drawing.Point(124, 45)
        Me.txtActualizarePolinK2.Name = "txtActualizarePolinK2"
        Me.txtActualizarePolinK2.NumberFormat = ""
        Me.txtActualizarePolinK2.ReadOnly = True
        Me.txtActualizarePolinK2.Size = New System.Drawing.Size(76, 20)
        Me.txtActualizarePolinK2.TabIndex = 86
        Me.txtActualizarePolinK2.Text = "0,25"
        Me.txtActualizarePolinK2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtActualizarePolinK2.Valoare = New Decimal(New Integer() {25, 0, 0, 131072})
        '
        'txtActualizarePolinA3
        '
        Me.txtActualizarePolinA3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtActualizarePolinA3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtActualizarePolinA3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActualizarePolinA3.ForeColor = System.Drawing.Color.Black
        Me.txtActualizarePolinA3.Location = New System.Drawing.Point(200, 65)
        Me.txtActualizarePolinA3.Name = "txtActualizarePolinA3"
        Me.txtActualizarePolinA3.NumberFormat = ""
        Me.txtActualizarePolinA3.ReadOnly = True
        Me.txtActualizarePolinA3.Size = New System.Drawing.Size(76, 20)
        Me.txtActualizarePolinA3.TabIndex = 95
        Me.txtActualizarePolinA3.Text = "1"
        Me.txtActualizarePolinA3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtActualizarePolinA3.Valoare = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'txtActualizarePolinK1
        '
        Me.txtActualizarePolinK1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtActualizarePolinK1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtActualizarePolinK1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActualizarePolinK1.ForeColor = System.Drawing.Color.Black
        Me.txtActualizarePolinK1.Location = New System.Drawing.Point(48, 45)
        Me.txtActualizarePolinK1.Name = "txtActualizarePolinK1"
        Me.txtActualizarePolinK1.NumberFormat = ""
        Me.txtActualizarePolinK1.ReadOnly = True
        Me.txtActualizarePolinK1.Size = New System.Drawing.Size(76, 20)
        Me.txtActualizarePolinK1.TabIndex = 33
        Me.txtActualizarePolinK1.Text = "0,25"
        Me.txtActualizarePolinK1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtActualizarePolinK1.Valoare = New Decimal(New Integer() {25, 0, 0, 131072})
        '
        'Label80
        '
        Me.Label80.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label80.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label80.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label80.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.ForeColor = System.Drawing.Color.Black
        Me.Label80.Location = New System.Drawing.Point(124, 20)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(76, 25)
        Me.Label80.TabIndex = 85
        Me.Label80.Text = "manopera"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtActualizarePolinA4
        '
        Me.txtActualizarePolinA4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtActualizarePolinA4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtActualizarePolinA4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActualizarePolinA4.ForeColor = System.Drawing.Color.Black
        Me.txtActualizarePolinA4.Location = New System.Drawing.Point(276, 65)
        Me.txtActualizarePolinA4.Name = "txtActualizarePolinA4"
        Me.txtActualizarePolinA4.NumberFormat = ""
        Me.txtActualizarePolinA4.ReadOnly = True
        Me.txtActualizarePolinA4.Size = New System.Drawing.Size(76, 20)
        Me.txtActualizarePolinA4.TabIndex = 96
        Me.txtActualizarePolinA4.Text = "1"
        Me.txtActualizarePolinA4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtActualizarePolinA4.Valoare = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label82
        '
        Me.Label82.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label82.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label82.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label82.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.Black
        Me.Label82.Location = New System.Drawing.Point(415, 65)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(25, 20)
        Me.Label82.TabIndex = 83
        Me.Label82.Text = "%"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'panDecontActualizareCAEN
        '
        Me.panDecontActualizareCAEN.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.panDecontActualizareCAEN.Controls.Add(Me.txtActualizareCAENDiferentaManopera)
        Me.panDecontActualizareCAEN.Controls.Add(Me.Label85)
        Me.panDecontActualizareCAEN.Controls.Add(Me.Label65)
        Me.panDecontActualizareCAEN.Controls.Add(Me.Label64)
        Me.panDecontActualizareCAEN.Controls.Add(Me.Label62)
        Me.panDecontActualizareCAEN.Controls.Add(Me.txtActualizareCAENManoperaDecont)
        Me.panDecontActualizareCAEN.Controls.Add(Me.txtActualizareCAENManoperaOferta)
        Me.panDecontActualizareCAEN.Controls.Add(Me.Label77)
        Me.panDecontActualizareCAEN.Controls.Add(Me.txtActualizareCAENMaterialDecont)
        Me.panDecontActualizareCAEN.Controls.Add(Me.txtActualizareCAENTotalDecont)
        Me.panDecontActualizareCAEN.Controls.Add(Me.txtActualizareCAENTransportDecont)
        Me.panDecontActualizareCAEN.Controls.Add(Me.txtActualizareCAENUtilajDecont)
        Me.panDecontActualizareCAEN.Controls.Add(Me.txtActualizareCAENMaterialOferta)
        Me.panDecontActualizareCAEN.Controls.Add(Me.txtActualizareCAENTotalOferta)
        Me.panDecontActualizareCAEN.Controls.Add(Me.txtActualizareCAENTransportOferta)
        Me.panDecontActualizareCAEN.Controls.Add(Me.txtActualizareCAENUtilajOferta)
        Me.panDecontActualizareCAEN.Controls.Add(Me.btnCalculCAEN)
        Me.panDecontActualizareCAEN.Controls.Add(Me.btnICAEN)
        Me.panDecontActualizareCAEN.Controls.Add(Me.Label67)
        Me.panDecontActualizareCAEN.Controls.Add(Me.Label68)
        Me.panDecontActualizareCAEN.Controls.Add(Me.Label63)
        Me.panDecontActualizareCAEN.Controls.Add(Me.Label69)
        Me.panDecontActualizareCAEN.Controls.Add(Me.Label71)
        Me.panDecontActualizareCAEN.Controls.Add(Me.txtActualizareCAENDiferentaMaterial)
        Me.panDecontActualizareCAEN.Controls.Add(Me.txtActualizareCAENDiferentaTotal)
        Me.panDecontActualizareCAEN.Controls.Add(Me.Label66)
        Me.panDecontActualizareCAEN.Controls.Add(Me.txtActualizareCAENDiferentaTransport)
        Me.panDecontActualizareCAEN.Controls.Add(Me.Label70)
        Me.panDecontActualizareCAEN.Controls.Add(Me.txtActualizareCAENDiferentaUtilaj)
        Me.panDecontActualizareCAEN.Location = New System.Drawing.Point(587, 3)
        Me.panDecontActualizareCAEN.Name = "panDecontActualizareCAEN"
        Me.panDecontActualizareCAEN.Size = New System.Drawing.Size(485, 99)
        Me.panDecontActualizareCAEN.TabIndex = 151
        Me.panDecontActualizareCAEN.Visible = False
        '
        'txtActualizareCAENDiferentaManopera
        '
        Me.txtActualizareCAENDiferentaManopera.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtActualizareCAENDiferentaManopera.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtActualizareCAENDiferentaManopera.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActualizareCAENDiferentaManopera.ForeColor = System.Drawing.Color.Black
        Me.txtActualizareCAENDiferentaManopera.Location = New System.Drawing.Point(96, 76)
        Me.txtActualizareCAENDiferentaManopera.Name = "txtActualizareCAENDiferentaManopera"
        Me.txtActualizareCAENDiferentaManopera.NumberFormat = ""
        Me.txtActualizareCAENDiferentaManopera.ReadOnly = True
        Me.txtActualizareCAENDiferentaManopera.Size = New System.Drawing.Size(63, 20)
        Me.txtActualizareCAENDiferentaManopera.TabIndex = 159
        Me.txtActualizareCAENDiferentaManopera.Text = "0"
        Me.txtActualizareCAENDiferentaManopera.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtActualizareCAENDiferentaManopera.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label85
        '
        Me.Label85.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label85.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label85.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label85.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.Black
        Me.Label85.Location = New System.Drawing.Point(159, 76)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(20, 20)
        Me.Label85.TabIndex = 158
        Me.Label85.Text = "%"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label65
        '
        Me.Label65.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label65.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label65.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.Black
        Me.Label65.Location = New System.Drawing.Point(325, 76)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(20, 20)
        Me.Label65.TabIndex = 157
        Me.Label65.Text = "%"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label64
        '
        Me.Label64.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label64.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label64.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.Black
        Me.Label64.Location = New System.Drawing.Point(242, 76)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(20, 20)
        Me.Label64.TabIndex = 156
        Me.Label64.Text = "%"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label62
        '
        Me.Label62.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label62.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label62.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.Black
        Me.Label62.Location = New System.Drawing.Point(77, 76)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(19, 20)
        Me.Label62.TabIndex = 155
        Me.Label62.Text = "%"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtActualizareCAENManoperaDecont
        '
        Me.txtActualizareCAENManoperaDecont.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtActualizareCAENManoperaDecont.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtActualizareCAENManoperaDecont.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActualizareCAENManoperaDecont.ForeColor = System.Drawing.Color.Black
        Me.txtActualizareCAENManoperaDecont.Location = New System.Drawing.Point(96, 57)
        Me.txtActualizareCAENManoperaDecont.Name = "txtActualizareCAENManoperaDecont"
        Me.txtActualizareCAENManoperaDecont.NumberFormat = ""
        Me.txtActualizareCAENManoperaDecont.ReadOnly = True
        Me.txtActualizareCAENManoperaDecont.Size = New System.Drawing.Size(83, 20)
        Me.txtActualizareCAENManoperaDecont.TabIndex = 154
        Me.txtActualizareCAENManoperaDecont.Text = "0"
        Me.txtActualizareCAENManoperaDecont.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtActualizareCAENManoperaDecont.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtActualizareCAENManoperaOferta
        '
        Me.txtActualizareCAENManoperaOferta.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtActualizareCAENManoperaOferta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtActualizareCAENManoperaOferta.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActualizareCAENManoperaOferta.ForeColor = System.Drawing.Color.Black
        Me.txtActualizareCAENManoperaOferta.Location = New System.Drawing.Point(96, 38)
        Me.txtActualizareCAENManoperaOferta.Name = "txtActualizareCAENManoperaOferta"
        Me.txtActualizareCAENManoperaOferta.NumberFormat = ""
        Me.txtActualizareCAENManoperaOferta.ReadOnly = True
        Me.txtActualizareCAENManoperaOferta.Size = New System.Drawing.Size(83, 20)
        Me.txtActualizareCAENManoperaOferta.TabIndex = 153
        Me.txtActualizareCAENManoperaOferta.Text = "0"
        Me.txtActualizareCAENManoperaOferta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtActualizareCAENManoperaOferta.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label77
        '
        Me.Label77.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label77.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label77.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label77.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.Black
        Me.Label77.Location = New System.Drawing.Point(96, 19)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(83, 20)
        Me.Label77.TabIndex = 152
        Me.Label77.Text = "Materiale"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtActualizareCAENMaterialDecont
        '
        Me.txtActualizareCAENMaterialDecont.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtActualizareCAENMaterialDecont.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtActualizareCAENMaterialDecont.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActualizareCAENMaterialDecont.ForeColor = System.Drawing.Color.Black
        Me.txtActualizareCAENMaterialDecont.Location = New System.Drawing.Point(13, 57)
        Me.txtActualizareCAENMaterialDecont.Name = "txtActualizareCAENMaterialDecont"
        Me.txtActualizareCAENMaterialDecont.NumberFormat = ""
        Me.txtActualizareCAENMaterialDecont.ReadOnly = True
        Me.txtActualizareCAENMaterialDecont.Size = New System.Drawing.Size(83, 20)
        Me.txtActualizareCAENMaterialDecont.TabIndex = 147
        Me.txtActualizareCAENMaterialDecont.Text = "0"
        Me.txtActualizareCAENMaterialDecont.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtActualizareCAENMaterialDecont.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtActualizareCAENTotalDecont
        '
        Me.txtActualizareCAENTotalDecont.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtActualizareCAENTotalDecont.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtActualizareCAENTotalDecont.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActualizareCAENTotalDecont.ForeColor = System.Drawing.Color.Black
        Me.txtActualizareCAENTotalDecont.Location = New System.Drawing.Point(345, 57)
        Me.txtActualizareCAENTotalDecont.Name = "txtActualizareCAENTotalDecont"
        Me.txtActualizareCAENTotalDecont.NumberFormat = ""
        Me.txtActualizareCAENTotalDecont.ReadOnly = True
        Me.txtActualizareCAENTotalDecont.Size = New System.Drawing.Size(96, 20)
        Me.txtActualizareCAENTotalDecont.TabIndex = 148
        Me.txtActualizareCAENTotalDecont.Text = "0"
        Me.txtActualizareCAENTotalDecont.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtActualizareCAENTotalDecont.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtActualizareCAENTransportDecont
        '
        Me.txtActualizareCAENTransportDecont.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtActualizareCAENTransportDecont.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtActualizareCAENTransportDecont.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActualizareCAENTransportDecont.ForeColor = System.Drawing.Color.Black
        Me.txtActualizareCAENTransportDecont.Location = New System.Drawing.Point(262, 57)
        Me.txtActualizareCAENTransportDecont.Name = "txtActualizareCAENTransportDecont"
        Me.txtActualizareCAENTransportDecont.NumberFormat = ""
        Me.txtActualizareCAENTransportDecont.ReadOnly = True
        Me.txtActualizareCAENTransportDecont.Size = New System.Drawing.Size(83, 20)
        Me.txtActualizareCAENTransportDecont.TabIndex = 149
        Me.txtActualizareCAENTransportDecont.Text = "0"
        Me.txtActualizareCAENTransportDecont.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtActualizareCAENTransportDecont.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtActualizareCAENUtilajDecont
        '
        Me.txtActualizareCAENUtilajDecont.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtActualizareCAENUtilajDecont.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtActualizareCAENUtilajDecont.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActualizareCAENUtilajDecont.ForeColor = System.Drawing.Color.Black
        Me.txtActualizareCAENUtilajDecont.Location = New System.Drawing.Point(179, 57)
        Me.txtActualizareCAENUtilajDecont.Name = "txtActualizareCAENUtilajDecont"
        Me.txtActualizareCAENUtilajDecont.NumberFormat = ""
        Me.txtActualizareCAENUtilajDecont.ReadOnly = True
        Me.txtActualizareCAENUtilajDecont.Size = New System.Drawing.Size(83, 20)
        Me.txtActualizareCAENUtilajDecont.TabIndex = 151
        Me.txtActualizareCAENUtilajDecont.Text = "0"
        Me.txtActualizareCAENUtilajDecont.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtActualizareCAENUtilajDecont.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtActualizareCAENMaterialOferta
        '
        Me.txtActualizareCAENMaterialOferta.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtActualizareCAENMaterialOferta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtActualizareCAENMaterialOferta.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActualizareCAENMaterialOferta.ForeColor = System.Drawing.Color.Black
        Me.txtActualizareCAENMaterialOferta.Location = New System.Drawing.Point(13, 38)
        Me.txtActualizareCAENMaterialOferta.Name = "txtActualizareCAENMaterialOferta"
        Me.txtActualizareCAENMaterialOferta.NumberFormat = ""
        Me.txtActualizareCAENMaterialOferta.ReadOnly = True
        Me.txtActualizareCAENMaterialOferta.Size = New System.Drawing.Size(83, 20)
        Me.txtActualizareCAENMaterialOferta.TabIndex = 139
        Me.txtActualizareCAENMaterialOferta.Text = "0"
        Me.txtActualizareCAENMaterialOferta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtActualizareCAENMaterialOferta.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtActualizareCAENTotalOferta
        '
        Me.txtActualizareCAENTotalOferta.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtActualizareCAENTotalOferta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtActualizareCAENTotalOferta.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActualizareCAENTotalOferta.ForeColor = System.Drawing.Color.Black
        Me.txtActualizareCAENTotalOferta.Location = New System.Drawing.Point(345, 38)
        Me.txtActualizareCAENTotalOferta.Name = "txtActualizareCAENTotalOferta"
        Me.txtActualizareCAENTotalOferta.NumberFormat = ""
        Me.txtActualizareCAENTotalOferta.ReadOnly = True
        Me.txtActualizareCAENTotalOferta.Size = New System.Drawing.Size(96, 20)
        Me.txtActualizareCAENTotalOferta.TabIndex = 140
        Me.txtActualizareCAENTotalOferta.Text = "0"
        Me.txtActualizareCAENTotalOferta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtActualizareCAENTotalOferta.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtActualizareCAENTransportOferta
        '
        Me.txtActualizareCAENTransportOferta.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtActualizareCAENTransportOferta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtActualizareCAENTransportOferta.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActualizareCAENTransportOferta.ForeColor = System.Drawing.Color.Black
        Me.txtActualizareCAENTransportOferta.Location = New System.Drawing.Point(262, 38)
        Me.txtActualizareCAENTransportOferta.Name = "txtActualizareCAENTransportOferta"
        Me.txtActualizareCAENTransportOferta.NumberFormat = ""
        Me.txtActualizareCAENTransportOferta.ReadOnly = True
        Me.txtActualizareCAENTransportOferta.Size = New System.Drawing.Size(83, 20)
        Me.txtActualizareCAENTransportOferta.TabIndex = 141
        Me.txtActualizareCAENTransportOferta.Text = "0"
        Me.txtActualizareCAENTransportOferta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtActualizareCAENTransportOferta.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtActualizareCAENUtilajOferta
        '
        Me.txtActualizareCAENUtilajOferta.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtActualizareCAENUtilajOferta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtActualizareCAENUtilajOferta.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActualizareCAENUtilajOferta.ForeColor = System.Drawing.Color.Black
        Me.txtActualizareCAENUtilajOferta.Location = New System.Drawing.Point(179, 38)
        Me.txtActualizareCAENUtilajOferta.Name = "txtActualizareCAENUtilajOferta"
        Me.txtActualizareCAENUtilajOferta.NumberFormat = ""
        Me.txtActualizareCAENUtilajOferta.ReadOnly = True
        Me.txtActualizareCAENUtilajOferta.Size = New System.Drawing.Size(83, 20)
        Me.txtActualizareCAENUtilajOferta.TabIndex = 143
        Me.txtActualizareCAENUtilajOferta.Text = "0"
        Me.txtActualizareCAENUtilajOferta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtActualizareCAENUtilajOferta.Valoare = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'btnCalculCAEN
        '
        Me.btnCalculCAEN.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnCalculCAEN.BackColor = System.Drawing.SystemColors.Control
        Me.btnCalculCAEN.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCalculCAEN.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCalculCAEN.Location = New System.Drawing.Point(450, 34)
        Me.btnCalculCAEN.Name = "btnCalculCAEN"
        Me.btnCalculCAEN.Size = New System.Drawing.Size(27, 26)
        Me.btnCalculCAEN.TabIndex = 138
        Me.btnCalculCAEN.Text = "+"
        Me.btnCalculCAEN.UseVisualStyleBackColor = False
        '
        'btnICAEN
        '
        Me.btnICAEN.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnICAEN.BackColor = System.Drawing.SystemColors.Control
        Me.btnICAEN.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnICAEN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnICAEN.Location = New System.Drawing.Point(450, 100)
        Me.btnICAEN.Name = "btnICAEN"
        Me.btnICAEN.Size = New System.Drawing.Size(27, 20)
        Me.btnICAEN.TabIndex = 137
        Me.btnICAEN.Text = ". . ."
        Me.btnICAEN.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnICAEN.UseVisualStyleBackColor = False
        Me.btnICAEN.Visible = False
        '
        'Label67
        '
        Me.Label67.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label67.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label67.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.Black
        Me.Label67.Location = New System.Drawing.Point(13, 4)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(428, 16)
        Me.Label67.TabIndex = 84
        Me.Label67.Text = "Coeficienti actualizare "
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label68
        '
        Me.Label68.Anchor = System.Windows.Forms.AnchorStyles.Top
    End Sub

End Class
