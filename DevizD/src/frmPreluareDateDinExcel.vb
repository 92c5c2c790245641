' Lets the user copy values from an Excel workbook into the grid currently shown on a
' frmLista_2012 form, matching grid rows to sheet rows by chosen key columns. Browsing to a file
' runs excelValid. It lists the sheet columns whose headers equal the header text of eligible grid
' columns. The user then moves these into a matching (WHERE) list and an update (SET) list. Import
' runs importValid, then startImport, which rereads the workbook through PreluareContinutExcel
' into one typed table and hands it to imperechereLinii to write matched values into grid cells.
' The three list boxes are the only state passed between these steps, and their items keep the "[
' Header ]" form that later code strips; Option Compare Text makes the = and Select Case string
' tests here, such as the Cod, Denumire and UM header checks and the prefix cases, ignore letter
' case.
Option Compare Text

Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.utilDB
Imports GarneTo.Utilitare.utilControale
Imports GarneTo.Utilitare.utilMatrice
Imports GarneTo.Utilitare.Optim
Imports GarneTo.Utilitare.utilListePreturi_2012
Imports GarneTo.FormatareControale
Imports GarneTo.FormatareControale.clsFormatareCheckBox

''' <summary>
''' Dialog that works on the grid of the list form passed to the constructor; the grid type is read
''' from that form each time it is needed rather than stored in this class.
''' </summary>
Public Class frmPreluareDateDinExcel
    ''' <summary>
    ''' List form whose current grid type picks the title texts, the eligible columns and the grid
    ''' that receives imported values; it is set in the constructor before MySetup reads it.
    ''' </summary>
    Public _lista As frmLista_2012
    Public Sub New(ByRef lista As frmLista_2012, ByVal tipResursa As GarneTo.Utilitare.utilListePreturi_2012.tipTabel)
        InitializeComponent()
        _lista = lista
        ' MySetup must run after _lista is assigned, since every branch in it reads the list
        ' form's current grid type.
        MySetup()
    End Sub
    ''' <summary>
    ''' Sets the title label and the two radio button captions for the current grid type, and
    ''' empties all three column lists so the dialog opens with no column chosen. For a grid type
    ''' outside the six handled cases only the title changes, to a message that nothing can be
    ''' imported, and the radio captions keep their designer text.
    ''' </summary>
    Private Sub MySetup()
        Dim strLabelTitlu As String = ""
        Select Case _lista.getTipGridCurent
            Case utilListePreturi_2012.tipTabel.Materiale
                strLabelTitlu = "Selectati fisierul Excel cu materiale din care urmeaza sa preluati date." & vbCrLf & _
                                "Poate fi apelata aceasta functie pentru preluarea unor preturi de achizitie " & vbCrLf & _
                                "- fie direct de la departamentul de aprovizionare/achizitie" & vbCrLf & _
                                "- fie de la furnizori/depozite de materiale in urma solicitarii unei <<Cereri de oferta>>" & vbCrLf & vbCrLf & _
                                "ATENTIE: - preturile nu trebuie sa contina TVA"
                rbtToate.Text = "Toate materiale din BP"
                rbtSelectie.Text = "Doar materiale selectate din BP"
            Case utilListePreturi_2012.tipTabel.Manopera
                strLabelTitlu = "Selectati fisierul Excel cu manopera din care urmeaza sa preluati date." & vbCrLf & _
                                "Poate fi apelata aceasta functie pentru preluarea unor tarife orare/om:" & vbCrLf & _
                                "- fie direct de la departamentul resurse umane al firmei dvs." & vbCrLf & _
                                "- fie de la o terta societate interesata in subcontractarea acelor lucrari" & vbCrLf & _
                                "  pentru cazul in care firma dvs nu dispune de intreaga forta de munca" & vbCrLf & _
                                "  sau de o anumita forta de munca cu anumite calificari " & vbCrLf & _
                                "ATENTIE: - tarifele nu trebuie sa contina cotele legale: CAS, Somaj, Sanatate, etc"
                rbtToate.Text = "Toata manopera din BP"
                rbtSelectie.Text = "Doar manopera selectata din BP"
            Case utilListePreturi_2012.tipTabel.Utilaj
                strLabelTitlu = "Selectati fisierul Excel cu utilaje din care urmeaza sa preluati date." & vbCrLf & _
                                "Poate fi apelata aceasta functie pentru preluarea unor tarife orare/utilaj" & vbCrLf & _
                                "- fie direct de le departamentul responsabil cu parcul de utilaje al firmei dvs." & vbCrLf & _
                                "- fie de la o societate care asigura utilaje de inchiriat, pentru cazul" & vbCrLf & _
                                "in care firma dvs nu dispune de toate utilajele necesare executiei lucrarii" & vbCrLf & vbCrLf & _
                                "ATENTIE: - tarile nu trebuie sa contina TVA"
                rbtToate.Text = "Toate utilajele din BP"
                rbtSelectie.Text = "Doar utilajele selectate din BP"
            Case utilListePreturi_2012.tipTabel.Transport
                strLabelTitlu = "Selectati fisierul Excel cu transport TRA din care urmeaza sa preluati date." & vbCrLf & _
                                "Poate fi apelata aceasta functie pentru preluarea unor tarife de transport" & vbCrLf & _
                                "- fie direct de la departamentul responsabil cu parcul auto al firmei dvs." & vbCrLf & _
                                "- fie de la o societate care asigura transportul materialelor de constructii, pentru cazul" & vbCrLf & _
                                "in care firma dvs nu dispune de intreaga capacitate auto necesara transportului de materiale pe santier" & vbCrLf & vbCrLf & _
                                "ATENTIE: - tarifele nu trebuie sa contina TVA"
                rbtToate.Text = "Toate transporturile din BP "
                rbtSelectie.Text = "Doar transporturile selectat din BP"
            Case utilListePreturi_2012.tipTabel.Fraht
                strLabelTitlu = "Selectati fisierul Excel cu transport Fraht din care urmeaza sa preluati date." & vbCrLf & _
                                "Poate fi apelata aceasta functie pentru preluarea unor tarife lei/tona/km" & vbCrLf & _
                                "- fie direct de la departamentul responsabil cu parcul auto al firmei dvs." & vbCrLf & _
                                "- fie de la o societate care asigura transportul materialelor de constructii, pentru cazul" & vbCrLf & _
                                "in care firma dvs nu dispune de intreaga capacitate auto necesara transportului de materiale pe santier" & vbCrLf & vbCrLf & _
                                "ATENTIE: - tarifele nu trebuie sa contina TVA"
                rbtToate.Text = "Toate Fraht-urile din BP"
                rbtSelectie.Text = "Doar Fraht-urile selectate din BP"
            Case utilListePreturi_2012.tipTabel.Beneficiar
                strLabelTitlu = "Selectati fisierul Excel cu materiale beneficiar din care urmeaza sa preluati date." & vbCrLf & _
                                "Poate fi apelata aceasta functie pentru preluarea cantitatilor aprovizionate de beneficiar."
                rbtToate.Text = "Toate materiale din BP"
                rbtSelectie.Text = "Doar materialele selectate din BP"
            Case Else
                strLabelTitlu = "Nu puteti prelua nimic aferent paginii din care ati apelat functia"
        End Select
        lblTitlu.Text = strLabelTitlu
        lstColoaneComune.Items.Clear()
        lstColoaneSET.Items.Clear()
        lstColoaneWHERE.Items.Clear()
    End Sub
    ''' <summary>
    ''' Opens the workbook and returns True when at least one sheet has a column header equal to the
    ''' header text of an eligible visible grid column, adding each such header to arrColComune as
    ''' "[ Header ]". A header found in two sheets is added twice, once per sheet. When the file
    ''' cannot be opened or read, or no common column exists, it shows a message and returns False.
    ''' </summary>
    Private Function excelValid(ByVal caleExcel As String, ByRef arrColComune As ArrayList) As Boolean
        Dim xlsReader As Excel.IExcelDataReader
        xlsReader = Nothing
        Dim dsResurseExcel As New dsImportResurseXLS
        Dim fs As System.IO.FileStream
        Try
            fs = System.IO.File.Open(caleExcel, System.IO.FileMode.Open, System.IO.FileAccess.Read)
        Catch ex As Exception
            MessageBox.Show("Fisierul nu poate fi deschis pentru citire" & vbCrLf & vbCrLf & ex.ToString)
            Return False
        End Try

        ' The binary reader handles .xls workbooks; an exception here is swallowed so that the
        ' Open XML reader can be tried next.
        Try
            xlsReader = Excel.ExcelReaderFactory.CreateBinaryReader(fs)
        Catch ex As Exception

        End Try

        ' The binary reader can fail either by throwing or by setting ExceptionMessage, so both
        ' are tested. The stream is closed and reopened so that the Open XML reader starts at the
        ' beginning of the file, not wherever the first reader stopped.
        If xlsReader Is Nothing OrElse xlsReader.ExceptionMessage IsNot Nothing Then
            fs.Close()
            fs = System.IO.File.Open(caleExcel, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            xlsReader = Nothing
            Try
                xlsReader = Excel.ExcelReaderFactory.CreateOpenXmlReader(fs)
            Catch ex As Exception

            End Try
        End If
        If xlsReader Is Nothing Then
            MessageBox.Show("Acest tip de fisier nu poate fi citit de aplicatie." & vbCrLf & "Va trebui sa il salvati in format Excel (xls)")
            Return False
        End If
        ' The first row of each sheet becomes that sheet's column names, and those names are what
        ' the grid header texts are compared with below.
        xlsReader.IsFirstRowAsColumnNames = True
        Dim ds As DataSet = xlsReader.AsDataSet()
        ' The reader is closed as soon as the DataSet is built; everything after this works on the
        ' in-memory tables.
        xlsReader.Close()
        For Each dt As DataTable In ds.Tables
            Dim strTableName As String = dt.TableName

            ' The nested IIf picks the grid that matches the current grid type. IIf is an ordinary
            ' function, so every grid property in the chain is read whatever the type is.
            For Each clmExcel As DataGridViewColumn In CType(IIf(_lista.getTipGridCurent = GarneTo.Utilitare.utilListePreturi_2012.tipTabel.Materiale, _
                                               _lista.dgv_Material, _
                                               IIf(_lista.getTipGridCurent = GarneTo.Utilitare.utilListePreturi_2012.tipTabel.Manopera, _
                                                   _lista.dgv_Manopera, _
                                                   IIf(_lista.getTipGridCurent = GarneTo.Utilitare.utilListePreturi_2012.tipTabel.Utilaj, _
                                                       _lista.dgv_Utilaj, _
                                                       IIf(_lista.getTipGridCurent = GarneTo.Utilitare.utilListePreturi_2012.tipTabel.Transport, _
                                                           _lista.dgv_Transport, _
                                                           IIf(_lista.getTipGridCurent = GarneTo.Utilitare.utilListePreturi_2012.tipTabel.Fraht, _
                                                               _lista.dgv_Fraht, _
                                                               IIf(_lista.getTipGridCurent = GarneTo.Utilitare.utilListePreturi_2012.tipTabel.Beneficiar, _
                                                                    _lista.dgv_Beneficiar, _
                                                               Nothing)))))), DataGridView).Columns
                ' Outside Beneficiar, only editable grid columns are offered. For Beneficiar,
                ' editable columns are always offered, and read-only ones only when they are Cod,
                ' Denumire or UM. Hidden columns are skipped here, as imperechereLinii applies the
                ' same filter and also skips hidden columns.
                If Not clmExcel.Visible Then Continue For
                ' Example: for a Materiale grid whose editable columns are Pret and Moneda, and a
                ' sheet headed Cod, Pret, only "[ Pret ]" is added if Cod is read-only in that
                ' grid.
                If Not _lista.getTipGridCurent = GarneTo.Utilitare.utilListePreturi_2012.tipTabel.Beneficiar Then
                    If Not clmExcel.ReadOnly Then
                        If dt.Columns.Contains(clmExcel.HeaderText) Then
                            arrColComune.Add("[ " & clmExcel.HeaderText & " ]")
                        End If
                    End If
                ElseIf _lista.getTipGridCurent = GarneTo.Utilitare.utilListePreturi_2012.tipTabel.Beneficiar Then
                    If clmExcel.ReadOnly Then
                        If Not clmExcel.ReadOnly Then
                            Continue For
                        Else
                            If Not clmExcel.HeaderText = "Cod" Then
                                If Not clmExcel.HeaderText = "Denumire" Then
                                    If Not clmExcel.HeaderText = "UM" Then
                                        Continue For
                                    End If
                                End If
                            End If
                        End If
                    End If
                    ' Reached for Beneficiar columns that are either editable or are the read-only
                    ' Cod, Denumire or UM columns.
                    If dt.Columns.Contains(clmExcel.HeaderText) Then
                        arrColComune.Add("[ " & clmExcel.HeaderText & " ]")
                    End If
                End If
            Next

        Next
        If arrColComune.Count > 0 Then
            Return True
        Else
            MessageBox.Show("Excelul nu contine coloane comune cu extrasul de resurse din BP!", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

    End Function
    ''' <summary>
    ''' Checks the dialog state before an import and stops at the first problem with a message. A
    ''' file path must be set, and the matching list must be non-empty and hold the "[ Cod ]" item.
    ''' The update list must also be non-empty. Only when all of these hold does btnImport_Click go
    ''' on to startImport.
    ''' </summary>
    Private Function importValid() As Boolean
        If txtCaleExcel.Text.Length <= 0 Then
            MessageBox.Show("Selectati fisierul excel din care doriti sa preluati date !", "Atentie", MessageBoxButtons.OK)
            Return False
        End If
        ' This is true only when both the common list and the update list are empty; the matching
        ' list is checked on its own just below.
        If lstColoaneComune.Items.Count <= 0 AndAlso lstColoaneSET.Items.Count <= 0 AndAlso lstColoaneSET.Items.Count <= 0 Then
            MessageBox.Show("Selectati un fisier excel cu date valide", "Atentie", MessageBoxButtons.OK)
            Return False
        End If
        If lstColoaneWHERE.Items.Count <= 0 Then
            MessageBox.Show("Lipsesc coloanele de <<imperechere>> !", "Atentie", MessageBoxButtons.OK)
            Return False
        End If
        If lstColoaneWHERE.Items.Count > 0 Then
            ' ListBox IndexOf compares the exact item text, so Option Compare Text does not apply
            ' here and the key must be listed exactly as "[ Cod ]", with brackets and spaces.
            If lstColoaneWHERE.Items.IndexOf("[ Cod ]") < 0 Then
                MessageBox.Show("Nu sigureaza coloana Cod la <<imperechere>>! E indicat sa o adaugati!", "Atentie", MessageBoxButtons.OK)
                Return False
            End If
        End If

        If lstColoaneSET.Items.Count <= 0 Then
            MessageBox.Show("Lipsesc coloanele de actualizare date!", "Atentie", MessageBoxButtons.OK)
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Moves the selected common columns into the matching list. They are first appended there,
    ''' then every matching-list item still found in the common list is removed from it. Removing in
    ''' a second loop keeps the loop over SelectedItems from running while the list it reads from is
    ''' being changed.
    ''' </summary>
    Private Sub btnAddColWHERE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddColWHERE.Click
        If lstColoaneComune.Items.Count > 0 Then
            If lstColoaneComune.SelectedItems.Count > 0 Then
                For Each val As Object In lstColoaneComune.SelectedItems
                    lstColoaneWHERE.Items.Add(val.ToString)
                Next
                For Each val As Object In lstColoaneWHERE.Items
                    If lstColoaneComune.Items.IndexOf(val.ToString) > -1 Then
                        lstColoaneComune.Items.RemoveAt(lstColoaneComune.Items.IndexOf(val.ToString))
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reverse of btnAddColWHERE_Click: the selected matching columns go back to the common list,
    ''' then each common-list item found in the matching list is removed from there.
    ''' </summary>
    Private Sub btnRemoveColWHERE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveColWHERE.Click
        If lstColoaneWHERE.Items.Count > 0 Then
            If lstColoaneWHERE.SelectedItems.Count > 0 Then
                For Each val As Object In lstColoaneWHERE.SelectedItems
                    lstColoaneComune.Items.Add(val.ToString)
                Next
                For Each val As Object In lstColoaneComune.Items
                    If lstColoaneWHERE.Items.IndexOf(val.ToString) > -1 Then
                        lstColoaneWHERE.Items.RemoveAt(lstColoaneWHERE.Items.IndexOf(val.ToString))
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same two-step move as btnAddColWHERE_Click, from the common list into the update list.
    ''' Because a moved item leaves the common list, one listed column ends up either matching or
    ''' updating, not both.
    ''' </summary>
    Private Sub btnAddColSET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddColSET.Click
        If lstColoaneComune.Items.Count > 0 Then
            If lstColoaneComune.SelectedItems.Count > 0 Then
                For Each val As Object In lstColoaneComune.SelectedItems
                    lstColoaneSET.Items.Add(val.ToString)
                Next
                For Each val As Object In lstColoaneSET.Items
                    If lstColoaneComune.Items.IndexOf(val.ToString) > -1 Then
                        lstColoaneComune.Items.RemoveAt(lstColoaneComune.Items.IndexOf(val.ToString))
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reverse of btnAddColSET_Click, returning the selected update columns to the common list.
    ''' </summary>
    Private Sub btnRemoveColSET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveColSET.Click
        If lstColoaneSET.Items.Count > 0 Then
            If lstColoaneSET.SelectedItems.Count > 0 Then
                For Each val As Object In lstColoaneSET.SelectedItems
                    lstColoaneComune.Items.Add(val.ToString)
                Next
                For Each val As Object In lstColoaneComune.Items
                    If lstColoaneSET.Items.IndexOf(val.ToString) > -1 Then
                        lstColoaneSET.Items.RemoveAt(lstColoaneSET.Items.IndexOf(val.ToString))
                    End If
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reads the workbook into a typed table and passes it, with the prefixed matching and update
    ''' column names, to imperechereLinii for the grid of the current type. For a grid type outside
    ''' the six cases, nothing is written and no message is shown.
    ''' </summary>
    Private Sub startImport()
        Dim arrWHERE As New ArrayList
        Dim arrSET As New ArrayList
        Dim dtResurseExcel As DataTable = PreluareContinutExcel(txtCaleExcel.Text, arrWHERE, arrSET)
        ' A table without columns is what PreluareContinutExcel returns when the file cannot be
        ' opened or read; its own message has already been shown.
        If dtResurseExcel.Columns.Count = 0 Then Exit Sub

        Select Case _lista.getTipGridCurent
            Case utilListePreturi_2012.tipTabel.Materiale
                imperechereLinii(dtResurseExcel, arrWHERE, arrSET, _lista.dgv_Material)
            Case utilListePreturi_2012.tipTabel.Manopera
                imperechereLinii(dtResurseExcel, arrWHERE, arrSET, _lista.dgv_Manopera)
            Case utilListePreturi_2012.tipTabel.Utilaj
                imperechereLinii(dtResurseExcel, arrWHERE, arrSET, _lista.dgv_Utilaj)
            Case utilListePreturi_2012.tipTabel.Transport
                imperechereLinii(dtResurseExcel, arrWHERE, arrSET, _lista.dgv_Transport)
            Case utilListePreturi_2012.tipTabel.Fraht
                imperechereLinii(dtResurseExcel, arrWHERE, arrSET, _lista.dgv_Fraht)
            Case utilListePreturi_2012.tipTabel.Beneficiar
                imperechereLinii(dtResurseExcel, arrWHERE, arrSET, _lista.dgv_Beneficiar)
        End Select
    End Sub

    ''' <summary>
    ''' Rebuilds the file content as one DataTable named after the grid type, with one column per
    ''' chosen matching and update column. It fills arrWHERE and arrSET with the prefixed names of
    ''' those columns. Rows from every suitable sheet are appended in sheet order, so a later sheet
    ''' can add another row with the same key; imperechereLinii then uses only the first. On an
    ''' unreadable file it shows a message and returns the table before any column is added.
    ''' </summary>
    Private Function PreluareContinutExcel(ByVal caleExcel As String, ByRef arrWHERE As ArrayList, ByRef arrSET As ArrayList) As DataTable
        Dim dt As New DataTable(_lista.getTipGridCurent.ToString)
        Dim xlsReader As Excel.IExcelDataReader
        xlsReader = Nothing
        Dim fs As System.IO.FileStream
        Try
            fs = System.IO.File.Open(caleExcel, System.IO.FileMode.Open, System.IO.FileAccess.Read)
        Catch ex As Exception
            MessageBox.Show("Fisierul nu poate fi deschis pentru citire" & vbCrLf & vbCrLf & ex.ToString)
            Return dt
        End Try
        Try
            xlsReader = Excel.ExcelReaderFactory.CreateBinaryReader(fs)
        Catch ex As Exception

        End Try

        ' Same reader fallback as in excelValid: binary reader first, then a fresh stream for the
        ' Open XML reader.
        If xlsReader Is Nothing OrElse xlsReader.ExceptionMessage IsNot Nothing Then
            fs.Close()
            fs = System.IO.File.Open(caleExcel, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            xlsReader = Nothing
            Try
                xlsReader = Excel.ExcelReaderFactory.CreateOpenXmlReader(fs)
            Catch ex As Exception

            End Try
        End If
        If xlsReader Is Nothing Then
            MessageBox.Show("Acest tip de fisier nu poate fi citit de aplicatie." & vbCrLf & "Va trebui sa il salvati in format Excel (xls)")
            Return dt
        End If
        xlsReader.IsFirstRowAsColumnNames = True
        Dim ds As DataSet = xlsReader.AsDataSet()
        xlsReader.Close()

        ' The prefixed columns are added before any row is read, so each NewRow below already has
        ' every column that arrWHERE and arrSET name.
        getStructuraTabelSET_WHERE(dt, arrWHERE, arrSET)

        For Each dtResurseXls As DataTable In ds.Tables
            Dim strTableName As String = dtResurseXls.TableName
            Dim i As Integer = 0
            ' Every sheet of the workbook is read into the same table. A sheet that lacks any
            ' chosen column is skipped.
            If arrWHERE.Cast(Of String).Concat(arrSET.Cast(Of String)).Any(Function(c) Not dtResurseXls.Columns.Contains(c.Substring(3))) Then Continue For
            ' Select with no filter returns every row of the sheet, in sheet order.
            For Each drSursa As DataRow In dtResurseXls.Select()
                i += 1
                Dim dr As DataRow = dt.NewRow
                ' Matching values are always stored as text, because getStructuraTabelSET_WHERE
                ' gives every matching column the S__ prefix and the String type.
                For Each set_val As String In arrWHERE
                    dr(set_val) = OptimizareStrForSql(getStringValue(drSursa(set_val.Substring(3)).ToString), True)
                Next
                ' The three-letter prefix picks the conversion, so each stored value fits the
                ' column type that getStructuraTabelSET_WHERE gave that column. The text after the
                ' prefix is the sheet column name it is read from.
                For Each set_val As String In arrSET
                    Select Case set_val.Substring(0, 3)
                        Case "S__"
                            dr(set_val) = OptimizareStrForSql(getStringValue(drSursa(set_val.Substring(3)).ToString), True)
                        Case "E__"
                            dr(set_val) = getDateValue(drSursa(set_val.Substring(3)).ToString)
                        Case "B__"
                            dr(set_val) = getBoolValue(drSursa(set_val.Substring(3)).ToString)
                        ' Decimal columns take the cell text through FormatareNumar before CDec
                        ' turns it into a Decimal.
                        Case "D__"
                            Dim strVal As String = drSursa(set_val.Substring(3)).ToString
                            dr(set_val) = CDec(FormatareNumar(strVal))
                    End Select
                Next
                dt.Rows.Add(dr)
            Next
        Next

        Return dt
    End Function

    ''' <summary>
    ''' Turns each list item into a prefixed column name by dropping the leading "[ " and the
    ''' trailing " ]". It then adds a typed column of that name to dtResurse and the same name to
    ''' arrWHERE or arrSET. Matching columns always get S__ and String. For update columns, keywords
    ''' in the lower-cased name decide the type: cantitate, pret, spor, greutate, distanta, viteza
    ''' or capacitate give D__ and Decimal; semnificativ gives B__ and Boolean; data gives E__ and
    ''' DateTime; anything else gives S__ and String.
    ''' </summary>
    Private Sub getStructuraTabelSET_WHERE(ByRef dtResurse As DataTable, ByRef arrWHERE As ArrayList, ByRef arrSET As ArrayList)
        For Each set_val As String In lstColoaneWHERE.Items
            dtResurse.Columns.Add("S__" & set_val.Substring(2).Replace(" ]", ""), Type.GetType("System.String"))
            arrWHERE.Add("S__" & set_val.Substring(2).Replace(" ]", ""))
        Next
        For Each set_val As String In lstColoaneSET.Items
            ' The order of tests matters. "[ Pret data ]" holds both pret and data and becomes
            ' D__Pret data, a Decimal column, because the numeric keywords are tested first. "[
            ' Data livrare ]" becomes E__Data livrare.
            If set_val.ToLower.IndexOf("cantitate") > -1 OrElse _
                set_val.ToLower.IndexOf("pret") > -1 OrElse _
                set_val.ToLower.IndexOf("spor") > -1 OrElse _
                set_val.ToLower.IndexOf("greutate") > -1 OrElse _
                set_val.ToLower.IndexOf("distanta") > -1 OrElse _
                set_val.ToLower.IndexOf("viteza") > -1 OrElse _
                set_val.ToLower.IndexOf("capacitate") > -1 Then
                dtResurse.Columns.Add("D__" & set_val.Substring(2).Replace(" ]", ""), Type.GetType("System.Decimal"))
                arrSET.Add("D__" & set_val.Substring(2).Replace(" ]", ""))
            ElseIf set_val.ToLower.IndexOf("semnificativ") > -1 Then
                dtResurse.Columns.Add("B__" & set_val.Substring(2).Replace(" ]", ""), Type.GetType("System.Boolean"))
                arrSET.Add("B__" & set_val.Substring(2).Replace(" ]", ""))
            ElseIf set_val.ToLower.IndexOf("data") > -1 Then
                dtResurse.Columns.Add("E__" & set_val.Substring(2).Replace(" ]", ""), Type.GetType("System.DateTime"))
                arrSET.Add("E__" & set_val.Substring(2).Replace(" ]", ""))
            Else
                dtResurse.Columns.Add("S__" & set_val.Substring(2).Replace(" ]", ""), Type.GetType("System.String"))
                arrSET.Add("S__" & set_val.Substring(2).Replace(" ]", ""))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Writes values from the Excel table into grid rows. First it maps each prefixed name to the
    ''' Name of the grid column whose header text follows the prefix, using the same column filter
    ''' as excelValid. Then, for each chosen grid row, it builds a DataTable.Select filter from that
    ''' row's matching cells and copies the update values from the first Excel row that satisfies
    ''' it. Grid rows with no matching Excel row are left as they were.
    ''' </summary>
    Private Sub imperechereLinii(ByVal dtResurseExcel As DataTable, ByRef arrWHERE As ArrayList, ByRef arrSET As ArrayList, ByRef dgv As DataGridViewExport)
        Dim dictWHERE As New Dictionary(Of String, String) 'Key=Nume coloana Excel; Value=Nume coloana Grid
        Dim dictSET As New Dictionary(Of String, String) 'Key=Nume coloana Excel; Value=Nume coloana Grid
        ' The later lookups dictWHERE(where_val) and dictSET(val) need each name in arrWHERE and
        ' arrSET to get an entry here, meaning a grid column that passes this filter and has
        ' exactly that header text.
        For Each clmGrid As DataGridViewColumn In dgv.Columns
            If Not _lista.getTipGridCurent = GarneTo.Utilitare.utilListePreturi_2012.tipTabel.Beneficiar Then
                If Not clmGrid.Visible Then Continue For
                If clmGrid.ReadOnly Then Continue For
            End If
            If _lista.getTipGridCurent = GarneTo.Utilitare.utilListePreturi_2012.tipTabel.Beneficiar Then
                If Not clmGrid.Visible Then Continue For
                If clmGrid.ReadOnly Then
                    If Not clmGrid.HeaderText = "Cod" Then
                        If Not clmGrid.HeaderText = "Denumire" Then
                            If Not clmGrid.HeaderText = "UM" Then
                                Continue For
                            End If
                        End If
                    End If
                End If
            End If
            ' Names in arrWHERE all carry S__, so matching columns are caught by this first test.
            ' A header present in both arrays is mapped only as a matching column.
            If arrWHERE.Contains("S__" & clmGrid.HeaderText) Then
                dictWHERE.Add("S__" & clmGrid.HeaderText, clmGrid.Name)
            ElseIf arrWHERE.Contains("D__" & clmGrid.HeaderText) Then
                dictWHERE.Add("D__" & clmGrid.HeaderText, clmGrid.Name)
            ElseIf arrWHERE.Contains("E__" & clmGrid.HeaderText) Then
                dictWHERE.Add("E__" & clmGrid.HeaderText, clmGrid.Name)
            ElseIf arrWHERE.Contains("B__" & clmGrid.HeaderText) Then
                dictWHERE.Add("B__" & clmGrid.HeaderText, clmGrid.Name)
            ElseIf arrSET.Contains("S__" & clmGrid.HeaderText) Then
                dictSET.Add("S__" & clmGrid.HeaderText, clmGrid.Name)
            ElseIf arrSET.Contains("D__" & clmGrid.HeaderText) Then
                dictSET.Add("D__" & clmGrid.HeaderText, clmGrid.Name)
            ElseIf arrSET.Contains("E__" & clmGrid.HeaderText) Then
                dictSET.Add("E__" & clmGrid.HeaderText, clmGrid.Name)
            ElseIf arrSET.Contains("B__" & clmGrid.HeaderText) Then
                dictSET.Add("B__" & clmGrid.HeaderText, clmGrid.Name)
            End If
        Next
        ' The rows come from randuriCuSelectie_Toate, given the state of the radio button whose
        ' caption MySetup sets to the selected-only choice.
        For Each dgrow As DataGridViewRow In randuriCuSelectie_Toate(dgv, rbtSelectie.Checked)
            Dim where_clause As String = ""
            For Each where_val As String In arrWHERE
                Dim dgCell As DataGridViewCell = dgrow.Cells(dictWHERE(where_val))
                Select Case where_val.Substring(0, 3)
                    Case "S__"
                        ' Only text values are quoted. The column name is bracketed because header
                        ' texts can contain spaces, which a Select filter does not accept
                        ' unbracketed.
                        where_clause &= " AND [" & where_val & "] = '" & OptimizareStrForExcel(getStringValue(dgCell.Value)) & "'"
                    Case "D__"
                        where_clause &= " AND " & where_val & " = " & VirgulaInPunctDec(getDecimalValue(dgCell.Value))
                    Case "E__"
                        where_clause &= " AND " & where_val & " = " & DataInString(getDateValue(dgCell.Value))
                    Case "B__"
                        where_clause &= " AND " & where_val & " = " & getBoolValue(dgCell.Value)
                End Select
            Next
            ' Example: with Cod and Denumire as matching columns and a grid row holding C1 and
            ' Ciment, and with text the helper functions leave unchanged, the clause is " AND
            ' [S__Cod] = 'C1' AND [S__Denumire] = 'Ciment'". Substring(4) drops the leading " AND
            ' " before Select uses it.
            If dtResurseExcel.Select(where_clause.Substring(4)).Length > 0 Then
                ' Only the first matching row is used; a later row with the same key, for example
                ' the same Cod on another sheet, is ignored.
                Dim drExcel As DataRow = dtResurseExcel.Select(where_clause.Substring(4))(0)
                For Each val As String In arrSET
                    Dim dgCell As DataGridViewCell = dgrow.Cells(dictSET(val))
                    Select Case val.Substring(0, 3)
                        Case "S__"
                            ' An update text column whose name contains moneda gets lei when the
                            ' Excel cell is empty, so the currency cell is not left blank. Every
                            ' other text column takes the Excel value as it is, empty text
                            ' included.
                            If val.ToLower.IndexOf("moneda") > -1 AndAlso getStringValue(drExcel(val)) = "" Then
                                dgCell.Value = "lei"
                            Else
                                dgCell.Value = getStringValue(drExcel(val))
                            End If
                        Case "D__"
                            dgCell.Value = getDecimalValue(drExcel(val))
                        Case "E__"
                            dgCell.Value = getDateValue(drExcel(val))
                        Case "B__"
                            dgCell.Value = getBoolValue(drExcel(val))
                    End Select
                Next
                ' Only Materiale, Manopera, Utilaj and Transport rows get their price source
                ' changed. Fraht and Beneficiar rows go on to the next grid row here, after their
                ' cells have already been written.
                Select Case _lista.getTipGridCurent
                    Case utilListePreturi_2012.tipTabel.Materiale, _
                            utilListePreturi_2012.tipTabel.Manopera, _
                            utilListePreturi_2012.tipTabel.Utilaj, _
                            utilListePreturi_2012.tipTabel.Transport
                    Case Else
                        Continue For
                End Select
                ' The grid row must be bound to a DataRowView, because SursaPret is set on the
                ' underlying DataRow rather than through a grid cell.
                Dim drResursa As DataRow = CType(dgrow.DataBoundItem, DataRowView).Row
                drResursa("SursaPret") = GarneTo.Utilitare.utilListePreturi_2012.SursaPret.LaserParts
            End If
        Next
        ' This message is shown after every pass, even when no grid row found a match.
        MessageBox.Show("Preluare date incheiata cu succes!", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub
    ''' <summary>
    ''' Closes the dialog with a Cancel result; values already written into the grid by an earlier
    ''' import stay there.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    ''' <summary>
    ''' A successful import leaves the dialog open, so another file or another column choice can be
    ''' imported afterwards.
    ''' </summary>
    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        If Not importValid() Then Exit Sub
        startImport()
    End Sub

    ''' <summary>
    ''' Opens a file dialog on the folder saved in the registry, limited to .xls files. Whether the
    ''' chosen path is accepted depends on where it lies and how the application runs. A VB string
    ''' literal has no escapes, so "\\" is two backslashes. A path without them is taken only in the
    ''' Desktop application type. A path starting with them is taken only in PrezentareReport mode
    ''' or the Terminal application type. Any other case shows a message that the file must be on
    ''' the user's computer.
    ''' </summary>
    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Dim openFD As New OpenFileDialog
        Dim caleImportDateBP As String = GetCaleImportDateBP()
        openFD.InitialDirectory = caleImportDateBP
        openFD.RestoreDirectory = True
        openFD.Multiselect = False
        openFD.Title = "Selectati fisierul din care preluati date"
        openFD.Filter = "Microsoft Excel files|*.xls"
        Dim arrColComune As New ArrayList
        Dim fcg As clsFormatareCelulaGrid = clsFormatareCelulaGrid.GetInstance
        If openFD.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            If openFD.FileName.IndexOf("\\") = -1 AndAlso clsDrepturiAplicatie.tipAplicatie = clsDrepturiAplicatie.tipuriAplicatie.Desktop Then
                txtCaleExcel.Text = openFD.FileName

                ' Only a file that passes excelValid refills the column lists; otherwise
                ' excelValid has already shown why it was rejected.
                If excelValid(txtCaleExcel.Text, arrColComune) Then
                    afisareColoaneComune(arrColComune)
                End If
            ElseIf openFD.FileName.IndexOf("\\") = 0 AndAlso _
                        (fcg.getModDeLucru = clsFormatareCelulaGrid.moduriDeLucru.PrezentareReport OrElse _
                        clsDrepturiAplicatie.tipAplicatie = clsDrepturiAplicatie.tipuriAplicatie.Terminal) Then
                txtCaleExcel.Text = openFD.FileName
                If excelValid(txtCaleExcel.Text, arrColComune) Then
                    afisareColoaneComune(arrColComune)
                End If
            Else
                MessageBox.Show("Fisierul din care preluati date trebuie sa fie pe calculatorul dvs", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns the folder stored as the ImportDateBP value under CaleImportExport, or an empty
    ''' string when the registry gives the no-value marker or Nothing. After getValueSubCheie, a
    ''' missing subkey ends in the same empty string.
    ''' </summary>
    Private Function GetCaleImportDateBP() As String
        Dim caleImportDateBP As String = ""
        Dim strChKy As String = "ImportDateBP"
        If Not getValueSubCheie(regKey_DevizD_Value("\CaleImportExport\", strChKy)).ToString = "novalue" Then
            If Not IsNothing(regKey_DevizD_Value("\CaleImportExport\", strChKy)) Then
                caleImportDateBP = regKey_DevizD_Value("\CaleImportExport\", strChKy).ToString
            End If
        End If
        Return caleImportDateBP
    End Function
    ''' <summary>
    ''' A registry read of a subkey that was missing (noreg) reads as a missing value (novalue).
    ''' </summary>
    Private Shared Function getValueSubCheie(ByVal valoare As Object) As Object
        If valoare IsNot Nothing AndAlso valoare.ToString = clsFormatareCheckBox.noRegistryString Then Return clsFormatareCheckBox.noValueString
        Return valoare
    End Function
    ''' <summary>
    ''' Clears all three lists before refilling the common list, so columns chosen for a previous
    ''' file never stay in the matching or update lists.
    ''' </summary>
    Private Sub afisareColoaneComune(ByVal arrColComune As ArrayList)
        lstColoaneComune.Items.Clear()
        lstColoaneSET.Items.Clear()
        lstColoaneWHERE.Items.Clear()
        If arrColComune.Count > 0 Then
            For Each val As String In arrColComune
                lstColoaneComune.Items.Add(val)
            Next
        End If
    End Sub
End Class
