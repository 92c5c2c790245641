Imports System.Windows.Forms
Imports DevizD

''' <summary>
''' New resources made from the estimate editor's menu (Nou > Resursa) on the database the program's
''' upgrade builds: each stored with the price typed, added to the estimate as a line with that
''' price, found afterwards by the editor's chooser, and the estimate saved and reopened.
''' </summary>
Partial Public Class EditorDevizTests

    <Fact>
    Public Sub UtilajNou_DinMeniulEditorului_IntraInDevizCuPretulLuiSiSeGasesteInAlegere()
        Dim mesaje As New List(Of String)
        cuDevizDeschis(mesaje,
            Sub(editor, arb, coduri)
                resursaNouaDinMeniu(editor, "tsmiNouResursaUtilaj", mesaje,
                    Sub(f)
                        membru(Of TextBox)(f, "txtDenUti").Text = "Betoniera F nou"
                        membru(Of TextBox)(f, "txtUMUti").Text = "ora"
                        membru(Of TextBox)(f, "txtPretUti").Text = "30"
                        ' The category as the user picks it (Mono leaves the bound list unselected).
                        membru(Of ComboBox)(f, "cboCateg").SelectedIndex = 0
                    End Sub)
                Assert.True(pretLinie(editor, "Betoniera F nou") = "30", String.Join(" | ", mesaje))
                ' Found afterwards by the chooser, and added from it with the same price.
                adaugatDinAlegere(editor, "rdbUtilaj", "Betoniera F nou", mesaje)
                Assert.Equal("30,30", pretLinie(editor, "Betoniera F nou"))
                Dim redeschis As frmDeviz = salvatSiRedeschis(editor, coduri(2), mesaje)
                Assert.True(pretLinie(redeschis, "Betoniera F nou") = "30,30", String.Join(" | ", mesaje))
            End Sub)
    End Sub

    <Fact>
    Public Sub MaterialSiManoperaNoi_DinMeniulEditorului_IntraInDevizCuPreturileLorSiSeGasescInAlegere()
        Dim mesaje As New List(Of String)
        cuDevizDeschis(mesaje,
            Sub(editor, arb, coduri)
                ' The material's class (0 "Diverse", listed first) and group, added with its quantity.
                resursaNouaDinMeniu(editor, "tsmiNouResursaMaterial", mesaje,
                    Sub(f)
                        membru(Of TextBox)(f, "txtDenMatTeh").Text = "Vopsea F nou"
                        Dim um As ComboBox = membru(Of ComboBox)(f, "cboUMMatTeh")
                        um.SelectedIndex = um.FindStringExact("l")
                        membru(Of TextBox)(f, "txtPretRef").Text = "12.5"
                        membru(Of ComboBox)(f, "cboCAEN").SelectedIndex = 0
                        membru(Of ComboBox)(f, "cboGrupeMateriale").SelectedIndex = 0
                        membru(Of TextBox)(f, "txtCantitatea").Text = "2"
                    End Sub)
                ' The labour item's classification and occupation ("Diverse"), its price on the second page.
                resursaNouaDinMeniu(editor, "tsmiNouResursaManopera", mesaje,
                    Sub(f)
                        membru(Of TextBox)(f, "txtDenMan").Text = "Zugrav F nou"
                        membru(Of TextBox)(f, "txtUMMan").Text = "ora"
                        membru(Of ComboBox)(f, "cboCOR1").SelectedIndex = 0
                        membru(Of ComboBox)(f, "cboCOR2").SelectedIndex = 0
                        membru(Of TabControl)(f, "tabResurse").SelectedIndex = 1
                        membru(Of TextBox)(f, "txtPretMan").Text = "20"
                    End Sub)
                Assert.True(pretLinie(editor, "Vopsea F nou") = "12.5" AndAlso pretLinie(editor, "Zugrav F nou") = "20", String.Join(" | ", mesaje))
                adaugatDinAlegere(editor, "rdbMaterial", "Vopsea F nou", mesaje)
                adaugatDinAlegere(editor, "rdbManopera", "Zugrav F nou", mesaje)
                Dim redeschis As frmDeviz = salvatSiRedeschis(editor, coduri(2), mesaje)
                Assert.Equal("12.5,12.5/20,20", pretLinie(redeschis, "Vopsea F nou") & "/" & pretLinie(redeschis, "Zugrav F nou"))
            End Sub)
    End Sub

    ''' <summary>The editor's menu item clicked and the wizard it opens filled, then finished by its OK.</summary>
    Private Shared Sub resursaNouaDinMeniu(ByVal editor As frmDeviz, ByVal meniu As String, ByVal mesaje As List(Of String), ByVal completeaza As Action(Of Form))
        Dim completat As Boolean = False
        mesaje.AddRange(FereastraPrincipalaTests.cuDialoguri(
            Sub() CType(membru(editor, meniu), ToolStripMenuItem).PerformClick(),
            New Dictionary(Of Type, Action(Of Form)) From {{GetType(WizAdaugModifResurse),
                Sub(f)
                    If completat Then Return
                    completat = True
                    completeaza(f)
                    membru(Of Button)(f, "btnOKFinish").PerformClick()
                End Sub}}))
    End Sub

    ''' <summary>The prices of the estimate's resource lines of that name, as the editor holds them.</summary>
    Private Shared Function pretLinie(ByVal ed As frmDeviz, ByVal denumire As String) As String
        Dim linii As DataRow() = CType(membru(ed, "_dtCorpDeviz"), DataTable).Select("Tip > 0 AND DenumireAlternativa = '" & denumire & "'", "Poz_0")
        Return String.Join(",", linii.Select(Function(r) Convert.ToDecimal(r("Pret")).ToString(Globalization.CultureInfo.InvariantCulture)))
    End Function

    ''' <summary>
    ''' The resource searched for by its name in the editor's chooser, of the kind checked; the one
    ''' line found, double-clicked, is added to the estimate once more.
    ''' </summary>
    Private Shared Sub adaugatDinAlegere(ByVal editor As frmDeviz, ByVal tip As String, ByVal denumire As String, ByVal mesaje As List(Of String))
        Dim alege As frmAddArtNew = deschideAlegerea(editor, mesaje)
        Dim linii As Integer = CType(membru(editor, "_dtCorpDeviz"), DataTable).Select("Tip > 0").Length
        mesaje.AddRange(FereastraPrincipalaTests.mesajeInTimp(
            Sub()
                alesInAlegere(alege, tip, denumire)
                panaLaSfarsit(Function() CType(membru(editor, "_dtCorpDeviz"), DataTable).Select("Tip > 0").Length > linii)
                alege.Close()
            End Sub))
    End Sub

End Class
