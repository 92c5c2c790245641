Imports System.Reflection
Imports System.Windows.Forms
Imports DevizD
Imports GarneTo.DevizGeneral
Imports GarneTo.Utilitare
Imports Xunit

''' <summary>
''' Jobs that rest on what the template (ISDP_Full.sql) and the install files the upgrade reads
''' give a new database at 493: their tables, columns and starting rows.
''' </summary>
Public Class SablonTests
    Implements IClassFixture(Of BazaDateActualizataFixture)

    Private ReadOnly _db As BazaDateActualizataFixture

    Public Sub New(ByVal db As BazaDateActualizataFixture)
        _db = db
    End Sub

    Private Shared Function membru(ByVal obj As Object, ByVal nume As String) As Object
        Dim t As Type = obj.GetType
        Dim p As PropertyInfo = t.GetProperty(nume, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        If p IsNot Nothing Then Return p.GetValue(obj, Nothing)
        Return t.GetField(nume, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(obj)
    End Function

    Private Shared Function apeleaza(ByVal obj As Object, ByVal metoda As String) As Object
        Return obj.GetType.GetMethod(metoda, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public, Nothing, Type.EmptyTypes, Nothing).Invoke(obj, Nothing)
    End Function

    <Fact>
    Public Sub FereastraOptiunilorDeRaportare_ListeazaOptiunileRapoartelor()
        ' The contracts' root collection; its report files come from FisierVizivbilitate.
        Using frm As frmOptiuniRaportareNew = frmOptiuniRaportareNew.getInstance(enum_tipuriColectii.contracte, enum_TipFereastraInvestitii.Contracte)
            frm.Show()
            Application.DoEvents()
            Dim grila As DataGridView = CType(membru(frm, "dgvPrototip"), DataGridView)
            Assert.True(grila.Rows.Count > 0, "the window lists no option")
        End Using
    End Sub

    <Fact>
    Public Sub PaginaUnitatilorDeMasura_AreRadacinaSiAdaugaOUnitate()
        Using frm As New frmComponenteAnexe(frmComponenteAnexe.PaginaInitiala.UM, False)
            frm.Show()
            Application.DoEvents()
            Dim arbore As TreeView = CType(membru(frm, "trvUM"), TreeView)
            ' The root built from CategoriiUM and the category under it.
            Assert.Equal(1, arbore.Nodes.Count)
            arbore.SelectedNode = arbore.Nodes(0).Nodes(0)
            Assert.True(CBool(apeleaza(frm, "mnuAdaugareUmEnabled")))
        End Using
        Dim codUM As Long = frmComponenteAnexe.addUM("ml", "metru liniar", 1)
        Assert.True(codUM > 0)
        Assert.Equal("ml", CStr(_db.Valoare("SELECT Simbol FROM UM WHERE codUM = " & codUM)))
    End Sub

    <Fact>
    Public Sub DevizulGeneral_DinSablonulLivrat_SeAtaseazaLaInvestitie()
        Dim investitie As Long = CLng(_db.Valoare("SELECT MIN(codStructura) FROM Structura WHERE Nivel = 100"))
        Dim codSablon As Long = CLng(_db.Valoare("SELECT codSablonDevizGeneral FROM SablonDevizGeneral WHERE Denumire = 'Sablon HG 28.2008'"))
        Dim codDG As Long = UtilDG.ataseazaSablonLaInvestitie(investitie, codSablon, "Deviz general")
        Assert.True(codDG > 0)
        ' The hidden chapter and the six chapters, each with its field.
        Assert.Equal(7, CInt(_db.Valoare("SELECT COUNT(*) FROM DevizGeneralStructura WHERE codStructura = " & codDG)))
        Assert.Equal(6, CInt(_db.Valoare("SELECT COUNT(*) FROM DevizGeneralStructura WHERE codParinte = 0 AND Nivel = 1 AND codStructura = " & codDG)))
        Assert.Equal(7, CInt(_db.Valoare("SELECT COUNT(*) FROM CampuriDGStructura WHERE codStructura = " & codDG)))
    End Sub

End Class
