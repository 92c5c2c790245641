Partial Class frmResurse
    Inherits System.Windows.Forms.Form

    Public WithEvents tsmiConsultareOfertaGridRes As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiIndexarePreturiReferintaGridRes As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiAdaugareOferte As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiAdaugareOferteGridRes As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiAddPretGridRes As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiAddOfertaFavGridRes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsTree_DataConstruct As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsTree_DataConstruct_ModificaDataPret As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColapPanelCautare1 As GarneTo.Utilitare.ColapPanelCautare
    Friend WithEvents scFrmResurse As System.Windows.Forms.SplitContainer
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents scGriduri As System.Windows.Forms.SplitContainer
    Friend WithEvents ModificaCoduriSub50MlnToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModificaCoduri17MldToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtnRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsmiReincadrareMateriale As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tscmbFiltre As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents tsmiSetareDataExpirareOferte As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtnStergeOferte As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnSetarePreturi As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsmiUtilizareTree As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiUtilizareGrid As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtnPreluareDateExcel As System.Windows.Forms.ToolStripButton

    Private WithEvents _tblMaterialeListeAnexe As System.Data.DataTable
    Private WithEvents _tblUtilajeListeAnexe As System.Data.DataTable
    Private WithEvents _tblVarianteListeAnexe As System.Data.DataTable
    Private WithEvents _tblMatOfertaCAEN As System.Data.DataTable
    Private WithEvents cmbFiltre As System.Windows.Forms.ComboBox

    Private ReadOnly Property indexBazaNod() As indexResurse
        Get
            Return indexBazaNod(treeResurse.GetCodNod)
        End Get
    End Property

    Private Shared ReadOnly Property indexBazaNod(ByVal codNod As Long) As indexResurse
        Get
            Return CType(CLng(Fix(codNod / 100000000)) * 100000000L, indexResurse)
        End Get
    End Property

    Public Shared ReadOnly Property codCAENReal(ByVal codCAENTree As Long) As Long
        Get
            Return codCAENTree - 410000000L
        End Get
    End Property

    Public ReadOnly Property codCAENReal() As Long
        Get
            Select Case treeResurse.GetTipNod
                Case 31
                    Return codCAENReal(treeResurse.GetCodNod)
                Case 311
                    Return codCAENReal(treeResurse.GetCodParinte)
            End Select
            Return -1
        End Get
    End Property

    Private ReadOnly Property codCAENInTree(ByVal codCAEN As Long) As Long
        Get
            Return codCAEN + 410000000L
        End Get
    End Property

    Public Shared ReadOnly Property codCPSAReal(ByVal codCPSATree As Long) As Long
        Get
            Return codCPSATree - 420000000L - ((codCPSATree - 420000000L) \ 100L) * 100L
        End Get
    End Property

    Public ReadOnly Property codCPSAReal() As Long
        Get
            If treeResurse.GetTipNod = 311 Then
                Return codCPSAReal(treeResurse.GetCodNod)
            End If
            Return -1
        End Get
    End Property

    Private Shared ReadOnly Property codCPSAInTree(ByVal codCPSA As Long, ByVal codCAEN As Long) As Long
        Get
            Return codCAEN * 100L + codCPSA + 420000000L
        End Get
    End Property

    Public Shared ReadOnly Property codCAENOfertaReal(ByVal codCAENTree As Long) As Long
        Get
            Return codCAENTree - 1100000000L
        End Get
    End Property

    Public ReadOnly Property codCAENOfertaReal() As Long
        Get
            Select Case treeResurse.GetTipNod
                Case 91
                    Return codCAENOfertaReal(treeResurse.GetCodNod)
                Case 911
                    Return codCAENOfertaReal(treeResurse.GetCodParinte)
                Case 9111
                    Return codCAENOfertaReal(treeResurse.GetCodParinte)
            End Select
            Return -1
        End Get
    End Property

    Public Shared ReadOnly Property codCPSAOfertaReal(ByVal codCPSATree As Long) As Long
        Get
            Dim codCPSA As Long = codCPSATree - 1200000000L - ((codCPSATree - 1200000000L) \ 100L) * 100L
            Return codCPSA
        End Get
    End Property

    Public ReadOnly Property codJudetOfertaReal() As Long
        Get
            Select Case CType(treeResurse.GetTipNod, TipNodTree)
                Case TipNodTree.MatOfertaJudet
                    Return codJudetOfertaReal(treeResurse.GetCodNod)
                Case TipNodTree.MatOfertaParteneri
                    Return codJudetOfertaReal(treeResurse.GetCodParinte)
            End Select
            Return -1
        End Get
    End Property

    Public Shared ReadOnly Property codJudetOfertaReal(ByVal codJudetTree As Long) As Long
        Get
            Return codJudetTree - 1300000000L
        End Get
    End Property

    Public Shared ReadOnly Property codJudetOfertaTree(ByVal codJudetReal As Long) As Long
        Get
            Return codJudetReal + 1300000000L
        End Get
    End Property

    Public Shared ReadOnly Property codFurnizorOfertaReal(ByVal codJudet As Integer, ByVal codPartenerTree As Long) As Long
        Get
            Dim codFurnizor As Long = codPartenerTree - 1400000000L - codJudet * 100
            Return codFurnizor
        End Get
    End Property

    Public Shared ReadOnly Property codPartenerOfertaReal(ByVal codCPSA As Long, ByVal codPartenerTree As Long) As Long
        Get
            Return codPartenerTree - 1400000000L - codCPSA * 100L
        End Get
    End Property

    Public Shared ReadOnly Property codPartenerOfertaRealNou(ByVal codPartenerTree As Long) As Long
        Get
            Return codPartenerTree - 1400000000L
        End Get
    End Property

    Public ReadOnly Property codCPSAOfertaReal() As Long
        Get
            If treeResurse.GetTipNod = 911 Then
                Return codCPSAOfertaReal(treeResurse.GetCodNod)
            ElseIf treeResurse.GetTipNod = 9111 Then
                Return codCPSAOfertaReal(treeResurse.GetCodParinte)
            End If
            Return -1
        End Get
    End Property

    Public ReadOnly Property codPartenerOfertaReal(ByVal codCPSA As Long) As Long
        Get
            If treeResurse.GetTipNod = 9111 Then
                Return codPartenerOfertaReal(codCPSA, treeResurse.GetCodNod)
            End If
            Return -1
        End Get
    End Property

    Public ReadOnly Property codPartenerOfertaRealNou() As Long
        Get
            If treeResurse.GetTipNod = 9111 Then
                Return codPartenerOfertaRealNou(treeResurse.GetCodNod)
            End If
            Return -1
        End Get
    End Property

    Public Shared ReadOnly Property codPartenerOfertaTreeNou(ByVal codPartenerReal As Long) As Long
        Get
            Return codPartenerReal + 1400000000L
        End Get
    End Property

    Public Shared ReadOnly Property codCORReal(ByVal codCORTree As Long) As Long
        Get
            Return codCORTree - 510000000L
        End Get
    End Property

    Public ReadOnly Property codCORReal() As Long
        Get
            Select Case treeResurse.GetTipNod
                Case 41
                    Return codCORReal(treeResurse.GetCodNod)
                Case 411
                    Return codCORReal(treeResurse.GetCodParinte)
            End Select
            Return -1
        End Get
    End Property

    Private ReadOnly Property codCORInTree(ByVal codCOR As Long) As Long
        Get
            Return codCOR + 510000000L
        End Get
    End Property

    Public Shared ReadOnly Property codCOR2Real(ByVal codCOR2Tree As Long) As Long
        Get
            Return codCOR2Tree - 520000000L - ((codCOR2Tree - 520000000L) \ 100L) * 100L
        End Get
    End Property

    Public ReadOnly Property codCOR2Real() As Long
        Get
            If treeResurse.GetTipNod = 411 Then
                Return codCOR2Real(treeResurse.GetCodNod)
            End If
            Return -1
        End Get
    End Property

    Private ReadOnly Property codCOR2InTree(ByVal codCOR2 As Long, ByVal codCOR As Long) As Long
        Get
            Return codCOR * 100L + codCOR2 + 520000000L
        End Get
    End Property

    Public ReadOnly Property codUtilajGrupaReal() As Long
        Get
            Return codUtilajGrupaReal(treeResurse.GetCodNod)
        End Get
    End Property

    Public Shared ReadOnly Property codUtilajGrupaReal(ByVal codUtilajGrupaTree As Long) As Long
        Get
            Return codUtilajGrupaTree - 610000000L
        End Get
    End Property

    Public Shared ReadOnly Property codUtilajGrupaTree(ByVal codUtilajGrupaReal As Long) As Long
        Get
            Return codUtilajGrupaReal + 610000000L
        End Get
    End Property

    Public Shared ReadOnly Property codJudetUtOfertaTree(ByVal codJudetReal As Long) As Long
        Get
            Return codJudetReal + 2100000000L
        End Get
    End Property

    Public Shared ReadOnly Property codJudetUtOfertaReal(ByVal codCAENTree As Long) As Long
        Get
            Return codCAENTree - 2100000000L
        End Get
    End Property

    Public ReadOnly Property codJudetUtOfertaReal() As Long
        Get
            Select Case treeResurse.GetTipNod
                Case 101
                    Return codJudetUtOfertaReal(treeResurse.GetCodNod)
                Case 1011
                    Return codJudetUtOfertaReal(treeResurse.GetCodParinte)
            End Select
            Return -1
        End Get
    End Property

    Public Shared ReadOnly Property codFurnizorUtOfertaReal(ByVal codPartenerTree As Long) As Long
        Get
            Dim codFurnizor As Long = codPartenerTree - 2200000000L
            Return codFurnizor
        End Get
    End Property

    Public Shared ReadOnly Property codPartenerUtOfertaReal(ByVal codPartenerTree As Long) As Long
        Get
            Return codPartenerTree - 2200000000L
        End Get
    End Property

    Public ReadOnly Property codPartenerUtOfertaReal() As Long
        Get
            If treeResurse.GetTipNod = 1011 Then
                Return codPartenerUtOfertaReal(treeResurse.GetCodNod)
            End If
            Return -1
        End Get
    End Property

    Public Shared ReadOnly Property codPartenerUtOfertaTree(ByVal codPartenerReal As Long) As Long
        Get
            Return codPartenerReal + 2200000000L
        End Get
    End Property

    Public Shared ReadOnly Property codTransportGrupaReal(ByVal codTransportGrupaTree As Long) As Long
        Get
            Return codTransportGrupaTree - 710000000L
        End Get
    End Property

    Public ReadOnly Property codTransportGrupaReal() As Long
        Get
            Return codTransportGrupaReal(treeResurse.GetCodNod)
        End Get
    End Property

    Public Shared ReadOnly Property codTransportGrupaTree(ByVal codTransportGrupaReal As Long) As Long
        Get
            Return codTransportGrupaReal + 710000000L
        End Get
    End Property

    Public Shared ReadOnly Property codMijlocTransportGrupaReal(ByVal codMijlocTransportGrupaTree As Long) As Long
        Get
            Return codMijlocTransportGrupaTree - 810000000L
        End Get
    End Property

    Public ReadOnly Property codMijlocTransportGrupaReal() As Long
        Get
            Return codMijlocTransportGrupaReal(treeResurse.GetCodNod)
        End Get
    End Property

    Public ReadOnly Property codMijlocTransportGrupaInTree(ByVal codMijlocTransportGrupaReal As Long) As Long
        Get
            Return codMijlocTransportGrupaReal + 810000000L
        End Get
    End Property

    Public Shared ReadOnly Property codListaResurseMaterialReal(ByVal codListaTree As Long) As Long
        Get
            Return codListaTree - 310000000L
        End Get
    End Property

    Public ReadOnly Property codListaResurseMaterialReal() As Long
        Get
            Select Case CType(treeResurse.GetTipNod, TipNodTree)
                Case TipNodTree.ListaMateriale
                    Return codListaResurseMaterialReal(treeResurse.GetCodNod)
                Case TipNodTree.ListaUtilaje
                    Return codListaResurseUtilajReal(treeResurse.GetCodNod)
                Case TipNodTree.ListaArticole
                    Return codListaResurseArticolReal(treeResurse.GetCodNod)
            End Select
            Return -1
        End Get
    End Property

    Private ReadOnly Property codListaResurseMaterialeInTree(ByVal codListaReal As Long) As Long
        Get
            Return codListaReal + 310000000L
        End Get
    End Property

    Public Shared ReadOnly Property codListaResurseUtilajReal(ByVal codListaTree As Long) As Long
        Get
            Return codListaTree - 910000000L
        End Get
    End Property

    Public ReadOnly Property codListaResurseUtilajReal() As Long
        Get
            If treeResurse.GetTipNod = 81 Then
                Return codListaResurseUtilajReal(treeResurse.GetCodNod)
            End If
            Return -1
        End Get
    End Property

    Private ReadOnly Property codListaResurseUtilajeInTree(ByVal codListaUtilajReal As Long) As Long
        Get
            Return codListaUtilajReal + 910000000L
        End Get
    End Property

    Public Shared ReadOnly Property codListaResurseArticolReal(ByVal codListaTree As Long) As Long
        Get
            Return codListaTree - 3100000000L
        End Get
    End Property

    Public ReadOnly Property codListaResurseArticolReal() As Long
        Get
            If treeResurse.GetTipNod = 201 Then
                Return codListaResurseArticolReal(treeResurse.GetCodNod)
            End If
            Return -1
        End Get
    End Property

    Private ReadOnly Property codListaResurseArticoleInTree(ByVal codListaArticolReal As Long) As Long
        Get
            Return codListaArticolReal + 3100000000L
        End Get
    End Property

    Public Shared ReadOnly Property codJudetEchipamentReal(ByVal codJudetTree As Long) As Long
        Get
            Return codJudetTree - 210000000L
        End Get
    End Property
End Class
