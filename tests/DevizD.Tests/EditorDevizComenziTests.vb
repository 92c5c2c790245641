Imports System.Windows.Forms
Imports DevizD

''' <summary>
''' The editor's physical stage inserted by its context command, and its transform of generic articles on an
''' estimate with no lines.
''' </summary>
Partial Public Class EditorDevizTests

    ''' <summary>The editor's lines in order: position, kind (Sursa) and name.</summary>
    Private Shared Function liniiCuStadii(ByVal ed As frmDeviz) As String
        Return String.Join(" / ", CType(membru(ed, "_dtCorpDeviz"), DataTable).Select("Tip=0", "Poz_0").Select(Function(r) r("Poz_0").ToString & ":" & r("Sursa").ToString.Trim & ":" & r("DenumireAlternativa").ToString.Trim))
    End Function

    ''' <summary>The positions of the editor's selected grid rows.</summary>
    Private Shared Function selectate(ByVal ed As frmDeviz) As String
        Return String.Join(",", CType(membru(ed, "dgvCorpDeviz"), DataGridView).SelectedRows.Cast(Of DataGridViewRow).Select(Function(r) CType(r.DataBoundItem, DataRowView)("Poz_0").ToString))
    End Function

    ''' <summary>
    ''' The context command on the second of two lines: a stage before it, selected, and one named "Stadiu Fizic"
    ''' at the top; Save keeps them.
    ''' </summary>
    <Fact>
    Public Sub Devizul_StadiuFizicInseratDinMeniulContextual_StaInainteaLinieiCurente()
        adaugaMaterialInCatalog(900441, "ISF", "Inserare stadiu", 1D)
        Dim mesaje As New List(Of String)
        cuDevizDeschis(mesaje,
            Sub(editor, arb, coduri)
                adaugaMaterial(editor, "Inserare stadiu", mesaje)
                Dim grid As DataGridView = adaugaMaterial(editor, "Inserare stadiu", mesaje, 2)
                Dim faraMesaj As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(
                    Sub()
                        grid.CurrentCell = grid.Rows(1).Cells("dgvCD_col_cntDB")
                        CType(membru(editor, "cmnInserareStadiuFizic"), ToolStripItem).PerformClick()
                    End Sub)
                Dim cuStadiu As String = liniiCuStadii(editor)
                Assert.True(cuStadiu = "1:SF:Stadiu Fizic / 2:D:Inserare stadiu / 3:SF: / 4:D:Inserare stadiu" AndAlso selectate(editor) = "3" AndAlso faraMesaj.Count = 0, cuStadiu & " [" & selectate(editor) & "] | " & String.Join(" | ", faraMesaj))
                Dim redeschis As frmDeviz = salvatSiRedeschis(editor, coduri(2), faraMesaj)
                Assert.True(liniiCuStadii(redeschis) = cuStadiu AndAlso faraMesaj.Count = 0, liniiCuStadii(redeschis) & " | " & String.Join(" | ", faraMesaj))
            End Sub)
    End Sub

    ''' <summary>"Transformare articole generice in resurse" on an estimate with no lines: the command's own message.</summary>
    <Fact>
    Public Sub Devizul_FaraLinii_TransformareaArticolelorGenericeCereOSelectie()
        Dim mesaje As New List(Of String)
        cuDevizDeschis(mesaje,
            Sub(editor, arb, coduri)
                Dim mesaj As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(Sub() CType(membru(editor, "tsmiTransformareAGInResurse"), ToolStripItem).PerformClick())
                Assert.Equal({"Selectati cel putin un articol generic"}, mesaj)
            End Sub)
    End Sub

End Class
