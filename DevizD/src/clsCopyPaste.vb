' Switches which forms accept a paste depending on where the copied resource came from.
' enablePasteBySource first turns paste off on all five forms through disableAllPaste, then turns
' it on only for the forms listed for that source. A source with no matching Case leaves every
' form with paste disabled.
Option Compare Text

Imports Garneto.ClipboardValues.ConstanteClipboardValues

Public Class clsCopyPaste

    Public Shared Sub disableAllPaste()

        frmDeviz.EnablePaste = False
        frmEditareNormaCompusa.EnablePaste = False
        frmRetetaArticol.EnablePaste = False
        frmIndicatoare.EnablePaste = False
        frmPM.EnablePaste = False
    End Sub

    Public Shared Sub enablePasteBySource(ByVal sursa As SursaResursaCopiata)

        ' Each Case only sets flags to True, so without this reset, forms enabled by an earlier
        ' copy would still accept a paste.
        Call disableAllPaste()

        'cat devine...
        Select Case sursa
            Case SursaResursaCopiata.Component
                frmDeviz.EnablePaste = True
            Case SursaResursaCopiata.Deviz
                frmDeviz.EnablePaste = True
                frmEditareNormaCompusa.EnablePaste = True
            ' This is the only source that enables frmPM, and it leaves frmDeviz disabled.
            Case SursaResursaCopiata.FolderArticol
                frmPM.EnablePaste = True
            Case SursaResursaCopiata.Manopera
                frmDeviz.EnablePaste = True
                frmEditareNormaCompusa.EnablePaste = True
                frmRetetaArticol.EnablePaste = True
            Case SursaResursaCopiata.Material
                frmDeviz.EnablePaste = True
                frmEditareNormaCompusa.EnablePaste = True
                frmIndicatoare.EnablePaste = True
            Case SursaResursaCopiata.Transport
                frmDeviz.EnablePaste = True
                frmEditareNormaCompusa.EnablePaste = True
                frmRetetaArticol.EnablePaste = True
        End Select
    End Sub

End Class
