''' <summary>
''' Hands out two separate copies of a tabbed browser window through GetInstance, one for modeless
''' use and one for modal use. Each copy is created again, with its designer tabs cleared, once the
''' previous one has been disposed. Callers then use addBrowser to open an address, either in a new
''' tabBrowser page added at the end or in an existing page chosen by index. That page becomes the
''' selected tab. The close button removes and disposes only the selected page, and the window stays
''' open even when no pages remain.
''' </summary>
Public Class frmBrowseInfo
    Private Shared m_Instance_Show As frmBrowseInfo
    Private Shared m_Instance_ShowDialog As frmBrowseInfo
    'Sintetic: utilizatorul va trebui sa apeleze in intregul program
    'doar GetInstance() pentru a obtine instanta formului
    Private Sub New()
        'Nu se apeleaza Sub New din alta parte
        InitializeComponent()
    End Sub

    Public Shared Function GetInstance(ByVal dialog As Boolean) As frmBrowseInfo
        If dialog Then
            ' A disposed form is replaced, and its tabs are cleared so that only pages opened
            ' through addBrowser appear.
            If m_Instance_ShowDialog Is Nothing OrElse m_Instance_ShowDialog.IsDisposed Then
                m_Instance_ShowDialog = New frmBrowseInfo
                m_Instance_ShowDialog.tbcFiseTehnice.TabPages.Clear()
            End If
            Return m_Instance_ShowDialog
        Else
            If m_Instance_Show Is Nothing OrElse m_Instance_Show.IsDisposed Then
                m_Instance_Show = New frmBrowseInfo
                m_Instance_Show.tbcFiseTehnice.TabPages.Clear()
            End If
            Return m_Instance_Show
        End If
    End Function
   
    Private Sub btnCloseRap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseRap.Click
        Dim index As Integer
        index = tbcFiseTehnice.SelectedIndex
        ' SelectedIndex is -1 when there are no pages, so the click then does nothing.
        If index < 0 Then Exit Sub
        Dim pagina As TabPage = tbcFiseTehnice.TabPages(index)
        tbcFiseTehnice.TabPages.RemoveAt(index)
        ' RemoveAt only detaches the page, while Dispose also frees its WebBrowser.
        pagina.Dispose()
    End Sub

    Public Sub addBrowser(ByVal trial As Boolean, ByVal cale As Uri, ByVal titlu As String, ByVal pozitieTab As Integer, ByVal toolTip As String)
        Dim tab As tabBrowser
        ' A value of -1 appends a new page; any other value must index an existing tabBrowser
        ' page, so 0 reuses the first tab and replaces its address.
        If pozitieTab = -1 Then
            pozitieTab = Me.tbcFiseTehnice.TabCount + 1
            tab = addTabPage(trial)
        Else
            tab = tbcFiseTehnice.TabPages.Item(pozitieTab)
        End If
        tab.Text = titlu
        ' toolTip must not be Nothing; a blank tooltip keeps the page's previous one.
        If toolTip.Trim.Length > 0 Then
            tab.ToolTipText = toolTip
        End If
        tbcFiseTehnice.SelectedTab = tab
        tab.Browser.Url = cale
    End Sub


    Private Function addTabPage(ByVal trial As Boolean) As tabBrowser
        tbcFiseTehnice.SuspendLayout()
        Dim tabNou As tabBrowser
        tabNou = New tabBrowser
        tabNou.Location = New System.Drawing.Point(4, 22)
        tabNou.Name = "TabPage1"
        tabNou.Size = New System.Drawing.Size(714, 285)
        tabNou.TabIndex = 0
        tabNou.Text = "TabPage1"
        tabNou.UseVisualStyleBackColor = True
        ' Adding the page to Controls places it after the existing tabs.
        tbcFiseTehnice.Controls.Add(tabNou)
        tbcFiseTehnice.ResumeLayout(False)
        Return tabNou
    End Function

End Class
