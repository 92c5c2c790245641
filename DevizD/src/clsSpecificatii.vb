''' <summary>
''' Builds the path of a Help\Specificatii folder that sits beside the startup folder, because
''' StartupPath is cut at its last backslash. The demo flag picks the trial or the full product
''' folder. afiseazaSpecificatii looks for &lt;denumirefurnizor&gt;.htm there and opens it at the
''' anchor simbol, or opens NoSp.htm when that file is absent. Both branches use the shared browse
''' form: with dialog set, the browser tab is added before a modal ShowDialog. Otherwise the form
''' becomes an MDI child of frmParinte and is shown and raised, and the tab is added last.
''' </summary>
Public Class clsSpecificatii
    Public Shared ReadOnly Property getCaleSpecificatii(ByVal demo As Boolean) As String
        Get
            If demo Then
                'n.b. calea de mai jos priveste Projectul "CC_trial", dar se cheama asa DOAR pentru ca toata aplicatia 
                'foloseste General\Startup Directory si aceasta calea sa nu se schimbe
                Return Application.StartupPath.Substring(0, Application.StartupPath.LastIndexOf("\")) + "\Cost Construct Trial\Help\Specificatii\"
            Else
                Return Application.StartupPath.Substring(0, Application.StartupPath.LastIndexOf("\")) + "\Cost Construct\Help\Specificatii\"
            End If
        End Get
    End Property

    Public Shared Sub afiseazaSpecificatii(ByVal denumirefurnizor As String, _
                                                             ByVal demo As Boolean, _
                                                             ByVal simbol As String, _
                                                             ByVal dialog As Boolean, _
                                                             ByVal frmParinte As Form)

        If IO.File.Exists(getCaleSpecificatii(demo) + denumirefurnizor + ".htm") Then
            Dim hyperlink As String
            hyperlink = "file:///" & getCaleSpecificatii(demo) & denumirefurnizor & ".htm#" & simbol & ""

            Dim target As New Uri(hyperlink)

            Dim frmBrowse As GarneTo.Utilitare.frmBrowseInfo = GarneTo.Utilitare.frmBrowseInfo.GetInstance(dialog)
            If dialog Then
                frmBrowse.addBrowser(demo, target, denumirefurnizor, -1, "")
                frmBrowse.ShowDialog()
            Else
                frmBrowse.MdiParent = frmParinte
                frmBrowse.Show()
                frmBrowse.BringToFront()
                frmBrowse.addBrowser(demo, target, denumirefurnizor, -1, "")
            End If
        Else
            'iti deschide help-ul cu un mesaj
            'ca nu exista specificatie(fisier) in Indicatoare.mdb

            'sa afiseze ceva

            Dim hyperlink As String = "file:///" + getCaleSpecificatii(demo) + "NoSp.htm#"
            Dim target As New Uri(hyperlink)

            Dim frmBrowse As GarneTo.Utilitare.frmBrowseInfo = GarneTo.Utilitare.frmBrowseInfo.GetInstance(dialog)
            If dialog Then
                frmBrowse.addBrowser(demo, target, denumirefurnizor, -1, "")
                frmBrowse.ShowDialog()
            Else
                frmBrowse.MdiParent = frmParinte
                frmBrowse.Show()
                frmBrowse.BringToFront()
                frmBrowse.addBrowser(demo, target, denumirefurnizor, -1, "")
            End If
        End If
    End Sub
End Class
