' Shows a CAD drawing loaded through the CADImport library, lets the user pan, zoom and pick
' entities, and turns the picked lines, polylines, dimensions and texts into numbers or text in
' the expression box txtUltimaValoare. Mouse handlers pick entities and call SelectareEntitate,
' which routes each one through preluareValoareEntitate to setValoare or concatValoare. Those call
' addValoareLaString and scrieTextul, which add the current operator, casing and bracket mode.
' Multi-selection, layer search and a held Shift key gather values in arrValori and write only
' their sum. The toolbar buttons then store the expression as a row of the "dtSir" table in the
' DataSet given to the constructor and raise RandAdaugat.
Imports System.IO
Imports GarneTo.Utilitare.Optim
Imports System.Text.RegularExpressions

Public Class frmCadImport
    ''' <summary>
    ''' Built once per process from the application's startup folder.
    ''' </summary>
    Private Shared ReadOnly fileSettingsName As String = Application.StartupPath & "\Setari.txt"
    Private Shared openFileName As String = String.Empty

    Private WithEvents spTree As Windows.Forms.Splitter
    Private WithEvents trvEntity As System.Windows.Forms.TreeView
    ''' <summary>
    ''' Copied into the image by SetCADImageOptions, and turned off by every mouse press on the
    ''' drawing.
    ''' </summary>
    Private useDoubleBuffering As Boolean = True
    ''' <summary>
    ''' Gates single-point picking in cadImagine_MouseDown. InitParams leaves it True, and
    ''' SetCADImageOptions sets it True again.
    ''' </summary>
    Private useSelectEntity As Boolean = True

    Private useSHXFonts As Boolean
    Private showLineWeight As Boolean
    Private textVisible As Boolean
    Private dimVisible As Boolean
    Private useWinEllipse As Boolean

    Private lngFile As String
    Private drawMode As Boolean

    Private cadImageFld As CADImport.CADImage
    Private lForm As CADImport.CADImportForms.LayerForm
    Private shxFrm As CADImport.CADImportForms.SHXForm
    Private optForm As CADImport.CADImportForms.OptionsForm
    Private openFromWebForm As CADImport.CADImportForms.OpenFileFromWebForm

    Private rasterSizeForm As CADImport.CADImportForms.SetRasterSizeForm
    Private regFrm As CADImport.CADImportForms.RegForm
    Private floatLicFrm As CADImport.CADImportForms.FloatLicForm

    Private prtForm As CADImport.Printing.PrintingForm
    Private printPrevDlg As System.Windows.Forms.PrintPreviewDialog
    Private listItemSelectDel As CADImport.FaceModule.ListItemSelectEventHandler
    Private svSet As CADImport.FaceModule.SaveSettings

    Private pnlLayouts As System.Windows.Forms.Panel
    Private lbLayouts As System.Windows.Forms.Label
    Private stBar As System.Windows.Forms.StatusBar
    Private spPropGrid As System.Windows.Forms.Splitter
    Private sbOpen As System.Windows.Forms.StatusBarPanel
    Private sbCoord As System.Windows.Forms.StatusBarPanel
    Private sbScale As System.Windows.Forms.StatusBarPanel


    Private imgLstToolBtn As System.Windows.Forms.ImageList

    Private editMenuItem As System.Windows.Forms.MenuItem
    Private helpMenuItem As System.Windows.Forms.MenuItem

    ''' <summary>
    ''' Values gathered during a multi-selection, a layer search or while Shift is held.
    ''' cautaInToateEntitatile, SelectareEntitate and the Shift key release sum them, write the sum
    ''' once and clear the list.
    ''' </summary>
    Private arrValori As New List(Of Double)

    ''' <summary>
    ''' Last mouse point of a right-button pan. MouseMove moves the image by the difference from it
    ''' and then stores the new point.
    ''' </summary>
    Private cX, cY As Integer
    Dim procesat As Boolean = False

    ''' <summary>
    ''' Row most recently added by addRandNOU. AddInLinie overwrites its "sir" column, and does
    ''' nothing while no row has been added yet.
    ''' </summary>
    Public linieValoareCalculCantitate As System.Data.DataRow

    ''' <summary>
    ''' addRandNOU expects a table "dtSir" in it with the columns Tip, Pozitie, TipExplicat and Sir.
    ''' </summary>
    Private _dt As DataSet
    ''' <summary>
    ''' Bracket mode. The brackets button sets it, and focusing or clicking the box clears it. While
    ''' it is set, scrieTextul writes new text just before the trailing ")".
    ''' </summary>
    Private scrieIntreParanteze As Boolean = False
    ''' <summary>
    ''' Registry subpath under which the recently opened files are stored, one value per entry.
    ''' </summary>
    Dim locatieReg As String = "\ACAD\Menu"
    ''' <summary>
    ''' Decimal places for line lengths in preluareValoareEntitate: the stored option plus one, so
    ''' the default of 1 gives 2.
    ''' </summary>
    Dim nrZecimale As Integer = getIntegerValue(GarneTo.FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value("\OptiuniAplicatie", "cadNrZecimale"), 1) + 1
    ''' <summary>
    ''' When True, the constructor also wires selection to a single mouse press.
    ''' </summary>
    Dim selectLaUnClik As Boolean = getBoolValue(GarneTo.FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value("\OptiuniAplicatie", "cadSelectEntitateUnClick"), False)
    ''' <summary>
    ''' When True, addValoareLaString writes the last chosen operator in front of a new value that
    ''' follows a digit.
    ''' </summary>
    Dim operatorDefault As Boolean = getBoolValue(GarneTo.FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value("\OptiuniAplicatie", "cadInsertUltimOperator"), True)
    ''' <summary>
    ''' Either "Majuscule", "Minuscule" or "Normal". The constructor turns any other stored value
    ''' into "Normal". Both the box casing and scrieTextul follow it.
    ''' </summary>
    Dim tipFormataretextACAD As String = getStringValue(GarneTo.FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value("\OptiuniAplicatie", "tipFormatareACAD"), "Normal")


    ''' <summary>
    ''' Takes the caller's DataSet and keeps it, so rows added by the toolbar buttons land in the
    ''' caller's data.
    ''' </summary>
    Public Sub New(ByRef dst As DataSet)

        ' Acest apel este solicitat de către Windows Form Designer.
        InitializeComponent()

        If selectLaUnClik = True Then

            ' cadImagine_MouseDown is already bound to MouseDoubleClick by its Handles clause.
            ' This adds a plain press, so a single click selects as well.
            AddHandler cadImagine.MouseDown, AddressOf cadImagine_MouseDown
        End If

        ' Adăugaţi cod de iniţializare dupa apelul InitializeComponent()
        _dt = dst

        ' InitParams creates the helper forms and the orbit object that later code uses.
        ' InitExtParam then wraps cadImagine and propGrid, which exist only after
        ' InitializeComponent.
        InitParams()
        InitExtParam()

        ' An unknown setting becomes "Normal" here, so scrieTextul, which tests only the three
        ' names, always finds a matching branch.
        If tipFormataretextACAD = "Majuscule" Then
            txtUltimaValoare.CharacterCasing = CharacterCasing.Upper
        ElseIf tipFormataretextACAD = "Minuscule" Then
            txtUltimaValoare.CharacterCasing = CharacterCasing.Lower
        Else
            tipFormataretextACAD = "Normal"
            txtUltimaValoare.CharacterCasing = CharacterCasing.Normal
        End If


    End Sub

    ''' <summary>
    ''' Resets the view flags and the scale, and creates the helper forms once for the life of the
    ''' form. The print form shares the layer form. useSelectEntity ends True because its last
    ''' assignment wins.
    ''' </summary>
    Private Sub InitParams()
        showLineWeight = False
        useSelectEntity = False
        useSHXFonts = False
        textVisible = True
        dimVisible = True
        useWinEllipse = False
        ' Previous scale equals the current scale, so the first Shift call leaves the position
        ' where it is (ratio 1).
        ImagePreviousScale = 1
        lngFile = ApplicationConstants.defaultstr
        Me.ImageScale = 1
        drawMode = True
        Me.PreviousPosition = New PointF
        orb3D = New CADImport.FaceModule.Orbit3D

        lForm = New CADImport.CADImportForms.LayerForm
        shxFrm = New CADImport.CADImportForms.SHXForm
        rasterSizeForm = New CADImport.CADImportForms.SetRasterSizeForm
        openFromWebForm = New CADImport.CADImportForms.OpenFileFromWebForm
        optForm = New CADImport.CADImportForms.OptionsForm()
        prtForm = New CADImport.Printing.PrintingForm()
        prtForm.LayerForm = lForm
        useDoubleBuffering = True
        useSelectEntity = True
    End Sub
    ''' <summary>
    ''' The ClipRect draws the rubber-band rectangle on cadImagine and starts in single-select mode.
    ''' Loading a file turns multi-select on. The wheel and scroll handlers are attached here
    ''' because they have no Handles clause.
    ''' </summary>
    Private Sub InitExtParam()
        clipRectangle = New CADImport.FaceModule.ClipRect(cadImagine)
        clipRectangle.MultySelect = False
        CADImport.FaceModule.CADImportFace.EntityPropertyGrid = propGrid
        AddHandler Me.cadImagine.MouseWheel, AddressOf CADImagineBoxMouseWheel
        AddHandler Me.cadImagine.ScrollEvent, AddressOf CADImagineBoxScroll
    End Sub

    ''' <summary>
    ''' Fills the layouts combo and selects the drawing's default layout, but only when that index
    ''' exists in the list.
    ''' </summary>
    Public Sub ViewLayouts()
        If cadImageFld IsNot Nothing Then
            cbLayouts.Items.Clear()
            For i = 0 To cadImageFld.LayoutsCount - 1
                cbLayouts.Items.Add(cadImageFld.GetLayoutName(i))
            Next
            If cbLayouts.Items.Count > cadImageFld.DefaultLayoutIndex Then
                ' Assigning SelectedIndex raises cbLayouts_SelectedIndexChanged when the index
                ' changes. That handler also sets the layout, recomputes the visible area and
                ' recentres the view at scale 1.
                cbLayouts.SelectedIndex = cadImageFld.DefaultLayoutIndex
                If Me.cbLayouts.SelectedIndex >= 0 Then
                    cadImageFld.SetCurrentLayout(Me.cbLayouts.SelectedIndex)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills the layer combo used by the search button and selects the first layer. A drawing with
    ''' no layers leaves it empty.
    ''' </summary>
    Private Sub IncarcaLayere()
        If cadImageFld IsNot Nothing Then
            cbLayere.Items.Clear()
            For i = 0 To cadImageFld.LayersCount - 1
                cbLayere.Items.Add(cadImageFld.GetLayerName(i))
            Next
            If cbLayere.Items.Count > 0 Then
                cbLayere.SelectedIndex = 0
            End If

        End If
    End Sub
    ''' <summary>
    ''' Leaves the outcome in dialogAcceptat for DeschideToolStripMenuItem_Click. On cancel, the
    ''' drawing already loaded gets its interaction settings back.
    ''' </summary>
    Public Sub ShowLoadFileDialog()
        ' Empties the layer list so that SetLayList, which fills only an empty list, rebuilds it
        ' for the new file.
        DeactCADImage()

        cadImagine.Enabled = False

        dialogAcceptat = (frmOpen.ShowDialog = DialogResult.OK)
        If Not dialogAcceptat Then
            If Not IsNothing(cadImageFld) Then
                cadImagine.Visible = True
                cadImagine.Enabled = True
                cadImageFld.SelectionMode = CADImport.SelectionEntityMode.Simple
                clipRectangle.MultySelect = True
                CADImport.ObjEntity.propGrid = propGrid
            End If

        Else
            cadImagine.Enabled = True
            LoadFile(frmOpen.FileName)

            clipRectangle.MultySelect = True
        End If
    End Sub

    ''' <summary>
    ''' Empties the layer form's list and detaches its item handler. SetLayList attaches the handler
    ''' again when it refills the list.
    ''' </summary>
    Private Sub DeactCADImage()
        lForm.LayerList.Clear()
        RemoveHandler Me.lForm.LayerList.SelectItemEvent, listItemSelectDel
    End Sub
    ''' <summary>
    ''' Disposes the previous image, resets scale and position, creates an image object suited to
    ''' the file extension and loads it from the web or from disk. It then applies the form's
    ''' options. Errors are shown in a message box and do not escape.
    ''' </summary>
    Public Sub LoadFile(ByVal fileName As String)
        If fileName IsNot Nothing Then
            ' The old image is disposed and cleared before the new one is created. If creation
            ' then throws, cadImageFld stays Nothing and only the cursor is restored.
            If cadImageFld IsNot Nothing Then
                cadImageFld.Dispose()
                cadImageFld = Nothing
                lForm.LayerList.Clear()
                RemoveHandler Me.lForm.LayerList.SelectItemEvent, listItemSelectDel
            End If

            Cursor = Cursors.WaitCursor
            Me.ImageScale = 1
            ImagePreviousScale = 1
            Me.Position = New PointF

            Try
                cadImageFld = CADImport.CADImage.CreateImageByExtension(fileName)
            Catch ex As Exception
                MessageBox.Show(String.Format("[{0}] {1}", ex.Message, ex.StackTrace), ApplicationConstants.msgBoxDebugCaption, _
                     MessageBoxButtons.OK)
            End Try
            ' Raster images draw through a control reference, so the drawing box is handed to
            ' them.
            If TypeOf cadImageFld Is CADImport.RasterImage.CADRasterImage Then
                DirectCast(cadImageFld, CADImport.RasterImage.CADRasterImage).Control = cadImagine
            End If
        End If
        If Not cadImageFld Is Nothing Then
            Try
                ' SHX font paths are set before loading so that text using those fonts can resolve
                ' them.
                cadImageFld.SHXSearchPaths = shxFrm.SHXPaths
                If CADImport.CADConst.IsWebPath(fileName) Then
                    cadImageFld.LoadFromWeb(fileName)
                Else
                    cadImageFld.LoadFromFile(fileName)
                End If
            Catch ex As Exception
                MessageBox.Show(String.Format("[{0}] {1}", ex.Message, ex.StackTrace), ApplicationConstants.msgBoxDebugCaption, _
                     MessageBoxButtons.OK)
            End Try
        End If
        ' Remembers the folder of the last file in a shared field of the library.
        CADImport.CADImage.LastLoadedFilePath = System.IO.Path.GetDirectoryName(fileName)
        If cadImageFld IsNot Nothing Then
            SetCADImageOptions()
        Else
            Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Runs after each successful load. It sets the drawing options, links the image to the orbit
    ''' object, the layout and layer combos, the layer form, the property-grid entities and the
    ''' print form, and then sizes the view.
    ''' </summary>
    Public Sub SetCADImageOptions()
        cadImageFld.IsShowLineWeight = False
        ' Line weight follows showLineWeight, which is then cleared, so the next load starts
        ' without it.
        cadImageFld.IsShowLineWeight = showLineWeight
        showLineWeight = False

        cadImageFld.UseDoubleBuffering = useDoubleBuffering
        useSelectEntity = True
        cadImageFld.SelectionMode = CADImport.SelectionEntityMode.Simple

        orb3D.CADImage = cadImageFld
        ' The orbit is attached but hidden and disabled. Panning and starting a rubber band both
        ' check orb3D.Visible before they act.
        orb3D.Visible = False
        Me.orb3D.Disable3dOrbit()
        Me.ViewLayouts()
        Me.IncarcaLayere()
        cadImageFld.IsDraw3DAxes = False
        Cursor = Cursors.Default

        Me.SetLayList()
        ' Entities read the image and the layer names through shared fields, so these must point
        ' at the current drawing.
        CADImport.ObjEntity.cadImage = cadImageFld
        prtForm.Image = cadImageFld
        ' Computes VisibleAreaSize from the drawing's proportions. Without it, ImageRectangleF
        ' would keep the size from the previous file.
        DoResize()

    End Sub

    ''' <summary>
    ''' Adds up the dimensions on one layer, optionally only those whose text starts with a search
    ''' string. It selects the whole drawing and reads the selection back from the property grid.
    ''' Each match goes through preluareValoareEntitateCautare, and the collected numbers are
    ''' written once as a sum.
    ''' </summary>
    Private Sub cautaInToateEntitatile(ByVal strCautare As String, ByVal laerul As String)
        Dim pozInLayList As Integer
        For i = 0 To cadImageFld.LayersCount - 1
            Dim lay As String = cadImageFld.GetLayerName(i)
            If lay.ToLower = laerul.ToLower Then
                pozInLayList = i
            End If

        Next
        ' Selecting the drawing's full extents selects all its entities. The property grid's
        ' SelectedObject then lists them late-bound through entitiesTypeList.
        cadImageFld.MultipleSelect(cadImageFld.Extents, True, False)
        Dim ob1 As Object = CADImport.FaceModule.CADImportFace.EntityPropertyGrid.SelectedObject
        ' While this is True, setValoare collects numbers in arrValori instead of writing them to
        ' the box.
        selectieMultipla = True
        ' With no search text, every dimension (Name "DIMENSION") on the layer is taken. Otherwise
        ' only the dimensions whose text starts with strCautare,
        ' ignoring case, are taken.
        If strCautare = "" Then
            For Each eObj As CADImport.ObjEntity In ob1.entitiesTypeList
                If eObj.Name = "DIMENSION" Then
                    Dim oc As Object = eObj
                    Dim lay As String = eObj.Layer
                    ' A layer name holding "@" is compared only on its part before the first "@",
                    ' trimmed and ignoring case, so "Cote @x" matches the layer "cote".
                    If lay.Contains("@") Then
                        If lay.Substring(0, lay.IndexOf("@")).Trim.ToLower = laerul.ToLower Then
                            preluareValoareEntitateCautare(eObj)
                        End If
                    Else
                        If lay.ToLower = laerul.ToLower Then
                            preluareValoareEntitateCautare(eObj)
                        End If
                    End If
                End If
            Next

        Else
            For Each eObj As CADImport.ObjEntity In ob1.entitiesTypeList
                If eObj.Name = "DIMENSION" Then
                    Dim oc As Object = eObj
                    Dim cauguta As Boolean = False
                    Dim objDim As CADImport.ObjDimension = eObj
                    Dim valoarecale As String = objDim.Text
                    ' Dimension text up to and including the first ";" is dropped, so "abc;L=120"
                    ' becomes "L=120".
                    If valoarecale.Contains(";") Then
                        valoarecale = valoarecale.Remove(0, valoarecale.IndexOf(";") + 1)
                    End If
                    ' Finds the first number in the text, with a dot or a comma as the decimal
                    ' mark. A dimension counts only when it holds a number and its text starts
                    ' with the search string. With the search "L", "L=120" matches and "120" does
                    ' not.
                    Dim reg As New Regex("(?<num>\d+[.,]\d*|\d+|[.,]\d+)")
                    Dim mtc As Match = reg.Match(valoarecale)
                    Dim strNumar As String = mtc.Value
                    Dim NumarString As String = valoarecale
                    Dim ins As String = ""
                    If strNumar <> "" Then
                        ins = NumarString.Replace(strNumar, "")
                        If Not NumarString.ToLower.StartsWith(strCautare.ToLower) Then

                        Else
                            cauguta = True
                        End If
                        If cauguta Then
                            Dim lay As String = eObj.Layer
                            If lay.Contains("@") Then
                                If lay.Substring(0, lay.IndexOf("@")).Trim.ToLower = laerul.ToLower Then
                                    preluareValoareEntitateCautare(eObj)
                                End If
                            Else
                                If lay.ToLower = laerul.ToLower Then
                                    preluareValoareEntitateCautare(eObj)
                                End If
                            End If
                        End If


                    End If

                End If
            Next

        End If
        selectieMultipla = False
        ' When nothing matched, the sum is 0 and "0" is still written to the box.
        Dim suma As Double = arrValori.Sum()
        concatValoare(suma)
        arrValori.Clear()
    End Sub
    Private Sub scoateStr()

    End Sub
    ''' <summary>
    ''' Fills the layer form only when its list is empty and an image is loaded. It makes four
    ''' columns (name, visible, freeze, colour) and adds four items per layer in column order. It
    ''' also fills the shared ObjEntity.LayersList by layer index.
    ''' </summary>
    Private Sub SetLayList()
        If lForm.LayerList.Items.Count = 0 AndAlso cadImageFld IsNot Nothing Then
            CADImport.ObjEntity.LayersList = New String(cadImageFld.LayersCount - 1) {}

            lForm.LayerList.Columns.Add(New CADImport.FaceModule.ListHeader(ApplicationConstants.headstr1, _
                ApplicationConstants.namestr, 0))
            lForm.LayerList.Columns.Add(New CADImport.FaceModule.ListHeader(ApplicationConstants.headstr2, _
                ApplicationConstants.visiblestr, 0))
            lForm.LayerList.Columns.Add(New CADImport.FaceModule.ListHeader(ApplicationConstants.headstr4, _
                ApplicationConstants.freezestr, 0))
            lForm.LayerList.Columns.Add(New CADImport.FaceModule.ListHeader(ApplicationConstants.headstr3, _
                ApplicationConstants.colorstr, 0))

            For i As Integer = 0 To cadImageFld.LayersCount - 1
                Dim name As String = cadImageFld.GetLayerName(i)
                Dim color As System.Drawing.Color = cadImageFld.GetLayerColor(i)
                CADImport.ObjEntity.LayersList(i) = name
                AddRecordToLayerList(name, color, cadImageFld.GetLayerVisible(i), cadImageFld.GetLayerFreeze(i))
            Next

            lForm.LayerList.SetAutoSize()

            ' Reattaches the item handler that DeactCADImage and LoadFile detach.
            AddHandler lForm.LayerList.SelectItemEvent, listItemSelectDel
        End If
    End Sub


    ''' <summary>
    ''' Adds one row of the layer list as four consecutive items matching the four columns. The
    ''' image indexes 7 or 8 and 3 or 4 pick the icon for each state from the list's images.
    ''' </summary>
    Private Sub AddRecordToLayerList(ByVal name As String, ByVal color As System.Drawing.Color, _
        ByVal visible As Boolean, ByVal freeze As Boolean)


        Dim item As CADImport.FaceModule.ListItem

        item = New CADImport.FaceModule.ListItem()
        item.Text = name
        Me.lForm.LayerList.Items.Add(item)


        item = New CADImport.FaceModule.ListItem()
        If visible Then
            item.ImageIndex = 7
        Else
            item.ImageIndex = 8
        End If
        Me.lForm.LayerList.Items.Add(item)


        item = New CADImport.FaceModule.ListItem()
        If freeze Then
            item.ImageIndex = 3
        Else
            item.ImageIndex = 4
        End If
        Me.lForm.LayerList.Items.Add(item)


        item = New CADImport.FaceModule.ListItem()
        item.DrawColorRect = True
        item.BackColor = color
        Me.lForm.LayerList.Items.Add(item)
    End Sub
    ''' <summary>
    ''' Moves the image opposite to the scrollbar change. For example, a vertical change from 20 to
    ''' 30 lowers TopImagePosition by 10.
    ''' </summary>
    Private Sub CADImagineBoxScroll(ByVal sender As System.Object, ByVal e As CADImport.FaceModule.ScrollEventArgsExt)
        ' When both values are 0 and the thumb is not being dragged, NewValue becomes -5, so the
        ' image moves 5 pixels down or right.
        If e.NewValue = 0 AndAlso e.OldValue = 0 AndAlso e.Type <> ScrollEventType.ThumbPosition Then
            e.NewValue = -5
        End If
        If e.ScrollOrientation = CADImport.FaceModule.ScrollOrientation.VerticalScroll Then
            Me.TopImagePosition -= e.NewValue - e.OldValue
        End If
        If e.ScrollOrientation = CADImport.FaceModule.ScrollOrientation.HorizontalScroll Then
            Me.LeftImagePosition -= (e.NewValue - e.OldValue)
        End If
        Me.cadImagine.Invalidate()
    End Sub
    ''' <summary>
    ''' Wheel down zooms out by 0.7 and wheel up zooms in by 1.3. Shift then keeps the point under
    ''' the last mouse position fixed on screen.
    ''' </summary>
    Private Sub CADImagineBoxMouseWheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Delta < 0 Then
            Me.Zoom(0.7)
        Else
            Me.Zoom(1.3)
        End If
        Me.Shift()
    End Sub

    Private Sub cadImagine_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles cadImagine.Paint
        If (cadImageFld IsNot Nothing) Then
            Me.DrawCADImage(e.Graphics)

        End If
    End Sub

    ''' <summary>
    ''' Only repaints. VisibleAreaSize keeps the value from the last DoResize.
    ''' </summary>
    Private Sub cadImagine_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles cadImagine.Resize

        Me.cadImagine.Invalidate()
    End Sub
    ''' <summary>
    ''' Pans while the right button is held and keeps PreviousPosition current as the zoom anchor.
    ''' </summary>
    Private Sub cadImagine_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cadImagine.MouseMove
        If (Not cadImagine.Focused) Then
            ' Focus is taken on hover so that the KeyUp handler on cadImagine receives keyboard
            ' input.
            cadImagine.Focus()
        End If
        If (Me.cadImageFld IsNot Nothing) Then
            Me.cadImagine.Cursor = Cursors.Cross
            If (detRMouseDown AndAlso Not Me.orb3D.Visible) Then

                ' The image follows the mouse. For example, cX 50 and a move to x 60 raise
                ' LeftImagePosition by 10.
                Me.LeftImagePosition -= cX - e.X
                Me.TopImagePosition -= cY - e.Y
                cX = e.X
                cY = e.Y
                Me.cadImagine.Invalidate()

            End If
            ' Shift uses this point as the fixed point when the scale changes.
            Me.PreviousPosition = New PointF(e.X, e.Y)
            Dim p As CADImport.DPoint = Me.GetRealPoint(e.X, e.Y)
        End If
    End Sub

    ''' <summary>
    ''' Each press clears the selection, sets single selection and turns double buffering off. Left
    ''' or middle picks the entity under the cursor and reads its values. Right starts a pan. A
    ''' press that picks nothing starts a rubber-band rectangle, unless one is active or the orbit
    ''' is shown.
    ''' </summary>
    Private Sub cadImagine_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cadImagine.MouseDoubleClick
        If cadImageFld IsNot Nothing Then
            cadImageFld.ClearSelection()
            entitateSelectata = New CADImport.ObjEntity
            cadImageFld.SelectionMode = CADImport.SelectionEntityMode.Simple
            clipRectangle.MultySelect = True
            Dim ob As New Dictionary(Of CADImport.ObjEntity, CADImport.ObjEntity)
            useDoubleBuffering = False
            cadImageFld.UseDoubleBuffering = False
            If (e.Button = Windows.Forms.MouseButtons.Left OrElse e.Button = Windows.Forms.MouseButtons.Middle) Then

                If (Me.cadImageFld.SelectionMode = CADImport.SelectionEntityMode.Simple AndAlso useSelectEntity) Then
                    If Me.cadImageFld.Select(e.X, e.Y) Then
                        ' Only the selected entity's region is repainted.
                        Me.cadImagine.Invalidate(Me.cadImageFld.GetSelectEntityRegion(Me.cadImagine.ClientRectangle))

                        SelectareEntitate()
                        ' Return skips starting the rubber band after a successful pick.
                        Return
                    Else
                        Me.cadImagine.Invalidate(Me.cadImageFld.GetSelectEntityRegion(Me.cadImagine.ClientRectangle))
                    End If


                End If
            ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
                Form.ActiveForm.Cursor = Cursors.Hand
                cX = e.X
                cY = e.Y

                ' Stays True until MouseUp. MouseMove pans only while it is set.
                Me.detRMouseDown = True

                Return
            End If
            If Not clipRectangle.Enabled Then
                If Not (Me.cadImageFld Is Nothing) AndAlso Me.orb3D.Visible = False Then
                    clipRectangle.EnableRect(CADImport.FaceModule.RectangleType.ImageRect, New Rectangle(e.X, e.Y, 0, 0))
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Ends a pan. A rubber band larger than 5 pixels in both directions either selects the
    ''' entities inside it or zooms into it.
    ''' </summary>
    Private Sub cadImagine_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cadImagine.MouseUp

        detRMouseDown = False
        Me.cadImagine.Cursor = Cursors.Default


        If clipRectangle.Enabled AndAlso clipRectangle.Type = CADImport.FaceModule.RectangleType.ImageRect Then
            Dim clientRect As Rectangle = clipRectangle.ClientRectangle
            If clientRect.Width > 5 Then
                If clipRectangle.ClientRectangle.Height > 5 Then
                    ' MultipleSelect handles the rectangle whenever the selection mode is Simple.
                    ' Every load and press in this form sets that mode, so the zoom branch runs
                    ' only for other modes and only up to a scale of 1000.
                    If MultipleSelect() Then

                    ElseIf ImageScale <= 1000.0F Then


                        ' The zoom factor is the smaller of the two ratios. A visible area of
                        ' 800x400 and a rectangle of 200x200 give zx 4 and zy 2, so the zoom is 2.
                        Dim zx As Single = VisibleAreaSize.Width / clipRectangle.ClientRectangle.Width
                        Dim zy As Single = VisibleAreaSize.Height / clipRectangle.ClientRectangle.Height
                        If (zx > zy) Then
                            zx = zy
                        End If
                        Me.LeftImagePosition += clipRectangle.ClientRectangle.Width / 2
                        Me.TopImagePosition += clipRectangle.ClientRectangle.Height / 2
                        Me.Zoom(zx)

                    End If
                End If
            End If

        End If
    End Sub
    ''' <summary>
    ''' Converts the rubber-band corners to drawing coordinates, selects the entities inside,
    ''' repaints that region and reads their values. It returns False without doing anything when
    ''' the selection mode is not Simple.
    ''' </summary>
    Private Function MultipleSelect() As Boolean
        If cadImageFld.SelectionMode = CADImport.SelectionEntityMode.Simple Then
            Dim x1 As Integer = clipRectangle.ClientRectangle.Left
            Dim y1 As Integer = clipRectangle.ClientRectangle.Top
            Dim dp1 As CADImport.DPoint = GetRealPoint(x1, y1)
            Dim dp2 As CADImport.DPoint = GetRealPoint(clipRectangle.ClientRectangle.Right, clipRectangle.ClientRectangle.Bottom)
            Dim rect As New CADImport.DRect(dp1.X, dp1.Y, dp2.X, dp2.Y)

            With cadImageFld
                Dim rg As Region = .GetSelectEntityRegion(New Rectangle(x1, y1, clipRectangle.ClientRectangle.Width, clipRectangle.ClientRectangle.Height))
                cadImageFld.MultipleSelect(rect, True, True)
                Me.cadImagine.Invalidate(rg)
                rg.Dispose()
            End With

            SelectareEntitate()
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Multiplies the scale by the factor, with a floor of 0.005: 0.006 times 0.7 gives 0.0042,
    ''' which becomes 0.005. Position is corrected later by Shift, either in the wheel handler or on
    ''' the next paint.
    ''' </summary>
    Public Sub Zoom(ByVal i As Single)
        If (Not cadImageFld Is Nothing) Then
            Me.ImageScale = Me.ImageScale * i
            If (Me.ImageScale < 0.005) Then
                Me.ImageScale = 0.005
            End If
            Me.cadImagine.Invalidate()
        End If
    End Sub

    ''' <summary>
    ''' Maps a pixel in the box to drawing coordinates using the current image rectangle, so the
    ''' result depends on the current scale and position.
    ''' </summary>
    Friend Function GetRealPoint(ByVal x As Integer, ByVal y As Integer) As CADImport.DPoint
        Dim nr As RectangleF = Me.ImageRectangleF
        Return CADImport.CADConst.GetRealPoint(x, y, cadImageFld, nr)
    End Function
    ''' <summary>
    ''' On every paint, applies any pending scale change through Shift, sizes and scrolls the
    ''' virtual area to the image rectangle and draws the image into it. Errors are shown in a
    ''' message box instead of leaving the Paint handler.
    ''' </summary>
    Public Sub DrawCADImage(ByVal gr As System.Drawing.Graphics)
        Try
            Me.Shift()
            Dim rect As RectangleF = Me.ImageRectangleF
            Me.SetSizePictureBox(New Size(rect.Width, rect.Height))
            Me.SetPictureBoxPosition(Me.Position)
            Me.cadImageFld.Draw(gr, rect, cadImagine)
        Catch ex As Exception
            MessageBox.Show(String.Format("[{0}] {1}", ex.Message, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the anchor point PreviousPosition fixed on screen when the scale changes: offset =
    ''' anchor - (anchor - offset) * scale / previous scale. With an anchor at x 100, a left edge of
    ''' 0 and a scale going from 1 to 1.3, the left edge becomes -30. Setting the previous scale
    ''' afterwards makes repeated calls harmless.
    ''' </summary>
    Private Sub Shift()
        Me.LeftImagePosition = Me.PreviousPosition.X - ((Me.PreviousPosition.X - Me.LeftImagePosition) * Me.ImageScale) / Me.ImagePreviousScale
        Me.TopImagePosition = Me.PreviousPosition.Y - ((Me.PreviousPosition.Y - Me.TopImagePosition) * Me.ImageScale) / Me.ImagePreviousScale
        Me.ImagePreviousScale = Me.ImageScale
    End Sub
    ''' <summary>
    ''' When the image extends past the box and fits it in at least one direction, the virtual size
    ''' is stretched by the offset. For example, a box 800 wide with the image at x -100 gets a
    ''' virtual width of 900.
    ''' </summary>
    Public Sub SetSizePictureBox(ByVal sz As Size)
        If (Me.pos.X < 0 OrElse Me.pos.Y < 0 OrElse Me.pos.X + sz.Width > Me.cadImagine.Width OrElse Me.pos.Y + sz.Height > Me.cadImagine.Height) Then

            If Me.SizeEqualSizeImageAndPictBox Then


                If (Me.pos.X < 0) Then
                    sz.Width = Me.cadImagine.Width - CInt(Me.pos.X)
                End If
                If (Me.pos.Y < 0) Then
                    sz.Height = Me.cadImagine.Height - CInt(Me.pos.Y)
                End If

                If (Me.pos.X + sz.Width > Me.cadImagine.Width) Then
                    sz.Width = Me.cadImagine.Width + CInt(Me.pos.X)
                End If
                If (Me.pos.Y + sz.Height > Me.cadImagine.Height) Then
                    sz.Height = Me.cadImagine.Height + CInt(Me.pos.Y)
                End If
            End If
        End If
        Me.cadImagine.SetVirtualSizeNoInvalidate(sz)
    End Sub

    ''' <summary>
    ''' Converts the image offset into a scroll position. A negative offset becomes its absolute
    ''' value and a positive one becomes 0, clamped to the virtual size: x -150 scrolls to 150 and x
    ''' 30 to 0.
    ''' </summary>
    Private Sub SetPictureBoxPosition(ByVal value As PointF)
        Dim nx, ny As Integer
        If value.X > 0 Then
            nx = 0
        Else
            nx = CInt(Math.Abs(value.X))
        End If

        If (nx > Me.cadImagine.VirtualSize.Width) Then
            nx = Me.cadImagine.VirtualSize.Width
        End If

        If value.Y > 0 Then
            ny = 0
        Else
            ny = CInt(Math.Abs(value.Y))
        End If
        If (ny > Me.cadImagine.VirtualSize.Height) Then
            ny = Me.cadImagine.VirtualSize.Height
        End If

        Me.cadImagine.SetPositionNoInvalidate(New Point(nx, ny))
    End Sub

    ''' <summary>
    ''' True when the image is no larger than the box in width or in height.
    ''' </summary>
    Private Function SizeEqualSizeImageAndPictBox() As Boolean
        Dim sz As SizeF = Me.ImageRectangleF.Size
        If (sz.Width <= Me.cadImagine.Size.Width) OrElse (sz.Height <= Me.cadImagine.Height) Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Reads the property grid's selection late-bound. When the first object reports more than one
    ''' entity, each member is read with the totals collected and the sum written once. When the
    ''' first object reports one entity or fewer, nothing is read.
    ''' </summary>
    Private Sub SelectareEntitate()

        Dim entitati As Object = CADImport.FaceModule.CADImportFace.EntityPropertyGrid.SelectedObjects
        If Not IsNothing(entitati) Then
            If entitati.length > 0 Then
                Try
                    If entitati(0).CountEntities > 1 Then
                        selectieMultipla = True
                        arrValori.Clear()

                        For Each i As Object In entitati(0).EntitiesTypeList()
                            preluareValoareEntitate(i)

                        Next

                        selectieMultipla = False
                        Dim suma As Double = arrValori.Sum()
                        concatValoare(suma)
                        arrValori.Clear()
                    End If
                Catch ex As Exception
                    For Each i As Object In entitati
                        preluareValoareEntitate(i)
                    Next
                End Try
            End If

        End If


    End Sub
    ''' <summary>
    ''' Search variant of preluareValoareEntitate. Line lengths are rounded to
    ''' SetariFormatare.NumarZecimalePretUnitar places, and non-numeric dimension text gets a "+"
    ''' before it. A selected block shows a message, and MText empties the box before its text is
    ''' written.
    ''' </summary>
    Private Sub preluareValoareEntitateCautare(ByVal ob As Object)
        Dim typ As String = ob.GetType.FullName
        ' The check compares the exact runtime type name, so derived types match no branch and are
        ' ignored.
        If typ = "CADImport.ObjLine" Then
            Dim lungm As Double = 0
            Dim obLinie As CADImport.ObjLine = ob
            ' Vertical and horizontal lines use the coordinate difference, and other lines use the
            ' Pythagorean length. The sign is dropped afterwards, so a line from (0,0) to (3,4)
            ' gives 5.
            If obLinie.BeginPoint.X = obLinie.EndPoint.X Then
                lungm = (obLinie.EndPoint.Y - obLinie.BeginPoint.Y)
            ElseIf obLinie.BeginPoint.Y = obLinie.EndPoint.Y Then
                lungm = (obLinie.EndPoint.X - obLinie.BeginPoint.X)

            ElseIf (obLinie.BeginPoint.X <> obLinie.EndPoint.X) AndAlso (obLinie.BeginPoint.Y <> obLinie.EndPoint.Y) Then
                lungm = Math.Sqrt((Math.Abs((obLinie.EndPoint.X - obLinie.BeginPoint.X)) ^ 2) + (Math.Abs((obLinie.EndPoint.Y - obLinie.BeginPoint.Y)) ^ 2))

            End If
            If lungm < 0 Then lungm = lungm * -1
            setValoare(System.Math.Round(lungm, GarneTo.Utilitare.SetariFormatare.NumarZecimalePretUnitar))

        ElseIf typ = "CADImport.ObjPolyline" Then
            Dim ob_Poly As CADImport.ObjPolyline = ob
            Dim points As New List(Of CADImport.Point3D)
            Dim lungimi As New List(Of Double)
            Dim listLinii As New List(Of LinieIntern)
            ' Each pair of consecutive vertices gives one segment. A closed polyline also joins
            ' the last vertex back to the first, so a square of side 2 gives 8 when closed and 6
            ' when open.
            For Each vert As CADImport.Vertex3D In ob_Poly.Vertexes
                points.Add(vert.Point)
            Next
            Dim i As Integer
            For i = 0 To points.Count - 1
                Dim p_start As CADImport.Point3D = Nothing
                Dim p_final As CADImport.Point3D = Nothing
                If ob_Poly.Closed Then
                    If i <> points.Count - 1 Then
                        p_start = points(i)
                        p_final = points(i + 1)
                        ' LinieIntern's parameters are named Xmax, Ymax, Xmin, Ymin but receive
                        ' start X, start Y, end X, end Y. calculLinie therefore gets end X, start
                        ' X, end Y, start Y, and since length ignores direction the result is the
                        ' segment length.
                        Dim newLinie As LinieIntern = (New LinieIntern(p_start.X, p_start.Y, p_final.X, p_final.Y))
                        listLinii.Add(newLinie)
                    Else
                        p_start = points(i)
                        p_final = points(0)
                        Dim newLinie As LinieIntern = (New LinieIntern(p_start.X, p_start.Y, p_final.X, p_final.Y))
                        listLinii.Add(newLinie)
                    End If
                Else
                    If i <> points.Count - 1 Then
                        p_start = points(i)
                        p_final = points(i + 1)
                        Dim newLinie As LinieIntern = (New LinieIntern(p_start.X, p_start.Y, p_final.X, p_final.Y))
                        listLinii.Add(newLinie)
                    End If
                End If

            Next
            For Each linbIntern As LinieIntern In listLinii
                lungimi.Add(calculLinie(linbIntern.Xmin, linbIntern.Xmax, _
                                                  linbIntern.Ymin, linbIntern.Ymax))
            Next
            ' Both branches write the sum of the segment lengths.
            If ob_Poly.Closed = False Then
                Dim comment As String = "poligon deschis, se preia suma lungimilor liniilor acestuia"
                Dim sumLungimi As Double = lungimi.Sum()
                setValoare(sumLungimi)
            Else
                Dim sumLungimi As Double = lungimi.Sum()
                setValoare(sumLungimi)
            End If


        ElseIf typ = "CADImport.ObjDimension" Then
            Dim ob_dim As CADImport.ObjDimension = ob
            Dim str As String = ob_dim.Text
            If str.Contains(";") Then
                str = str.Remove(0, str.IndexOf(";") + 1)
            End If
            ' A plain number such as "120" goes through setValoare as a number. Text such as
            ' "L=120" is written as text.
            If IsNumeric(str) Then
                setValoare(str)
            Else
                concatValoare("+")
                concatValoare(str)
            End If

        ElseIf typ = "CADImport.ObjInsert" Then
            MessageBox.Show("aveti un bloc selectat, valorile atributelor blocului nu vor fi preluate")
        ElseIf typ = "CADImport.ObjMText" Then
            Dim ob_mtext As CADImport.ObjMText = ob
            Dim arrStr As ArrayList = ob_mtext.Texts
            ' The box is emptied before the MText pieces are written, so the MText replaces the
            ' current expression.
            txtUltimaValoare.Text = ""
            Dim newStr As String = ""
            ' MText pieces are joined with no separator.
            For Each mText As String In arrStr
                newStr = newStr & mText


            Next

            concatValoare(newStr)
        ElseIf typ = "CADImport.ObjText" Then
            Dim obText As CADImport.ObjText = ob
            Dim strText As String = obText.Text
            concatValoare(strText)
        ElseIf typ = "CADImport.ObjEntity" Then
            Dim objent As CADImport.ObjEntity = ob
        End If
    End Sub
    ''' <summary>
    ''' Turns one selected entity into a value. Lines and polylines give a length and dimensions
    ''' give their number or text. MText and text give their text, and blocks are ignored. Numbers
    ''' go through setValoare and text through concatValoare.
    ''' </summary>
    Private Sub preluareValoareEntitate(ByVal ob As Object)
        Dim typ As String = ob.GetType.FullName
        If typ = "CADImport.ObjLine" Then
            Dim lungm As Double = 0
            Dim obLinie As CADImport.ObjLine = ob
            If obLinie.BeginPoint.X = obLinie.EndPoint.X Then
                lungm = (obLinie.EndPoint.Y - obLinie.BeginPoint.Y)
            ElseIf obLinie.BeginPoint.Y = obLinie.EndPoint.Y Then
                lungm = (obLinie.EndPoint.X - obLinie.BeginPoint.X)

            ElseIf (obLinie.BeginPoint.X <> obLinie.EndPoint.X) AndAlso (obLinie.BeginPoint.Y <> obLinie.EndPoint.Y) Then
                lungm = Math.Sqrt((Math.Abs((obLinie.EndPoint.X - obLinie.BeginPoint.X)) ^ 2) + (Math.Abs((obLinie.EndPoint.Y - obLinie.BeginPoint.Y)) ^ 2))

            End If
            If lungm < 0 Then lungm = lungm * -1
            ' Rounded to nrZecimale places here. setValoare rounds again to two places, so the
            ' result keeps at most two decimals.
            setValoare(System.Math.Round(lungm, nrZecimale))

        ElseIf typ = "CADImport.ObjPolyline" Then
            Dim ob_Poly As CADImport.ObjPolyline = ob
            Dim points As New List(Of CADImport.Point3D)
            Dim lungimi As New List(Of Double)
            Dim listLinii As New List(Of LinieIntern)
            For Each vert As CADImport.Vertex3D In ob_Poly.Vertexes
                points.Add(vert.Point)
            Next
            Dim i As Integer
            For i = 0 To points.Count - 1
                Dim p_start As CADImport.Point3D = Nothing
                Dim p_final As CADImport.Point3D = Nothing
                If ob_Poly.Closed Then
                    If i <> points.Count - 1 Then
                        p_start = points(i)
                        p_final = points(i + 1)
                        Dim newLinie As LinieIntern = (New LinieIntern(p_start.X, p_start.Y, p_final.X, p_final.Y))
                        listLinii.Add(newLinie)
                    Else
                        p_start = points(i)
                        p_final = points(0)
                        Dim newLinie As LinieIntern = (New LinieIntern(p_start.X, p_start.Y, p_final.X, p_final.Y))
                        listLinii.Add(newLinie)
                    End If
                Else
                    If i <> points.Count - 1 Then
                        p_start = points(i)
                        p_final = points(i + 1)
                        Dim newLinie As LinieIntern = (New LinieIntern(p_start.X, p_start.Y, p_final.X, p_final.Y))
                        listLinii.Add(newLinie)
                    End If
                End If

            Next
            For Each linbIntern As LinieIntern In listLinii
                lungimi.Add(calculLinie(linbIntern.Xmin, linbIntern.Xmax, _
                                                  linbIntern.Ymin, linbIntern.Ymax))
            Next
            If ob_Poly.Closed = False Then
                Dim comment As String = "poligon deschis, se preia suma lungimilor liniilor acestuia"
                Dim sumLungimi As Double = lungimi.Sum()
                setValoare(sumLungimi)
            Else
                Dim sumLungimi As Double = lungimi.Sum()
                setValoare(sumLungimi)
            End If


        ElseIf typ = "CADImport.ObjDimension" Then
            Dim ob_dim As CADImport.ObjDimension = ob
            Dim str As String = ob_dim.Text
            If str.Contains(";") Then
                str = str.Remove(0, str.IndexOf(";") + 1)
            End If
            If IsNumeric(str) Then
                setValoare(str)
            Else
                ' Unlike the search variant, no "+" is written before non-numeric dimension text.
                concatValoare(str)
            End If

        ElseIf typ = "CADImport.ObjInsert" Then

        ElseIf typ = "CADImport.ObjMText" Then
            Dim ob_mtext As CADImport.ObjMText = ob
            Dim arrStr As ArrayList = ob_mtext.Texts
            Dim newStr As String = ""
            For Each mText As String In arrStr
                newStr = newStr & mText


            Next
            concatValoare(newStr)
        ElseIf typ = "CADImport.ObjText" Then
            Dim obText As CADImport.ObjText = ob
            Dim strText As String = obText.Text
            concatValoare(strText)
        ElseIf typ = "CADImport.ObjEntity" Then
            Dim objent As CADImport.ObjEntity = ob
        End If
    End Sub
    ''' <summary>
    ''' Length of a segment given as start and end X, then start and end Y. The result is never
    ''' negative: X from 1 to 4 and Y from 1 to 5 give 5.
    ''' </summary>
    Private Function calculLinie(ByVal Xinceput As Double, ByVal Xsfarsit As Double, ByVal _
        Yinceput As Double, ByVal Ysfarsit As Double) As Double
        Dim lungm As Double = 0
        If Xinceput = Xsfarsit Then
            lungm = (Ysfarsit - Yinceput)
        ElseIf Yinceput = Ysfarsit Then
            lungm = (Xsfarsit - Xinceput)

        ElseIf (Xinceput <> Xsfarsit) AndAlso (Yinceput <> Ysfarsit) Then
            lungm = Math.Sqrt((Math.Abs((Xsfarsit - Xinceput)) ^ 2) + (Math.Abs((Ysfarsit - Yinceput)) ^ 2))

        End If
        If lungm < 0 Then lungm = lungm * -1
        Return lungm
    End Function
    ''' <summary>
    ''' Rounds to two places and converts to text in the current culture, so 12.3456 becomes 12.35
    ''' with the local decimal mark. The value is collected during a multi-selection or while Shift
    ''' is held, and written at once otherwise.
    ''' </summary>
    Private Sub setValoare(ByVal valoare As Double)
        Dim zZ As String = Math.Round(valoare, 2)
        If selectieMultipla Then
            arrValori.Add(zZ)
        Else

            If My.Computer.Keyboard.ShiftKeyDown Then
                arrValori.Add(zZ)
            Else
                concatValoare(zZ)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Common entry for text and sums. Callers also pass Doubles, which VB converts to text in the
    ''' current culture.
    ''' </summary>
    Private Sub concatValoare(ByVal valoare As String)
        Dim opa As String = OperatorAplicat
        addValoareLaString(valoare)

    End Sub
    ''' <summary>
    ''' Last operator chosen on the keypad or toolbar. addValoareLaString writes it in front of a
    ''' value that follows a digit.
    ''' </summary>
    Private OperatorAplicat As String = ""
    ''' <summary>
    ''' Releasing Shift writes the sum of the values picked while it was held. Any other key sets
    ''' tastaApasata first. A keypad operator only records OperatorAplicat and leaves that flag set,
    ''' so the next value is written without a prefix.
    ''' </summary>
    Private Sub frmCadImport_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cadImagine.KeyUp
        If e.KeyCode = Keys.ShiftKey Then
            Dim suma As Double = arrValori.Sum()
            concatValoare(suma)
            arrValori.Clear()
        Else
            tastaApasata = True
            Select Case e.KeyCode
                Case Keys.Subtract
                    OperatorAplicat = "-"
                Case Keys.Multiply
                    OperatorAplicat = "*"
                Case Keys.Add
                    OperatorAplicat = "+"

                Case Keys.Divide
                    OperatorAplicat = "/"

                Case Keys.Delete, Keys.Back
                    ' Delete and Backspace remove the last operator or the last operand.
                    stergereString()

                Case Else
                    ' A key name of one character, Shift aside, is a letter key. Its case follows Shift and
                    ' Caps Lock: either one alone gives upper case, and both together give lower
                    ' case.
                    If (e.KeyData And Not Keys.Shift).ToString.Length = 1 Then


                        If My.Computer.Keyboard.ShiftKeyDown AndAlso My.Computer.Keyboard.CapsLock Then
                            addValoareLaString(e.KeyCode.ToString.ToLower())
                        ElseIf My.Computer.Keyboard.ShiftKeyDown OrElse My.Computer.Keyboard.CapsLock Then
                            addValoareLaString(e.KeyCode.ToString.ToUpper())
                        Else
                            addValoareLaString(e.KeyCode.ToString.ToLower())
                        End If

                    ElseIf e.KeyData.ToString.Length = 2 AndAlso e.KeyData.ToString.StartsWith("D") OrElse _
                           e.KeyData.ToString.StartsWith("NumPad") Then

                        Dim nr As Integer
                        If e.KeyData.ToString.StartsWith("D") Then
                            nr = e.KeyData.ToString.Substring(1, 1)
                        Else
                            nr = e.KeyData.ToString.Substring(6, 1)
                        End If
                        addValoareLaString(nr)
                    End If
            End Select
        End If
    End Sub
    ''' <summary>
    ''' A box ending in an operator loses that character: "12+" becomes "12". Otherwise the last
    ''' operand after the last operator is cut: "12+30" becomes "12+". With no operator the box is
    ''' emptied. A minus sign inside a number counts as an operator.
    ''' </summary>
    Private Sub stergereString()
        If txtUltimaValoare.Text.EndsWith("+") OrElse txtUltimaValoare.Text.EndsWith("-") OrElse _
        txtUltimaValoare.Text.EndsWith("/") OrElse txtUltimaValoare.Text.EndsWith("*") Then
            If txtUltimaValoare.Text.Length > 1 Then
                txtUltimaValoare.Text = txtUltimaValoare.Text.Trim.Substring(0, txtUltimaValoare.Text.Trim.Length - 1)
            Else
                txtUltimaValoare.Text = ""
            End If
        ElseIf txtUltimaValoare.Text.Contains("+") OrElse txtUltimaValoare.Text.Contains("-") OrElse _
        txtUltimaValoare.Text.Contains("/") OrElse txtUltimaValoare.Text.Contains("*") Then
            stergePanaLaPrimulOperator()
        Else
            txtUltimaValoare.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Finds the rightmost of the four operators and keeps the text up to and including it, so
    ''' "3*4+5" becomes "3*4+". Without any operator, all indexes are -1 and the text is left
    ''' unchanged.
    ''' </summary>
    Private Sub stergePanaLaPrimulOperator()
        Dim plus As Integer = txtUltimaValoare.Text.LastIndexOf("+"c)
        Dim minus As Integer = txtUltimaValoare.Text.LastIndexOf("-"c)
        Dim inmultit As Integer = txtUltimaValoare.Text.LastIndexOf("*"c)
        Dim impartire As Integer = txtUltimaValoare.Text.LastIndexOf("/"c)
        Dim operatorul As String = ""

        If plus > minus AndAlso plus > inmultit AndAlso plus > impartire Then
            operatorul = "+"
        ElseIf minus > plus AndAlso minus > inmultit AndAlso minus > impartire Then
            operatorul = "-"
        ElseIf inmultit > impartire AndAlso inmultit > minus AndAlso inmultit > plus Then
            operatorul = "*"
        ElseIf impartire > inmultit AndAlso impartire > plus AndAlso impartire > minus Then
            operatorul = "/"
        End If

        If operatorul <> "" Then
            txtUltimaValoare.Text = txtUltimaValoare.Text.Substring(0, txtUltimaValoare.Text.LastIndexOf(operatorul) + 1)
        End If

    End Sub
    ''' <summary>
    ''' Set by each key or button. verificaOperator consumes it, so the operator prefix is skipped
    ''' once.
    ''' </summary>
    Private tastaApasata As Boolean = False
    ''' <summary>
    ''' Empty values are ignored. A value that would take the box past 100 characters is dropped
    ''' whole with a message: 98 characters plus "123" is refused.
    ''' </summary>
    Private Sub addValoareLaString(ByVal str As String)
        If str.Length = 0 Then
            Return
        End If
        If (txtUltimaValoare.Text.Length + str.Length) > 100 Then
            MessageBox.Show("Ati atins lungimea maxima a casetei de calcul")
            Return
        End If
        If operatorDefault Then


            If verificaOperator() Then
                scrieTextul(OperatorAplicat & str)
            Else
                scrieTextul(str)
            End If
        Else
            scrieTextul(str)
        End If


    End Sub
    ''' <summary>
    ''' Writes text according to bracket mode and casing. In bracket mode an empty box gets "(" +
    ''' text + ")". Otherwise the last character, the ")", is replaced by the text followed by ")",
    ''' so "(3)" plus "+4" gives "(3+4)".
    ''' </summary>
    Private Sub scrieTextul(ByVal str As String)

        If scrieIntreParanteze Then
            If txtUltimaValoare.Text = "" Then
                If tipFormataretextACAD = "Normal" Then
                    txtUltimaValoare.Text &= "(" & str & ")"
                ElseIf tipFormataretextACAD = "Majuscule" Then
                    txtUltimaValoare.Text &= "(" & str.ToUpper & ")"
                ElseIf tipFormataretextACAD = "Minuscule" Then
                    txtUltimaValoare.Text &= "(" & str.ToLower & ")"
                End If

            Else
                If tipFormataretextACAD = "Normal" Then
                    txtUltimaValoare.Text = txtUltimaValoare.Text.Substring(0, txtUltimaValoare.Text.Length - 1) & str & ")"
                ElseIf tipFormataretextACAD = "Majuscule" Then
                    txtUltimaValoare.Text = txtUltimaValoare.Text.Substring(0, txtUltimaValoare.Text.Length - 1) & str & ")".ToUpper
                ElseIf tipFormataretextACAD = "Minuscule" Then
                    txtUltimaValoare.Text = txtUltimaValoare.Text.Substring(0, txtUltimaValoare.Text.Length - 1) & str & ")".ToLower
                End If

            End If
        Else
            If tipFormataretextACAD = "Normal" Then
                txtUltimaValoare.Text &= str
            ElseIf tipFormataretextACAD = "Majuscule" Then
                txtUltimaValoare.Text &= str.ToUpper
            ElseIf tipFormataretextACAD = "Minuscule" Then
                txtUltimaValoare.Text &= str.ToLower
            End If
        End If


    End Sub
    ''' <summary>
    ''' True when the box ends in a digit, or in bracket mode when the character before the closing
    ''' ")" is a digit. A pending key or button press makes it return False once and clears the
    ''' flag. With OperatorAplicat "+", adding "5" turns "12" into "12+5".
    ''' </summary>
    Private Function verificaOperator() As Boolean
        If tastaApasata Then
            tastaApasata = False
            Return False
        End If
        Dim are_sens As Boolean = True
        ' An empty box never gets an operator prefix.
        If txtUltimaValoare.Text = "" Then
            Return False
        End If
        If scrieIntreParanteze Then

            If IsNumeric(txtUltimaValoare.Text.Substring(txtUltimaValoare.Text.Length - 2, 1)) Then

            Else
                are_sens = False
            End If
        Else
            If IsNumeric(txtUltimaValoare.Text.Substring(txtUltimaValoare.Text.Length - 1, 1)) Then


            Else
                are_sens = False
            End If
        End If



        Return are_sens
    End Function
    ''' <summary>
    ''' Adds a row to "dtSir". Type 1 gives Tip 0 with "+", type 2 gives Tip 1 with "-" and type 3
    ''' gives Tip 3 with a blank. Other types leave those columns unset. The row becomes the current
    ''' line and RandAdaugat is raised.
    ''' </summary>
    Private Sub addRandNOU(ByVal tipRand As Integer, ByVal sir As String)
        Dim newRow As System.Data.DataRow = _dt.Tables("dtSir").NewRow
        Select Case tipRand
            Case 1
                newRow("Tip") = 0
                ' Positions are 1-based: with 4 rows already present, the new row gets 5.
                newRow("Pozitie") = _dt.Tables("dtSir").Rows.Count + 1
                newRow("TipExplicat") = "+"
            Case 2
                newRow("Tip") = 1
                newRow("Pozitie") = _dt.Tables("dtSir").Rows.Count + 1
                newRow("TipExplicat") = "-"
            Case 3
                newRow("Tip") = 3
                newRow("Pozitie") = _dt.Tables("dtSir").Rows.Count + 1
                newRow("TipExplicat") = " "
        End Select

        newRow("Sir") = sir
        _dt.Tables("dtSir").Rows.Add(newRow)
        ' Accepts the changes of the whole DataSet, so every row, not only the new one, is marked
        ' unchanged.
        _dt.AcceptChanges()
        linieValoareCalculCantitate = newRow
        RaiseEvent RandAdaugat(newRow)
    End Sub
    ''' <summary>
    ''' Handles the digit, operator and brackets buttons. The brackets button writes "()" with
    ''' bracket mode still off, then turns it on, so later values go inside the brackets. Other
    ''' buttons set tastaApasata, which this same call consumes, so the button text is written with
    ''' no operator in front.
    ''' </summary>
    Private Sub tsbbutoane_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsb0.Click, tsb1.Click, tsb2.Click, tsb3.Click, tsb4.Click, tsb5.Click, tsb6.Click, tsb7.Click, tsb8.Click, tsb9.Click, _
    tsbPlus.Click, tsbMinus.Click, tsbImpartire.Click, tsbInmultit.Click, tabParanteze.Click

        If sender.name = "tabParanteze" Then
            addValoareLaString("()")
            scrieIntreParanteze = True
        Else
            If sender.name = tsbPlus.Name OrElse sender.name = tsbMinus.Name OrElse sender.name = _
            tsbImpartire.Name OrElse sender.name = tsbInmultit.Name Then
                ' Operator buttons also become the operator written before later picked values.
                OperatorAplicat = sender.text
            End If
            tastaApasata = True
            addValoareLaString(sender.text)

        End If
    End Sub
    ''' <summary>
    ''' Last right-button pan point, taken from cX and cY.
    ''' </summary>
    Public ReadOnly Property CurrentXClickPosition() As Integer
        Get
            Return cX
        End Get
    End Property
    Public ReadOnly Property CurrentYClickPosition() As Integer
        Get
            Return cY
        End Get
    End Property
    ''' <summary>
    ''' True from a right-button press until MouseUp. MouseMove pans only while it is set.
    ''' </summary>
    Private detRMouseDown As Boolean

    Private orb3D As CADImport.FaceModule.Orbit3D
    Private trvPanel As System.Windows.Forms.Panel


    Private old_Pos As PointF

    ''' <summary>
    ''' Top-left corner of the image in box pixels. It goes negative when the image is shifted left
    ''' or up.
    ''' </summary>
    Private pos As PointF
    ''' <summary>
    ''' Scale at the last Shift call. Shift compares it with sc to keep the anchor point fixed.
    ''' </summary>
    Private prev_sc As Single
    Private sc As Single
    Private visibleArea As SizeF
    Private clipRectangle As CADImport.FaceModule.ClipRect
    Private settingsLst As SortedList
    Friend Property Image() As CADImport.CADImage
        Get
            Return Me.cadImageFld
        End Get
        Set(ByVal Value As CADImport.CADImage)
            Me.cadImageFld = Value
        End Set
    End Property
    ''' <summary>
    ''' Same rectangle as ImageRectangleF, expressed as a DRect.
    ''' </summary>
    Friend ReadOnly Property ImageDRect() As CADImport.DRect
        Get
            Return New CADImport.DRect(Me.LeftImagePosition, Me.TopImagePosition, _
                Me.VisibleAreaSize.Width * Me.ImageScale, Me.VisibleAreaSize.Height * Me.ImageScale)
        End Get
    End Property
    Public Property ImagePreviousScale() As Single
        Get
            Return Me.prev_sc
        End Get
        Set(ByVal Value As Single)
            Me.prev_sc = Value
        End Set
    End Property
    ''' <summary>
    ''' Image position with the visible area scaled: a visible area of 800x400 at scale 2 gives
    ''' 1600x800.
    ''' </summary>
    Public ReadOnly Property ImageRectangleF() As RectangleF
        Get
            Return New RectangleF(Me.LeftImagePosition, Me.TopImagePosition, _
                Me.VisibleAreaSize.Width * Me.ImageScale, Me.VisibleAreaSize.Height * Me.ImageScale)
        End Get
    End Property
    Public Property ImageScale() As Single
        Get
            Return Me.sc
        End Get
        Set(ByVal Value As Single)
            Me.sc = Value

        End Set
    End Property
    Public Property LeftImagePosition() As Single
        Get
            Return Me.pos.X
        End Get
        Set(ByVal Value As Single)
            Me.pos.X = Value
        End Set
    End Property
    Public Property Position() As PointF
        Get
            Return Me.pos
        End Get
        Set(ByVal Value As PointF)
            Me.pos = Value
        End Set
    End Property
    Public Property PreviousPosition() As PointF
        Get
            Return Me.old_Pos
        End Get
        Set(ByVal Value As PointF)
            Me.old_Pos = Value
        End Set
    End Property
    ''' <summary>
    ''' Screen width of the drawing times MMToPixelX over its absolute width, as a percentage with
    ''' two decimals. With no image loaded it shows the raw scale.
    ''' </summary>
    Private ReadOnly Property RealScale() As String
        Get
            If Me.cadImageFld IsNot Nothing Then
                Return String.Format("{0,2:F}%", (Me.VisibleAreaSize.Width * Me.ImageScale / Me.cadImageFld.AbsWidth * Me.cadImageFld.MMToPixelX * 100))
            End If
            Return String.Format("{0}%", Me.ImageScale)
        End Get
    End Property
    Private ReadOnly Property RealScaleDouble() As Double
        Get
            If Me.cadImageFld IsNot Nothing Then
                Return (Me.VisibleAreaSize.Width * Me.ImageScale / Me.cadImageFld.AbsWidth * Me.cadImageFld.MMToPixelX)
            End If
            Return Me.ImageScale
        End Get
    End Property
    Public Property TopImagePosition() As Single
        Get
            Return Me.pos.Y
        End Get
        Set(ByVal Value As Single)
            Me.pos.Y = Value
        End Set
    End Property
    Public Property VisibleAreaSize() As SizeF
        Get
            Return Me.visibleArea
        End Get
        Set(ByVal Value As SizeF)
            Me.visibleArea = Value
        End Set
    End Property

    Private dialogAcceptat As Boolean = False

    ''' <summary>
    ''' The file joins the recent list only when the dialog was accepted.
    ''' </summary>
    Private Sub DeschideToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDESCHIDE.Click
        Me.ShowLoadFileDialog()

        If dialogAcceptat Then
            adaugaInMenuFisierUltimDeschis()
        End If
    End Sub
    ''' <summary>
    ''' Adds the chosen file to the recent list unless the exact path is already there, then writes
    ''' the whole list to the registry. Below 10 entries, the new entry is named after its position,
    ''' count plus one.
    ''' </summary>
    Private Sub adaugaInMenuFisierUltimDeschis()
        Dim ifExista As Boolean = False
        For Each val As GarneTo.FormatareControale.clsFormatareCheckBox.ValoriRegistri_DevizD In lstValoriFisiere
            If val.Valoare = Me.frmOpen.FileName Then
                ifExista = True
                Exit For
            End If
        Next
        If Not ifExista Then
            If lstValoriFisiere.Count < 10 Then
                Dim lstValFis As New GarneTo.FormatareControale.clsFormatareCheckBox.ValoriRegistri_DevizD(locatieReg, lstValoriFisiere.Count + 1, Microsoft.Win32.RegistryValueKind.String, Me.frmOpen.FileName.ToString)
                lstValoriFisiere.Add(lstValFis)
            Else
                Dim lstValFis As GarneTo.FormatareControale.clsFormatareCheckBox.ValoriRegistri_DevizD
                ' At 10 entries, UltimaValoare (default 1) picks the entry to drop, and the new
                ' entry takes the dropped entry's name. Example: with UltimaValoare 1, index 0
                ' goes, the new entry takes its name, and the counter becomes 2.
                Dim ultVal As Integer = getIntegerValue(GarneTo.FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value("\ACAD", "UltimaValoare"), 1)
                Dim numeEliberat As String
                If ultVal = 1 Then
                    numeEliberat = lstValoriFisiere(0).Nume
                    lstValoriFisiere.RemoveAt(0)
                Else
                    numeEliberat = lstValoriFisiere(ultVal - 1).Nume
                    lstValoriFisiere.RemoveAt(ultVal - 1)
                End If
                GarneTo.FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value("\ACAD", "UltimaValoare") = ultVal + 1
                lstValFis = New GarneTo.FormatareControale.clsFormatareCheckBox.ValoriRegistri_DevizD(locatieReg, numeEliberat, Microsoft.Win32.RegistryValueKind.String, Me.frmOpen.FileName.ToString)
                lstValoriFisiere.Add(lstValFis)
            End If
            ' Every entry is rewritten, not only the new one.
            salveazaInRegistri()
        End If
    End Sub
    ''' <summary>
    ''' Opens a recent file whose full path is in the menu item's Tag, which incarcaInMenuFisiere
    ''' sets. A file that no longer exists only shows a message. Otherwise it follows
    ''' ShowLoadFileDialog without the dialog.
    ''' </summary>
    Private Sub deschideMenufisierExistent(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim file As New System.IO.FileInfo(sender.tag)
        If Not System.IO.File.Exists(file.FullName) Then
            MessageBox.Show("Fisierul nu exista in aceasta cale l-ati sters sau l-ati mutat")
            Return
        End If
        DeactCADImage()
        cadImagine.Enabled = False
        If Not IsNothing(cadImageFld) Then
            cadImagine.Visible = True
            cadImagine.Enabled = True
            cadImageFld.SelectionMode = CADImport.SelectionEntityMode.Simple
            clipRectangle.MultySelect = True
            CADImport.ObjEntity.propGrid = propGrid
        End If

        cadImagine.Enabled = True
        LoadFile(sender.tag)

        clipRectangle.MultySelect = True
    End Sub
    ''' <summary>
    ''' Rebuilds the recent files from the registry each time the dropdown opens. Each item is named
    ''' "tsbZZ" plus the registry value name, shows the file name and keeps the full path in Tag.
    ''' The items are removed again when the dropdown closes, so they do not pile up.
    ''' </summary>
    Private Sub incarcaInMenuFisiere()
        lstValoriFisiere = New List(Of GarneTo.FormatareControale.clsFormatareCheckBox.ValoriRegistri_DevizD)
        lstValoriFisiere = GarneTo.FormatareControale.clsFormatareCheckBox.GetValoriRegistri_DevizD(locatieReg)

        For Each val As GarneTo.FormatareControale.clsFormatareCheckBox.ValoriRegistri_DevizD In lstValoriFisiere
            Dim fis As New FileInfo(val.Valoare)
            Dim bnui As System.Windows.Forms.ToolStripItem = tsbDeschide.DropDownItems.Add(fis.Name, Nothing, AddressOf deschideMenufisierExistent)
            bnui.Name = "tsbZZ" & val.Nume
            bnui.Text = fis.Name
            bnui.Tag = val.Valoare
        Next

    End Sub
    ''' <summary>
    ''' Writes each entry under its registry value name, so renamed or reused names overwrite the
    ''' older values.
    ''' </summary>
    Private Sub salveazaInRegistri()
        Dim nrcolt As Integer = 3
        For Each val As GarneTo.FormatareControale.clsFormatareCheckBox.ValoriRegistri_DevizD In lstValoriFisiere
            GarneTo.FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value(locatieReg, val.Nume) = val.Valoare
        Next
    End Sub

    ''' <summary>
    ''' A new layout changes the drawing's extents, so the visible area is recomputed and the view
    ''' recentred at scale 1.
    ''' </summary>
    Private Sub cbLayouts_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbLayouts.SelectedIndexChanged
        cadImageFld.SetCurrentLayout(cbLayouts.SelectedIndex)

        DoResize()
        ResetScaling()
    End Sub
    ''' <summary>
    ''' The visible area is the largest rectangle of the drawing's proportions that fits the box: a
    ''' drawing 200 wide and 100 high in a box of 800x600 gets 800x400.
    ''' </summary>
    Private Sub DoResize()
        Dim caseta As Rectangle = Me.cadImagine.ClientRectangle
        If cadImageFld IsNot Nothing AndAlso cadImageFld.AbsWidth > 0 AndAlso cadImageFld.AbsHeight > 0 Then
            Dim raport As Double = Math.Min(caseta.Width / cadImageFld.AbsWidth, caseta.Height / cadImageFld.AbsHeight)
            Me.VisibleAreaSize = New SizeF(CSng(cadImageFld.AbsWidth * raport), CSng(cadImageFld.AbsHeight * raport))
        Else
            Me.VisibleAreaSize = New SizeF(caseta.Width, caseta.Height)
        End If
        Me.cadImagine.Invalidate()
    End Sub
    ''' <summary>
    ''' Scale 1, with the visible area centred in the box: a box of 800x600 and an area of 800x400
    ''' give left 0 and top 100.
    ''' </summary>
    Public Sub ResetScaling()
        Me.ImageScale = 1
        Me.ImagePreviousScale = 1

        Me.LeftImagePosition = (Me.cadImagine.ClientRectangle.Width - Me.VisibleAreaSize.Width) / 2
        Me.TopImagePosition = (Me.cadImagine.ClientRectangle.Height - Me.VisibleAreaSize.Height) / 2
        Me.cadImagine.Invalidate()
    End Sub

    Private Sub btnCauta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCauta.Click
        Dim strcaut As String = txtCauta.Text
        ' Does nothing without a selected layer. The text "Cautare dupa simbolul dimensiunii" in
        ' the box is read as an empty search.
        If cbLayere.SelectedItem Is Nothing Then Return
        Dim lay As String = cbLayere.SelectedItem.ToString
        If strcaut = "Cautare dupa simbolul dimensiunii" Then
            cautaInToateEntitatile("", lay)
        Else
            cautaInToateEntitatile(strcaut, lay)
        End If
    End Sub

    Private Sub btnOkSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOKSet.Click

        AddInLinie()
    End Sub
    ''' <summary>
    ''' Replaces the "sir" column of the last added row with the box text and empties the box. It
    ''' does nothing while the box is empty or no row exists.
    ''' </summary>
    Private Sub AddInLinie()
        If txtUltimaValoare.Text <> "" AndAlso Not IsNothing(linieValoareCalculCantitate) Then
            Me.linieValoareCalculCantitate("sir") = txtUltimaValoare.Text
            golireCasetaText()
        End If
    End Sub
    ''' <summary>
    ''' Stores the box as a new "+" row and empties the box.
    ''' </summary>
    Private Sub tsbAddLiniePlus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbAddLiniePlus.Click
        If txtUltimaValoare.Text <> "" Then
            addRandNOU(1, txtUltimaValoare.Text)
            golireCasetaText()
        End If
    End Sub

    ''' <summary>
    ''' Stores the box as a new "-" row and empties the box.
    ''' </summary>
    Private Sub AddLinieMinus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddLinieMinus.Click
        If txtUltimaValoare.Text <> "" Then
            addRandNOU(2, txtUltimaValoare.Text)
            golireCasetaText()
        End If
    End Sub

    ''' <summary>
    ''' Stores the box as a new text row (type 3) and empties the box.
    ''' </summary>
    Private Sub tsbAddText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbAddText.Click
        If txtUltimaValoare.Text <> "" Then
            addRandNOU(3, txtUltimaValoare.Text)
            golireCasetaText()
        End If
    End Sub

    ''' <summary>
    ''' Bound to GotFocus and Click. Typing or clicking in the box leaves bracket mode.
    ''' </summary>
    Private Sub txtUltimaValoare_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUltimaValoare.GotFocus, txtUltimaValoare.Click
        scrieIntreParanteze = False

    End Sub

    Private Sub golireCasetaText()
        txtUltimaValoare.Text = ""

    End Sub

    Private Sub tsbDeschide_DropDownOpening(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDeschide.DropDownOpening


        incarcaInMenuFisiere()
    End Sub
    Private inStergere As Boolean = False
    ''' <summary>
    ''' Removes one recent-file item per call until only two items remain, the open command and the
    ''' separator.
    ''' </summary>
    Private Sub tsbDeschide_DropDownClosed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDeschide.DropDownClosed
        inStergere = True
        While inStergere
            stergeUbmenuDeschidere()
        End While

    End Sub
    Private Sub stergeUbmenuDeschidere()
        ' Exit For after Remove ends the enumeration before the changed collection is read again.
        For Each ob As Object In tsbDeschide.DropDownItems

            If ob.name <> "mnuDESCHIDE" AndAlso ob.name <> "ToolStripSeparator4" Then
                tsbDeschide.DropDownItems.Remove(ob)
                Exit For
            End If
        Next
        If tsbDeschide.DropDownItems.Count = 2 Then inStergere = False
    End Sub
    ''' <summary>
    ''' Holds the two end points of a polyline segment as passed to the constructor, with no
    ''' ordering of the coordinates.
    ''' </summary>
    Friend Class LinieIntern
        Public ReadOnly Property Xmax() As Double
            Get
                Return _Xmax
            End Get
        End Property
        Private _Xmax As Double = 0
        Public ReadOnly Property Ymax() As Double
            Get
                Return _Ymax
            End Get
        End Property
        Private _Ymax As Double = 0


        Public ReadOnly Property Xmin() As Double
            Get
                Return _Xmin
            End Get
        End Property
        Private _Xmin As Double = 0


        Public ReadOnly Property Ymin() As Double
            Get
                Return _Ymin
            End Get
        End Property
        Private _Ymin As Double = 0


        Public Sub New(ByVal Xmaxim As Double, ByVal Ymaxim As Double, ByVal Xminim As Double, ByVal Yminim As Double)
            _Xmax = Xmaxim
            _Ymax = Ymaxim
            _Xmin = Xminim
            _Ymin = Yminim

        End Sub

    End Class
    Private Sub cadImagine_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles cadImagine.PreviewKeyDown
        Dim sft As Boolean = e.Shift
    End Sub


    ''' <summary>
    ''' Recent-file entries read from the registry. Each has a value name (Nume) and a full path
    ''' (Valoare).
    ''' </summary>
    Dim lstValoriFisiere As List(Of GarneTo.FormatareControale.clsFormatareCheckBox.ValoriRegistri_DevizD)
    ''' <summary>
    ''' Raised by addRandNOU after the new row is added. Shadows hides any inherited member of the
    ''' same name.
    ''' </summary>
    Public Shadows Event RandAdaugat(ByRef dr As System.Data.DataRow)
    Dim entitateSelectata As CADImport.ObjEntity
    ''' <summary>
    ''' While True, setValoare collects values in arrValori instead of writing them to the box.
    ''' </summary>
    Dim selectieMultipla As Boolean = False
End Class
