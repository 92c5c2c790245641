Partial Class frmLista
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLista))
        Dim DataGridViewCellStyle248 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle249 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle250 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle251 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle252 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle253 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle254 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle255 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle256 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle257 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle258 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle259 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle260 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle261 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle262 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle263 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle264 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle265 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle266 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle267 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle268 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle269 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle270 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle271 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle272 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle273 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle274 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle275 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle276 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle277 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle278 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle279 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle280 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle281 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle282 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle283 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle284 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle285 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle286 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle287 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle288 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle289 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle290 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle291 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle292 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle293 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.DataGridViewComboBoxColumn32.Name = "DataGridViewComboBoxColumn32"
        Me.DataGridViewComboBoxColumn32.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn32.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn32.Width = 60
        Me.DataGridViewComboBoxColumn33.DataPropertyName = "DenumirePartener"
        DataGridViewCellStyle248.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn33.DefaultCellStyle = DataGridViewCellStyle248
        Me.DataGridViewComboBoxColumn33.HeaderText = "Furnizor"
        Me.DataGridViewComboBoxColumn33.Name = "DataGridViewComboBoxColumn33"
        Me.DataGridViewComboBoxColumn33.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn33.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn33.Width = 150
        Me.DataGridViewComboBoxColumn34.DataPropertyName = "UM"
        DataGridViewCellStyle249.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn34.DefaultCellStyle = DataGridViewCellStyle249
        Me.DataGridViewComboBoxColumn34.HeaderText = "UM"
        Me.DataGridViewComboBoxColumn34.Name = "DataGridViewComboBoxColumn34"
        Me.DataGridViewComboBoxColumn34.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn34.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn34.Width = 60
        Me.DataGridViewComboBoxColumn35.DataPropertyName = "DenumirePartener"
        DataGridViewCellStyle250.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn35.DefaultCellStyle = DataGridViewCellStyle250
        Me.DataGridViewComboBoxColumn35.HeaderText = "Furnizor"
        Me.DataGridViewComboBoxColumn35.Name = "DataGridViewComboBoxColumn35"
        Me.DataGridViewComboBoxColumn35.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn35.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn35.Width = 150
        Me.DataGridViewComboBoxColumn36.DataPropertyName = "UM"
        DataGridViewCellStyle251.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn36.DefaultCellStyle = DataGridViewCellStyle251
        Me.DataGridViewComboBoxColumn36.HeaderText = "UM"
        Me.DataGridViewComboBoxColumn36.Name = "DataGridViewComboBoxColumn36"
        Me.DataGridViewComboBoxColumn36.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn36.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn36.Width = 60
        Me.DataGridViewComboBoxColumn37.DataPropertyName = "DenumirePartener"
        DataGridViewCellStyle252.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn37.DefaultCellStyle = DataGridViewCellStyle252
        Me.DataGridViewComboBoxColumn37.HeaderText = "Furnizor"
        Me.DataGridViewComboBoxColumn37.Name = "DataGridViewComboBoxColumn37"
        Me.DataGridViewComboBoxColumn37.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn37.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn37.Width = 150
        Me.DataGridViewComboBoxColumn38.DataPropertyName = "UM"
        DataGridViewCellStyle253.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn38.DefaultCellStyle = DataGridViewCellStyle253
        Me.DataGridViewComboBoxColumn38.HeaderText = "UM"
        Me.DataGridViewComboBoxColumn38.Name = "DataGridViewComboBoxColumn38"
        Me.DataGridViewComboBoxColumn38.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn38.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn38.Width = 60
        Me.DataGridViewComboBoxColumn39.DataPropertyName = "DenumirePartener"
        DataGridViewCellStyle254.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn39.DefaultCellStyle = DataGridViewCellStyle254
        Me.DataGridViewComboBoxColumn39.HeaderText = "Furnizor"
        Me.DataGridViewComboBoxColumn39.Name = "DataGridViewComboBoxColumn39"
        Me.DataGridViewComboBoxColumn39.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn39.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn39.Width = 150
        Me.DataGridViewComboBoxColumn40.DataPropertyName = "UM"
        DataGridViewCellStyle255.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn40.DefaultCellStyle = DataGridViewCellStyle255
        Me.DataGridViewComboBoxColumn40.HeaderText = "UM"
        Me.DataGridViewComboBoxColumn40.Name = "DataGridViewComboBoxColumn40"
        Me.DataGridViewComboBoxColumn40.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn40.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn40.Width = 60
        Me.DataGridViewComboBoxColumn41.DataPropertyName = "DenumirePartener"
        DataGridViewCellStyle256.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn41.DefaultCellStyle = DataGridViewCellStyle256
        Me.DataGridViewComboBoxColumn41.HeaderText = "Furnizor"
        Me.DataGridViewComboBoxColumn41.Name = "DataGridViewComboBoxColumn41"
        Me.DataGridViewComboBoxColumn41.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn41.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn41.Width = 150
        Me.DataGridViewComboBoxColumn42.DataPropertyName = "UM"
        DataGridViewCellStyle257.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn42.DefaultCellStyle = DataGridViewCellStyle257
        Me.DataGridViewComboBoxColumn42.HeaderText = "UM"
        Me.DataGridViewComboBoxColumn42.Name = "DataGridViewComboBoxColumn42"
        Me.DataGridViewComboBoxColumn42.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn42.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn42.Width = 60
        Me.DataGridViewComboBoxColumn43.DataPropertyName = "DenumirePartener"
        DataGridViewCellStyle258.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn43.DefaultCellStyle = DataGridViewCellStyle258
        Me.DataGridViewComboBoxColumn43.HeaderText = "Furnizor"
        Me.DataGridViewComboBoxColumn43.Name = "DataGridViewComboBoxColumn43"
        Me.DataGridViewComboBoxColumn43.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn43.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn43.Width = 150
        Me.DataGridViewComboBoxColumn44.DataPropertyName = "UM"
        DataGridViewCellStyle259.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn44.DefaultCellStyle = DataGridViewCellStyle259
        Me.DataGridViewComboBoxColumn44.HeaderText = "UM"
        Me.DataGridViewComboBoxColumn44.Name = "DataGridViewComboBoxColumn44"
        Me.DataGridViewComboBoxColumn44.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn44.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn44.Width = 60
        Me.DataGridViewComboBoxColumn45.DataPropertyName = "DenumirePartener"
        DataGridViewCellStyle260.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn45.DefaultCellStyle = DataGridViewCellStyle260
        Me.DataGridViewComboBoxColumn45.HeaderText = "Furnizor"
        Me.DataGridViewComboBoxColumn45.Name = "DataGridViewComboBoxColumn45"
        Me.DataGridViewComboBoxColumn45.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn45.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn45.Width = 150
        Me.DataGridViewComboBoxColumn46.DataPropertyName = "UM"
        DataGridViewCellStyle261.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn46.DefaultCellStyle = DataGridViewCellStyle261
        Me.DataGridViewComboBoxColumn46.HeaderText = "UM"
        Me.DataGridViewComboBoxColumn46.Name = "DataGridViewComboBoxColumn46"
        Me.DataGridViewComboBoxColumn46.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn46.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn46.Width = 60
        Me.DataGridViewComboBoxColumn47.DataPropertyName = "DenumirePartener"
        DataGridViewCellStyle262.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn47.DefaultCellStyle = DataGridViewCellStyle262
        Me.DataGridViewComboBoxColumn47.HeaderText = "Furnizor"
        Me.DataGridViewComboBoxColumn47.Name = "DataGridViewComboBoxColumn47"
        Me.DataGridViewComboBoxColumn47.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn47.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn47.Width = 150
        Me.DataGridViewComboBoxColumn48.DataPropertyName = "UM"
        DataGridViewCellStyle263.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn48.DefaultCellStyle = DataGridViewCellStyle263
        Me.DataGridViewComboBoxColumn48.HeaderText = "UM"
        Me.DataGridViewComboBoxColumn48.Name = "DataGridViewComboBoxColumn48"
        Me.DataGridViewComboBoxColumn48.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn48.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn48.Width = 60
        Me.DataGridViewComboBoxColumn49.DataPropertyName = "DenumirePartener"
        DataGridViewCellStyle264.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn49.DefaultCellStyle = DataGridViewCellStyle264
        Me.DataGridViewComboBoxColumn49.HeaderText = "Furnizor"
        Me.DataGridViewComboBoxColumn49.Name = "DataGridViewComboBoxColumn49"
        Me.DataGridViewComboBoxColumn49.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn49.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn49.Width = 150
        Me.DataGridViewComboBoxColumn50.DataPropertyName = "UM"
        DataGridViewCellStyle265.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn50.DefaultCellStyle = DataGridViewCellStyle265
        Me.DataGridViewComboBoxColumn50.HeaderText = "UM"
        Me.DataGridViewComboBoxColumn50.Name = "DataGridViewComboBoxColumn50"
        Me.DataGridViewComboBoxColumn50.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn50.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn50.Width = 60
        Me.DataGridViewComboBoxColumn51.DataPropertyName = "DenumirePartener"
        DataGridViewCellStyle266.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn51.DefaultCellStyle = DataGridViewCellStyle266
        Me.DataGridViewComboBoxColumn51.HeaderText = "Furnizor"
        Me.DataGridViewComboBoxColumn51.Name = "DataGridViewComboBoxColumn51"
        Me.DataGridViewComboBoxColumn51.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn51.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn51.Width = 150
        Me.DataGridViewComboBoxColumn52.DataPropertyName = "UM"
        DataGridViewCellStyle267.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn52.DefaultCellStyle = DataGridViewCellStyle267
        Me.DataGridViewComboBoxColumn52.HeaderText = "UM"
        Me.DataGridViewComboBoxColumn52.Name = "DataGridViewComboBoxColumn52"
        Me.DataGridViewComboBoxColumn52.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn52.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn52.Width = 60
        Me.DataGridViewComboBoxColumn53.DataPropertyName = "DenumirePartener"
        DataGridViewCellStyle268.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn53.DefaultCellStyle = DataGridViewCellStyle268
        Me.DataGridViewComboBoxColumn53.HeaderText = "Furnizor"
        Me.DataGridViewComboBoxColumn53.Name = "DataGridViewComboBoxColumn53"
        Me.DataGridViewComboBoxColumn53.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn53.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn53.Width = 150
        Me.DataGridViewComboBoxColumn54.DataPropertyName = "UM"
        DataGridViewCellStyle269.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn54.DefaultCellStyle = DataGridViewCellStyle269
        Me.DataGridViewComboBoxColumn54.HeaderText = "UM"
        Me.DataGridViewComboBoxColumn54.Name = "DataGridViewComboBoxColumn54"
        Me.DataGridViewComboBoxColumn54.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn54.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn54.Width = 60
        Me.DataGridViewComboBoxColumn55.DataPropertyName = "DenumirePartener"
        DataGridViewCellStyle270.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn55.DefaultCellStyle = DataGridViewCellStyle270
        Me.DataGridViewComboBoxColumn55.HeaderText = "Furnizor"
        Me.DataGridViewComboBoxColumn55.Name = "DataGridViewComboBoxColumn55"
        Me.DataGridViewComboBoxColumn55.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn55.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn55.Width = 150
        Me.DataGridViewComboBoxColumn56.DataPropertyName = "UM"
        DataGridViewCellStyle271.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn56.DefaultCellStyle = DataGridViewCellStyle271
        Me.DataGridViewComboBoxColumn56.HeaderText = "UM"
        Me.DataGridViewComboBoxColumn56.Name = "DataGridViewComboBoxColumn56"
        Me.DataGridViewComboBoxColumn56.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn56.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn56.Width = 60
        Me.DataGridViewComboBoxColumn57.DataPropertyName = "DenumirePartener"
        DataGridViewCellStyle272.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn57.DefaultCellStyle = DataGridViewCellStyle272
        Me.DataGridViewComboBoxColumn57.HeaderText = "Furnizor"
        Me.DataGridViewComboBoxColumn57.Name = "DataGridViewComboBoxColumn57"
        Me.DataGridViewComboBoxColumn57.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn57.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn57.Width = 150
        Me.DataGridViewComboBoxColumn58.DataPropertyName = "UM"
        DataGridViewCellStyle273.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn58.DefaultCellStyle = DataGridViewCellStyle273
        Me.DataGridViewComboBoxColumn58.HeaderText = "UM"
        Me.DataGridViewComboBoxColumn58.Name = "DataGridViewComboBoxColumn58"
        Me.DataGridViewComboBoxColumn58.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn58.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn58.Width = 60
        Me.DataGridViewComboBoxColumn59.DataPropertyName = "DenumirePartener"
        DataGridViewCellStyle274.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn59.DefaultCellStyle = DataGridViewCellStyle274
        Me.DataGridViewComboBoxColumn59.HeaderText = "Furnizor"
        Me.DataGridViewComboBoxColumn59.Name = "DataGridViewComboBoxColumn59"
        Me.DataGridViewComboBoxColumn59.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn59.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn59.Width = 150
        Me.DataGridViewComboBoxColumn60.DataPropertyName = "UM"
        DataGridViewCellStyle275.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn60.DefaultCellStyle = DataGridViewCellStyle275
        Me.DataGridViewComboBoxColumn60.HeaderText = "UM"
        Me.DataGridViewComboBoxColumn60.Name = "DataGridViewComboBoxColumn60"
        Me.DataGridViewComboBoxColumn60.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn60.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn60.Width = 60
        Me.DataGridViewComboBoxColumn61.DataPropertyName = "Furnizor"
        DataGridViewCellStyle276.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn61.DefaultCellStyle = DataGridViewCellStyle276
        Me.DataGridViewComboBoxColumn61.HeaderText = "Furnizor"
        Me.DataGridViewComboBoxColumn61.Name = "DataGridViewComboBoxColumn61"
        Me.DataGridViewComboBoxColumn61.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn61.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn61.Visible = False
        Me.DataGridViewComboBoxColumn61.Width = 150
        Me.DataGridViewComboBoxColumn62.DataPropertyName = "FurnizorDecontare"
        Me.DataGridViewComboBoxColumn62.HeaderText = "Furnizor"
        Me.DataGridViewComboBoxColumn62.Name = "DataGridViewComboBoxColumn62"
        Me.DataGridViewComboBoxColumn62.ReadOnly = True
        Me.DataGridViewComboBoxColumn62.Visible = False
        Me.DataGridViewComboBoxColumn63.DataPropertyName = "UM"
        DataGridViewCellStyle277.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn63.DefaultCellStyle = DataGridViewCellStyle277
        Me.DataGridViewComboBoxColumn63.HeaderText = "UM"
        Me.DataGridViewComboBoxColumn63.Name = "DataGridViewComboBoxColumn63"
        Me.DataGridViewComboBoxColumn63.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn63.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn63.Width = 60
        Me.DataGridViewComboBoxColumn64.DataPropertyName = "Furnizor"
        DataGridViewCellStyle278.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn64.DefaultCellStyle = DataGridViewCellStyle278
        Me.DataGridViewComboBoxColumn64.HeaderText = "Furnizor"
        Me.DataGridViewComboBoxColumn64.Name = "DataGridViewComboBoxColumn64"
        Me.DataGridViewComboBoxColumn64.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn64.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn64.Visible = False
        Me.DataGridViewComboBoxColumn64.Width = 150
        Me.DataGridViewComboBoxColumn65.DataPropertyName = "FurnizorDecontare"
        Me.DataGridViewComboBoxColumn65.HeaderText = "Furnizor"
        Me.DataGridViewComboBoxColumn65.Name = "DataGridViewComboBoxColumn65"
        Me.DataGridViewComboBoxColumn65.ReadOnly = True
        Me.DataGridViewComboBoxColumn65.Visible = False
        Me.DataGridViewComboBoxColumn66.DataPropertyName = "UM"
        DataGridViewCellStyle279.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn66.DefaultCellStyle = DataGridViewCellStyle279
        Me.DataGridViewComboBoxColumn66.HeaderText = "UM"
        Me.DataGridViewComboBoxColumn66.Name = "DataGridViewComboBoxColumn66"
        Me.DataGridViewComboBoxColumn66.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn66.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn66.Width = 60
        Me.DataGridViewComboBoxColumn67.DataPropertyName = "Furnizor"
        DataGridViewCellStyle280.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn67.DefaultCellStyle = DataGridViewCellStyle280
        Me.DataGridViewComboBoxColumn67.HeaderText = "Furnizor"
        Me.DataGridViewComboBoxColumn67.Name = "DataGridViewComboBoxColumn67"
        Me.DataGridViewComboBoxColumn67.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn67.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn67.Visible = False
        Me.DataGridViewComboBoxColumn67.Width = 150
        Me.DataGridViewComboBoxColumn68.DataPropertyName = "FurnizorDecontare"
        Me.DataGridViewComboBoxColumn68.HeaderText = "Furnizor"
        Me.DataGridViewComboBoxColumn68.Name = "DataGridViewComboBoxColumn68"
        Me.DataGridViewComboBoxColumn68.ReadOnly = True
        Me.DataGridViewComboBoxColumn68.Visible = False
        Me.DataGridViewComboBoxColumn69.DataPropertyName = "UM"
        DataGridViewCellStyle281.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn69.DefaultCellStyle = DataGridViewCellStyle281
        Me.DataGridViewComboBoxColumn69.HeaderText = "UM"
        Me.DataGridViewComboBoxColumn69.Name = "DataGridViewComboBoxColumn69"
        Me.DataGridViewComboBoxColumn69.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn69.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn69.Width = 60
        Me.DataGridViewComboBoxColumn70.DataPropertyName = "Furnizor"
        DataGridViewCellStyle282.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn70.DefaultCellStyle = DataGridViewCellStyle282
        Me.DataGridViewComboBoxColumn70.HeaderText = "Furnizor"
        Me.DataGridViewComboBoxColumn70.Name = "DataGridViewComboBoxColumn70"
        Me.DataGridViewComboBoxColumn70.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn70.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn70.Visible = False
        Me.DataGridViewComboBoxColumn70.Width = 150
        Me.DataGridViewComboBoxColumn71.DataPropertyName = "FurnizorDecontare"
        Me.DataGridViewComboBoxColumn71.HeaderText = "Furnizor"
        Me.DataGridViewComboBoxColumn71.Name = "DataGridViewComboBoxColumn71"
        Me.DataGridViewComboBoxColumn71.ReadOnly = True
        Me.DataGridViewComboBoxColumn71.Visible = False
        Me.DataGridViewComboBoxColumn72.DataPropertyName = "UM"
        DataGridViewCellStyle283.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn72.DefaultCellStyle = DataGridViewCellStyle283
        Me.DataGridViewComboBoxColumn72.HeaderText = "UM"
        Me.DataGridViewComboBoxColumn72.Name = "DataGridViewComboBoxColumn72"
        Me.DataGridViewComboBoxColumn72.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn72.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn72.Width = 60
        Me.DataGridViewComboBoxColumn73.DataPropertyName = "Furnizor"
        DataGridViewCellStyle284.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn73.DefaultCellStyle = DataGridViewCellStyle284
        Me.DataGridViewComboBoxColumn73.HeaderText = "Furnizor"
        Me.DataGridViewComboBoxColumn73.Name = "DataGridViewComboBoxColumn73"
        Me.DataGridViewComboBoxColumn73.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn73.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn73.Visible = False
        Me.DataGridViewComboBoxColumn73.Width = 150
        Me.DataGridViewComboBoxColumn74.DataPropertyName = "FurnizorDecontare"
        Me.DataGridViewComboBoxColumn74.HeaderText = "Furnizor"
        Me.DataGridViewComboBoxColumn74.Name = "DataGridViewComboBoxColumn74"
        Me.DataGridViewComboBoxColumn74.ReadOnly = True
        Me.DataGridViewComboBoxColumn74.Visible = False
        Me.DataGridViewComboBoxColumn75.DataPropertyName = "UM"
        DataGridViewCellStyle285.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn75.DefaultCellStyle = DataGridViewCellStyle285
        Me.DataGridViewComboBoxColumn75.HeaderText = "UM"
        Me.DataGridViewComboBoxColumn75.Name = "DataGridViewComboBoxColumn75"
        Me.DataGridViewComboBoxColumn75.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn75.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn75.Width = 60
        Me.DataGridViewComboBoxColumn76.DataPropertyName = "Furnizor"
        DataGridViewCellStyle286.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn76.DefaultCellStyle = DataGridViewCellStyle286
        Me.DataGridViewComboBoxColumn76.HeaderText = "Furnizor"
        Me.DataGridViewComboBoxColumn76.Name = "DataGridViewComboBoxColumn76"
        Me.DataGridViewComboBoxColumn76.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn76.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn76.Visible = False
        Me.DataGridViewComboBoxColumn76.Width = 150
        Me.DataGridViewComboBoxColumn77.DataPropertyName = "FurnizorDecontare"
        Me.DataGridViewComboBoxColumn77.HeaderText = "Furnizor"
        Me.DataGridViewComboBoxColumn77.Name = "DataGridViewComboBoxColumn77"
        Me.DataGridViewComboBoxColumn77.ReadOnly = True
        Me.DataGridViewComboBoxColumn77.Visible = False
        Me.DataGridViewComboBoxColumn78.DataPropertyName = "UM"
        DataGridViewCellStyle287.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn78.DefaultCellStyle = DataGridViewCellStyle287
        Me.DataGridViewComboBoxColumn78.HeaderText = "UM"
        Me.DataGridViewComboBoxColumn78.Name = "DataGridViewComboBoxColumn78"
        Me.DataGridViewComboBoxColumn78.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn78.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn78.Width = 60
        Me.DataGridViewComboBoxColumn79.DataPropertyName = "Furnizor"
        DataGridViewCellStyle288.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn79.DefaultCellStyle = DataGridViewCellStyle288
        Me.DataGridViewComboBoxColumn79.HeaderText = "Furnizor"
        Me.DataGridViewComboBoxColumn79.Name = "DataGridViewComboBoxColumn79"
        Me.DataGridViewComboBoxColumn79.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn79.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn79.Visible = False
        Me.DataGridViewComboBoxColumn79.Width = 150
        Me.DataGridViewComboBoxColumn80.DataPropertyName = "FurnizorDecontare"
        Me.DataGridViewComboBoxColumn80.HeaderText = "Furnizor"
        Me.DataGridViewComboBoxColumn80.Name = "DataGridViewComboBoxColumn80"
        Me.DataGridViewComboBoxColumn80.ReadOnly = True
        Me.DataGridViewComboBoxColumn80.Visible = False
        Me.DataGridViewComboBoxColumn81.DataPropertyName = "UM"
        DataGridViewCellStyle289.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn81.DefaultCellStyle = DataGridViewCellStyle289
        Me.DataGridViewComboBoxColumn81.HeaderText = "UM"
        Me.DataGridViewComboBoxColumn81.Name = "DataGridViewComboBoxColumn81"
        Me.DataGridViewComboBoxColumn81.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn81.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn81.Width = 60
        Me.DataGridViewComboBoxColumn82.DataPropertyName = "Furnizor"
        DataGridViewCellStyle290.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn82.DefaultCellStyle = DataGridViewCellStyle290
        Me.DataGridViewComboBoxColumn82.HeaderText = "Furnizor"
        Me.DataGridViewComboBoxColumn82.Name = "DataGridViewComboBoxColumn82"
        Me.DataGridViewComboBoxColumn82.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn82.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn82.Visible = False
        Me.DataGridViewComboBoxColumn82.Width = 150
        Me.DataGridViewComboBoxColumn83.DataPropertyName = "FurnizorDecontare"
        Me.DataGridViewComboBoxColumn83.HeaderText = "Furnizor"
        Me.DataGridViewComboBoxColumn83.Name = "DataGridViewComboBoxColumn83"
        Me.DataGridViewComboBoxColumn83.ReadOnly = True
        Me.DataGridViewComboBoxColumn83.Visible = False
        Me.DataGridViewComboBoxColumn84.DataPropertyName = "UM"
        DataGridViewCellStyle291.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn84.DefaultCellStyle = DataGridViewCellStyle291
        Me.DataGridViewComboBoxColumn84.HeaderText = "UM"
        Me.DataGridViewComboBoxColumn84.Name = "DataGridViewComboBoxColumn84"
        Me.DataGridViewComboBoxColumn84.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn84.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn84.Width = 60
        Me.DataGridViewComboBoxColumn85.DataPropertyName = "Furnizor"
        DataGridViewCellStyle292.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn85.DefaultCellStyle = DataGridViewCellStyle292
        Me.DataGridViewComboBoxColumn85.HeaderText = "Furnizor"
        Me.DataGridViewComboBoxColumn85.Name = "DataGridViewComboBoxColumn85"
        Me.DataGridViewComboBoxColumn85.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn85.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn85.Visible = False
        Me.DataGridViewComboBoxColumn85.Width = 150
        Me.DataGridViewComboBoxColumn86.DataPropertyName = "FurnizorDecontare"
        Me.DataGridViewComboBoxColumn86.HeaderText = "Furnizor"
        Me.DataGridViewComboBoxColumn86.Name = "DataGridViewComboBoxColumn86"
        Me.DataGridViewComboBoxColumn86.ReadOnly = True
        Me.DataGridViewComboBoxColumn86.Visible = False
        Me.DataGridViewComboBoxColumn87.DataPropertyName = "Furnizor"
        DataGridViewCellStyle293.BackColor = System.Drawing.Color.White
        Me.DataGridViewComboBoxColumn87.DefaultCellStyle = DataGridViewCellStyle293
        Me.DataGridViewComboBoxColumn87.HeaderText = "Furnizor"
        Me.DataGridViewComboBoxColumn87.Name = "DataGridViewComboBoxColumn87"
        Me.DataGridViewComboBoxColumn87.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn87.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn87.Visible = False
        Me.DataGridViewComboBoxColumn87.Width = 150
        Me.DataGridViewComboBoxColumn88.DataPropertyName = "FurnizorDecontare"
        Me.DataGridViewComboBoxColumn88.HeaderText = "Furnizor"
        Me.DataGridViewComboBoxColumn88.Name = "DataGridViewComboBoxColumn88"
        Me.DataGridViewComboBoxColumn88.ReadOnly = True
        Me.DataGridViewComboBoxColumn88.Visible = False
        '
        'cmsCapTabelFraht
        '
        Me.cmsCapTabelFraht.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiFrahtGrupGreutate, Me.tsmiFrahtGrupDenumire, Me.tsmiFrahtGrupCantitate, Me.tsmiFrahtGrupFraht, Me.tsmiFrahtGrupDecontareFraht, Me.ToolStripSeparator28, Me.tsmiFrahtSalvareSetariColoane})
        Me.cmsCapTabelFraht.Name = "cmsCapTabel"
        Me.cmsCapTabelFraht.Size = New System.Drawing.Size(188, 142)
        '
        'tsmiFrahtGrupGreutate
        '
        Me.tsmiFrahtGrupGreutate.DropDown = Me.cmsCapTabelFrahtGreutate
        Me.tsmiFrahtGrupGreutate.Enabled = False
        Me.tsmiFrahtGrupGreutate.Name = "tsmiFrahtGrupGreutate"
        Me.tsmiFrahtGrupGreutate.Size = New System.Drawing.Size(187, 22)
        Me.tsmiFrahtGrupGreutate.Text = "Greutate"
        Me.tsmiFrahtGrupGreutate.Visible = False
        '
        'cmsCapTabelFrahtGreutate
        '
        Me.cmsCapTabelFrahtGreutate.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiFraht_GreutateTotala, Me.tsmiFraht_Greutate})
        Me.cmsCapTabelFrahtGreutate.Name = "ContextMenuStrip1"
        Me.cmsCapTabelFrahtGreutate.OwnerItem = Me.tsmiFrahtGrupGreutate
        Me.cmsCapTabelFrahtGreutate.Size = New System.Drawing.Size(156, 48)
        '
        'tsmiFraht_GreutateTotala
        '
        Me.tsmiFraht_GreutateTotala.Enabled = False
        Me.tsmiFraht_GreutateTotala.Name = "tsmiFraht_GreutateTotala"
        Me.tsmiFraht_GreutateTotala.Size = New System.Drawing.Size(155, 22)
        Me.tsmiFraht_GreutateTotala.Tag = "tsmiFrahtGrupGreutate"
        Me.tsmiFraht_GreutateTotala.Text = "Greutate Totala"
        Me.tsmiFraht_GreutateTotala.Visible = False
        '
        'tsmiFraht_Greutate
        '
        Me.tsmiFraht_Greutate.Enabled = False
        Me.tsmiFraht_Greutate.Name = "tsmiFraht_Greutate"
        Me.tsmiFraht_Greutate.Size = New System.Drawing.Size(155, 22)
        Me.tsmiFraht_Greutate.Tag = "tsmiFrahtGrupGreutate"
        Me.tsmiFraht_Greutate.Text = "Greutate Unitar"
        Me.tsmiFraht_Greutate.Visible = False
        '
        'tsmiFrahtGrupDenumire
        '
        Me.tsmiFrahtGrupDenumire.DropDown = Me.cmsCapTabelFrahtDenumire
        Me.tsmiFrahtGrupDenumire.Enabled = False
        Me.tsmiFrahtGrupDenumire.Name = "tsmiFrahtGrupDenumire"
        Me.tsmiFrahtGrupDenumire.Size = New System.Drawing.Size(187, 22)
        Me.tsmiFrahtGrupDenumire.Text = "Denumire"
        Me.tsmiFrahtGrupDenumire.Visible = False
        '
        'cmsCapTabelFrahtDenumire
        '
        Me.cmsCapTabelFrahtDenumire.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiFraht_Cod, Me.tsmiFraht_DenumireAlternativa, Me.tsmiFraht_UM, Me.tsmiFraht_DenumireTransport, Me.tsmiFraht_DenumireGrupaMateriale})
        Me.cmsCapTabelFrahtDenumire.Name = "ContextMenuStrip2"
        Me.cmsCapTabelFrahtDenumire.OwnerItem = Me.tsmiFrahtGrupDenumire
        Me.cmsCapTabelFrahtDenumire.Size = New System.Drawing.Size(214, 114)
        '
        'tsmiFraht_Cod
        '
        Me.tsmiFraht_Cod.Enabled = False
        Me.tsmiFraht_Cod.Name = "tsmiFraht_Cod"
        Me.tsmiFraht_Cod.Size = New System.Drawing.Size(213, 22)
        Me.tsmiFraht_Cod.Tag = "tsmiFrahtGrupDenumire"
        Me.tsmiFraht_Cod.Text = "Cod"
        Me.tsmiFraht_Cod.Visible = False
        '
        'tsmiFraht_DenumireAlternativa
        '
        Me.tsmiFraht_DenumireAlternativa.Enabled = False
        Me.tsmiFraht_DenumireAlternativa.Name = "tsmiFraht_DenumireAlternativa"
        Me.tsmiFraht_DenumireAlternativa.Size = New System.Drawing.Size(213, 22)
        Me.tsmiFraht_DenumireAlternativa.Tag = "tsmiFrahtGrupDenumire"
        Me.tsmiFraht_DenumireAlternativa.Text = "Denumire"
        Me.tsmiFraht_DenumireAlternativa.Visible = False
        '
        'tsmiFraht_UM
        '
        Me.tsmiFraht_UM.Enabled = False
        Me.tsmiFraht_UM.Name = "tsmiFraht_UM"
        Me.tsmiFraht_UM.Size = New System.Drawing.Size(213, 22)
        Me.tsmiFraht_UM.Tag = "tsmiFrahtGrupDenumire"
        Me.tsmiFraht_UM.Text = "UM"
        Me.tsmiFraht_UM.Visible = False
        '
        'tsmiFraht_DenumireTransport
        '
        Me.tsmiFraht_DenumireTransport.Enabled = False
        Me.tsmiFraht_DenumireTransport.Name = "tsmiFraht_DenumireTransport"
        Me.tsmiFraht_DenumireTransport.Size = New System.Drawing.Size(213, 22)
        Me.tsmiFraht_DenumireTransport.Tag = "tsmiFrahtGrupDenumire"
        Me.tsmiFraht_DenumireTransport.Text = "Denumire Transport"
        Me.tsmiFraht_DenumireTransport.Visible = False
        '
        'tsmiFraht_DenumireGrupaMateriale
        '
        Me.tsmiFraht_DenumireGrupaMateriale.Enabled = False
        Me.tsmiFraht_DenumireGrupaMateriale.Name = "tsmiFraht_DenumireGrupaMateriale"
        Me.tsmiFraht_DenumireGrupaMateriale.Size = New System.Drawing.Size(213, 22)
        Me.tsmiFraht_DenumireGrupaMateriale.Tag = "tsmiFrahtGrupDenumire"
        Me.tsmiFraht_DenumireGrupaMateriale.Text = "Denumire Grupa Materiale"
        Me.tsmiFraht_DenumireGrupaMateriale.Visible = False
        '
        'tsmiFrahtGrupCantitate
        '
        Me.tsmiFrahtGrupCantitate.DropDown = Me.cmsCapTabelFrahtCantitate
        Me.tsmiFrahtGrupCantitate.Enabled = False
        Me.tsmiFrahtGrupCantitate.Name = "tsmiFrahtGrupCantitate"
        Me.tsmiFrahtGrupCantitate.Size = New System.Drawing.Size(187, 22)
        Me.tsmiFrahtGrupCantitate.Text = "Cantitate"
        Me.tsmiFrahtGrupCantitate.Visible = False
        '
        'cmsCapTabelFrahtCantitate
        '
        Me.cmsCapTabelFrahtCantitate.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiFraht_Cantitate})
        Me.cmsCapTabelFrahtCantitate.Name = "ContextMenuStrip1"
        Me.cmsCapTabelFrahtCantitate.OwnerItem = Me.tsmiFrahtGrupCantitate
        Me.cmsCapTabelFrahtCantitate.Size = New System.Drawing.Size(123, 26)
        '
        'tsmiFraht_Cantitate
        '
        Me.tsmiFraht_Cantitate.Enabled = False
        Me.tsmiFraht_Cantitate.Name = "tsmiFraht_Cantitate"
        Me.tsmiFraht_Cantitate.Size = New System.Drawing.Size(122, 22)
        Me.tsmiFraht_Cantitate.Tag = "tsmiFrahtGrupCantitate"
        Me.tsmiFraht_Cantitate.Text = "Cantitate"
        Me.tsmiFraht_Cantitate.Visible = False
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(184, 6)
        '
        'tsmiFrahtSalvareSetariColoane
        '
        Me.tsmiFrahtSalvareSetariColoane.Name = "tsmiFrahtSalvareSetariColoane"
        Me.tsmiFrahtSalvareSetariColoane.Size = New System.Drawing.Size(187, 22)
        Me.tsmiFrahtSalvareSetariColoane.Text = "Salvare setari coloane"
        '
        'cmsListaPreturiFraht
        '
        Me.cmsListaPreturiFraht.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PreluareAutomataDePreturiDinToolStripMenuItem1, Me.tsmiPretCalculatAuto, Me.tsmiIndexarePreturiFrahtToolStripMenuItem, Me.tsmiCalculIndexPretFraht, Me.ToolStripSeparator38, Me.tsmiCaracteristiciFraht_Modificare, Me.ToolStripSeparator40, Me.tsmiSeteazaFiltruColFraht, Me.tsmiEliminaFiltruColFraht, Me.tsmiEliminaFiltruTotFraht, Me.ToolStripSeparator1, Me.tsmiCaracteristiciFraht, Me.tsmiCaracteristiciFraht_Fraht, Me.tsmiReinitializareGreutateUnitara})
        Me.cmsListaPreturiFraht.Name = "cmsListaPreturi"
        Me.cmsListaPreturiFraht.Size = New System.Drawing.Size(258, 264)
        '
        'PreluareAutomataDePreturiDinToolStripMenuItem1
        '
        Me.PreluareAutomataDePreturiDinToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PreturiDeReferintaToolStripMenuItem})
        Me.PreluareAutomataDePreturiDinToolStripMenuItem1.Name = "PreluareAutomataDePreturiDinToolStripMenuItem1"
        Me.PreluareAutomataDePreturiDinToolStripMenuItem1.Size = New System.Drawing.Size(257, 22)
        Me.PreluareAutomataDePreturiDinToolStripMenuItem1.Text = "Preluare automata de preturi din ..."
        '
        'PreturiDeReferintaToolStripMenuItem
        '
        Me.PreturiDeReferintaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ActualToolStripMenuItem})
        Me.PreturiDeReferintaToolStripMenuItem.Image = My.Resources.Resources.BazaPret_Setare_PretReferinta1
        Me.PreturiDeReferintaToolStripMenuItem.Name = "PreturiDeReferintaToolStripMenuItem"
        Me.PreturiDeReferintaToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.PreturiDeReferintaToolStripMenuItem.Text = "Preturi de referinta"
        '
        'ActualToolStripMenuItem
        '
        Me.ActualToolStripMenuItem.Name = "ActualToolStripMenuItem"
        Me.ActualToolStripMenuItem.Size = New System.Drawing.Size(108, 22)
        Me.ActualToolStripMenuItem.Text = "Actual"
        '
        'tsmiPretCalculatAuto
        '
        Me.tsmiPretCalculatAuto.Name = "tsmiPretCalculatAuto"
        Me.tsmiPretCalculatAuto.Size = New System.Drawing.Size(257, 22)
        Me.tsmiPretCalculatAuto.Text = "Pret calculat auto"
        '
        'tsmiIndexarePreturiFrahtToolStripMenuItem
        '
        Me.tsmiIndexarePreturiFrahtToolStripMenuItem.Image = CType(resources.GetObject("tsmiIndexarePreturiFrahtToolStripMenuItem.Image"), System.Drawing.Image)
        Me.tsmiIndexarePreturiFrahtToolStripMenuItem.Name = "tsmiIndexarePreturiFrahtToolStripMenuItem"
        Me.tsmiIndexarePreturiFrahtToolStripMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.tsmiIndexarePreturiFrahtToolStripMenuItem.Text = "Indexare Preturi"
        '
        'tsmiCalculIndexPretFraht
        '
        Me.tsmiCalculIndexPretFraht.Image = CType(resources.GetObject("tsmiCalculIndexPretFraht.Image"), System.Drawing.Image)
        Me.tsmiCalculIndexPretFraht.Name = "tsmiCalculIndexPretFraht"
        Me.tsmiCalculIndexPretFraht.Size = New System.Drawing.Size(257, 22)
        Me.tsmiCalculIndexPretFraht.Text = "Calcul invers de pret"
        '
        'ToolStripSeparator38
        '
        Me.ToolStripSeparator38.Name = "ToolStripSeparator38"
        Me.ToolStripSeparator38.Size = New System.Drawing.Size(254, 6)
        '
        'tsmiCaracteristiciFraht_Modificare
        '
        Me.tsmiCaracteristiciFraht_Modificare.Image = My.Resources.Resources.Diverse_Editare
        Me.tsmiCaracteristiciFraht_Modificare.Name = "tsmiCaracteristiciFraht_Modificare"
        Me.tsmiCaracteristiciFraht_Modificare.Size = New System.Drawing.Size(257, 22)
        Me.tsmiCaracteristiciFraht_Modificare.Text = "Modificare"
        '
        'ToolStripSeparator40
        '
        Me.ToolStripSeparator40.Name = "ToolStripSeparator40"
        Me.ToolStripSeparator40.Size = New System.Drawing.Size(254, 6)
        '
        'tsmiSeteazaFiltruColFraht
        '
        Me.tsmiSeteazaFiltruColFraht.Image = My.Resources.Resources.Vizualizare_Filtru_Setare
        Me.tsmiSeteazaFiltruColFraht.Name = "tsmiSeteazaFiltruColFraht"
        Me.tsmiSeteazaFiltruColFraht.Size = New System.Drawing.Size(257, 22)
        Me.tsmiSeteazaFiltruColFraht.Text = "Filtru"
        '
        'tsmiEliminaFiltruColFraht
        '
        Me.tsmiEliminaFiltruColFraht.Image = CType(resources.GetObject("tsmiEliminaFiltruColFraht.Image"), System.Drawing.Image)
        Me.tsmiEliminaFiltruColFraht.Name = "tsmiEliminaFiltruColFraht"
        Me.tsmiEliminaFiltruColFraht.Size = New System.Drawing.Size(257, 22)
        Me.tsmiEliminaFiltruColFraht.Text = "Elimina filtru coloana"
        '
        'tsmiEliminaFiltruTotFraht
        '
        Me.tsmiEliminaFiltruTotFraht.Image = CType(resources.GetObject("tsmiEliminaFiltruTotFraht.Image"), System.Drawing.Image)
        Me.tsmiEliminaFiltruTotFraht.Name = "tsmiEliminaFiltruTotFraht"
        Me.tsmiEliminaFiltruTotFraht.Size = New System.Drawing.Size(257, 22)
        Me.tsmiEliminaFiltruTotFraht.Text = "Elimina filtru"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(254, 6)
        '
        'tsmiCaracteristiciFraht
        '
        Me.tsmiCaracteristiciFraht.Name = "tsmiCaracteristiciFraht"
        Me.tsmiCaracteristiciFraht.Size = New System.Drawing.Size(257, 22)
        Me.tsmiCaracteristiciFraht.Text = "Caracteristici"
        Me.tsmiCaracteristiciFraht.Visible = False
        '
        'tsmiCaracteristiciFraht_Fraht
        '
        Me.tsmiCaracteristiciFraht_Fraht.Name = "tsmiCaracteristiciFraht_Fraht"
        Me.tsmiCaracteristiciFraht_Fraht.Size = New System.Drawing.Size(257, 22)
        Me.tsmiCaracteristiciFraht_Fraht.Text = "Fraht"
        '
        'tsmiReinitializareGreutateUnitara
        '
        Me.tsmiReinitializareGreutateUnitara.Name = "tsmiReinitializareGreutateUnitara"
        Me.tsmiReinitializareGreutateUnitara.Size = New System.Drawing.Size(257, 22)
        Me.tsmiReinitializareGreutateUnitara.Text = "Reinitializare greutate unitara"
        '
        'ToolStripComboBox5
        '
        Me.ToolStripComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolStripComboBox5.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5"})
        Me.ToolStripComboBox5.Name = "ToolStripComboBox5"
        Me.ToolStripComboBox5.Size = New System.Drawing.Size(121, 23)
        '
        'cmsCapTabelManopera
        '
        Me.cmsCapTabelManopera.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiManoperaGrupDenumire, Me.tsmiManoperaGrupCantitate, Me.tsmiManoperaGrupPret, Me.tsmiManoperaGrupCantitatiRealizate, Me.tsmiManoperaGrupPreturiDecontare, Me.tsmiManopera10, Me.tsmiManoperaSalvareSetariColoane})
        Me.cmsCapTabelManopera.Name = "cmsCapTabel"
        Me.cmsCapTabelManopera.Size = New System.Drawing.Size(188, 142)
        '
        'tsmiManoperaGrupDenumire
        '
        Me.tsmiManoperaGrupDenumire.DropDown = Me.cmsCapTabelManoperaDenumire
        Me.tsmiManoperaGrupDenumire.Enabled = False
        Me.tsmiManoperaGrupDenumire.Name = "tsmiManoperaGrupDenumire"
        Me.tsmiManoperaGrupDenumire.Size = New System.Drawing.Size(187, 22)
        Me.tsmiManoperaGrupDenumire.Text = "Denumire"
        Me.tsmiManoperaGrupDenumire.Visible = False
        '
        'cmsCapTabelManoperaDenumire
        '
        Me.cmsCapTabelManoperaDenumire.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiManopera_Cod, Me.tsmiManopera_DenumireAlternativa, Me.tsmiManopera_UM})
        Me.cmsCapTabelManoperaDenumire.Name = "ContextMenuStrip1"
        Me.cmsCapTabelManoperaDenumire.OwnerItem = Me.tsmiManoperaGrupDenumire
        Me.cmsCapTabelManoperaDenumire.Size = New System.Drawing.Size(127, 70)
        '
        'tsmiManopera_Cod
        '
        Me.tsmiManopera_Cod.Enabled = False
        Me.tsmiManopera_Cod.Name = "tsmiManopera_Cod"
        Me.tsmiManopera_Cod.Size = New System.Drawing.Size(126, 22)
        Me.tsmiManopera_Cod.Tag = "tsmiManoperaGrupDenumire"
        Me.tsmiManopera_Cod.Text = "Cod"
        Me.tsmiManopera_Cod.Visible = False
        '
        'tsmiManopera_DenumireAlternativa
        '
        Me.tsmiManopera_DenumireAlternativa.Enabled = False
        Me.tsmiManopera_DenumireAlternativa.Name = "tsmiManopera_DenumireAlternativa"
        Me.tsmiManopera_DenumireAlternativa.Size = New System.Drawing.Size(126, 22)
        Me.tsmiManopera_DenumireAlternativa.Tag = "tsmiManoperaGrupDenumire"
        Me.tsmiManopera_DenumireAlternativa.Text = "Denumire"
        Me.tsmiManopera_DenumireAlternativa.Visible = False
        '
        'tsmiManopera_UM
        '
        Me.tsmiManopera_UM.Enabled = False
        Me.tsmiManopera_UM.Name = "tsmiManopera_UM"
        Me.tsmiManopera_UM.Size = New System.Drawing.Size(126, 22)
        Me.tsmiManopera_UM.Tag = "tsmiManoperaGrupDenumire"
        Me.tsmiManopera_UM.Text = "UM"
        Me.tsmiManopera_UM.Visible = False
        '
        'tsmiManoperaGrupCantitate
        '
        Me.tsmiManoperaGrupCantitate.DropDown = Me.cmsCapTabelManoperaCantitate
        Me.tsmiManoperaGrupCantitate.Enabled = False
        Me.tsmiManoperaGrupCantitate.Name = "tsmiManoperaGrupCantitate"
        Me.tsmiManoperaGrupCantitate.Size = New System.Drawing.Size(187, 22)
        Me.tsmiManoperaGrupCantitate.Text = "Cantitate"
        Me.tsmiManoperaGrupCantitate.Visible = False
        '
        'cmsCapTabelManoperaCantitate
        '
        Me.cmsCapTabelManoperaCantitate.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiManopera_Cantitate})
        Me.cmsCapTabelManoperaCantitate.Name = "ContextMenuStrip2"
        Me.cmsCapTabelManoperaCantitate.OwnerItem = Me.tsmiManoperaGrupCantitate
        Me.cmsCapTabelManoperaCantitate.Size = New System.Drawing.Size(123, 26)
        '
        'tsmiManopera_Cantitate
        '
        Me.tsmiManopera_Cantitate.Enabled = False
        Me.tsmiManopera_Cantitate.Name = "tsmiManopera_Cantitate"
        Me.tsmiManopera_Cantitate.Size = New System.Drawing.Size(122, 22)
        Me.tsmiManopera_Cantitate.Tag = "tsmiManoperaGrupCantitate"
        Me.tsmiManopera_Cantitate.Text = "Cantitate"
        Me.tsmiManopera_Cantitate.Visible = False
        '
        'tsmiManoperaGrupPret
        '
        Me.tsmiManoperaGrupPret.DropDown = Me.cmsCapTabelManoperaPret
        Me.tsmiManoperaGrupPret.Enabled = False
        Me.tsmiManoperaGrupPret.Name = "tsmiManoperaGrupPret"
        Me.tsmiManoperaGrupPret.Size = New System.Drawing.Size(187, 22)
        Me.tsmiManoperaGrupPret.Text = "Pret"
        Me.tsmiManoperaGrupPret.Visible = False
        '
        'cmsCapTabelManoperaPret
        '
        Me.cmsCapTabelManoperaPret.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiManopera_Pret, Me.tsmiManopera_Moneda, Me.tsmiManopera_DataPret, Me.tsmiManopera_PretUnitarIn, Me.tsmiManopera_ValoareIn, Me.tsmiManopera_Pondere, Me.tsmiManopera_TipPret})
        Me.cmsCapTabelManoperaPret.Name = "ContextMenuStrip1"
        Me.cmsCapTabelManoperaPret.OwnerItem = Me.tsmiManoperaGrupPret
    End Sub

End Class
