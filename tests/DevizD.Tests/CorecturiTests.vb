Imports System.Reflection
Imports DevizD
Imports GarneTo.Utilitare

''' <summary>
''' Jobs that read what the upgrade to 493 moved or dropped, on the database the program builds:
''' each reached through the window or class the program opens for it.
''' </summary>
Public Class CorecturiTests
    Implements IClassFixture(Of BazaDateActualizataFixture)

    Private ReadOnly _db As BazaDateActualizataFixture

    Public Sub New(ByVal db As BazaDateActualizataFixture)
        _db = db
    End Sub

    Private Shared Function camp(ByVal obj As Object, ByVal nume As String) As Object
        Return obj.GetType.GetField(nume, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(obj)
    End Function

    <Fact>
    Public Sub PreturileUnuiEchipamentAtasat_AuFurnizorulEchipamentului()
        ' 104.0009 moved the supplier from PretEchipament to Echipamente
        _db.Executa("INSERT INTO Parteneri (codPartener, Denumire) VALUES (9201, 'Furnizor Pompe')")
        _db.Executa("INSERT INTO Echipamente (codEchipament, Denumire, UM, codPartener) VALUES (9202, 'Pompa', 'buc', 9201)")
        _db.Executa("INSERT INTO PretEchipament (codPretEchipament, codEchipament, Data, Moneda, Pret) VALUES (9203, 9202, '2024-02-01', 'lei', 1500)")

        ' frmAtasareEchipamente's "consult the offers" of an attached row
        Dim tab As DataTable = Nothing
        Dim mesaje As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(
            Sub()
                Using frm As New frmFindAdd(frmFindAdd.enum_SursaFindAdd.consultarePreturiEchipAtasat, 9202, "", "Oferte echipament", "Alegeti un pret")
                    tab = CType(camp(frm, "_tabFind"), DataTable)
                End Using
            End Sub)
        Assert.True(tab IsNot Nothing AndAlso tab.Rows.Count = 1, String.Join(" | ", mesaje))
        Assert.Equal("Furnizor Pompe", tab.Rows(0)("Denumire"))
        Assert.Equal(9203L, CLng(tab.Rows(0)("codPretEchipament")))
    End Sub

    <Fact>
    Public Sub PreturileDeReferintaAleMaterialelor_LaImportulIndicilor()
        ' a material priced in 1992 lei (Pret449) and its CAEN class's indices, all 100%
        _db.Executa("INSERT INTO CAEN (codCAEN, Denumire, [90-92], [92-97], [97-2000], [00-05], [05-10], [10-15]) VALUES (9301, 'Clasa test', 100, 100, 100, 100, 100, 100)")
        _db.Executa("INSERT INTO CPSA (codCAEN, codCPSA, Denumire) VALUES (9301, 930101, 'Grupa test')")
        _db.Executa("INSERT INTO MaterialTehnologic (codMaterial, Denumire, UM, Pret449) VALUES (9302, 'Ciment test', 't', 250)")
        _db.Executa("INSERT INTO Link_MaterialTehnologic_CPSA (codCAEN, codCPSA, codMaterial) VALUES (9301, 930101, 9302)")
        _db.Executa("INSERT INTO IndiceCAEN (codCAEN, codIndice, Data, PrefixData, Valoare) VALUES (9301, 9303, '2031-05-01', 0, 100)")

        ' the indices import's last steps: the reference prices of the month, materials first
        Dim bgw As New ComponentModel.BackgroundWorker With {.WorkerReportsProgress = True}
        Using cnn As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
            cnn.Open()
            Dim cmd As SqlClient.SqlCommand = cnn.CreateCommand
            cmd.CommandType = CommandType.StoredProcedure
            GetType(ImportExportIndicatoare).GetMethod("adaugarePreturiReferinta", BindingFlags.Static Or BindingFlags.NonPublic).Invoke(Nothing,
                New Object() {60, 50, "Adaugare preturi referinta materiale...", "addPreturiReferintaMateriale", New Date(2031, 5, 20), "", "", "", "", cmd, bgw})
        End Using
        Assert.Equal(250.0, CDbl(_db.Valoare("SELECT Pret FROM PretMaterialTehnologic WHERE codMaterial = 9302")))
    End Sub

    <Fact>
    Public Sub CopiaUneiOferteDeUtilaj_AreCodulUtilajului()
        ' the user's codes start at 50000001: the copy's equipment code is 50000011, its price's 50000001
        _db.Executa("INSERT INTO UtilajOferta (codUtilajOferta, Denumire, UM, Tip, codPartener) VALUES (50000010, 'Excavator', 'ora', 'termic', 1)")
        _db.Executa("INSERT INTO PretUtilajOferta (codPretUtilajOferta, codUtilajOferta, Data, Moneda, Pret) VALUES (9401, 50000010, '2024-01-01', 'lei', 120)")

        ' frmResurse's paste of a copied equipment offer makes its copy and selects it by the code it gets
        Dim codNou As Long
        Dim mesaje As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(
            Sub()
                Dim frm As frmResurse = frmResurse.getInstance()
                codNou = CLng(GetType(frmResurse).GetMethod("infoUtilajOferta", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm, New Object() {50000010, -1L}))
                frm.Dispose()
            End Sub)
        Assert.True("Copie a Excavator".Equals(_db.Valoare("SELECT Denumire FROM UtilajOferta WHERE codUtilajOferta = " & codNou)), codNou & ": " & String.Join(" | ", mesaje))
    End Sub

    <Fact>
    Public Sub CopiaUnuiMaterial_PastreazaPretulMaterialului()
        ' a material of class 0's "Diverse" group, priced 1234567.89 lei at the reference month
        _db.Executa("INSERT INTO MaterialTehnologic (codMaterial, Denumire, UM, Greutate, codEx) VALUES (9421, 'Otel beton', 't', 1, 'OB01')")
        _db.Executa("INSERT INTO Link_MaterialTehnologic_CPSA (codCAEN, codCPSA, codMaterial) VALUES (0, 0, 9421)")
        _db.Executa("INSERT INTO PretMaterialTehnologic (codMaterial, IndexPretReferinta, Moneda, Pret) SELECT 9421, PrefixPretRef, 'lei', 1234567.89 FROM Versiune")

        ' frmResurse's paste of a copied material makes its copy by the material's code
        Dim codNou As Long
        Dim mesaje As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(
            Sub()
                Dim frm As frmResurse = frmResurse.getInstance()
                codNou = CLng(GetType(frmResurse).GetMethod("infoMaterial", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm, New Object() {9421, -1L}))
                frm.Dispose()
            End Sub)
        Dim pret As Object = _db.Valoare("SELECT Pret FROM PretMaterialTehnologic WHERE codMaterial = " & codNou)
        Assert.True(pret IsNot Nothing AndAlso Math.Abs(CDbl(pret) - 1234567.89) < 0.001, codNou & ": " & CStr(pret) & " | " & String.Join(" | ", mesaje))
    End Sub

    <Fact>
    Public Sub MaterialModificatInCatalog_IaGrupaClaseiAlese()
        ' a material of class 0's "Diverse" group, moved by the user to a class whose group is 950107
        _db.Executa("INSERT INTO CAEN (codCAEN, Denumire, CuvantCheie) VALUES (9501, 'Clasa editata', 'editata')")
        _db.Executa("INSERT INTO CPSA (codCAEN, codCPSA, Denumire) VALUES (9501, 950107, 'Grupa editata')")
        _db.Executa("INSERT INTO MaterialTehnologic (codMaterial, Denumire, UM, Greutate, Fraht, MonedaFraht, codEx) VALUES (9502, 'Caramida editata', 'buc', 1, 0, 'lei', 'CE01')")
        _db.Executa("INSERT INTO Link_MaterialTehnologic_CPSA (codCAEN, codCPSA, codMaterial) VALUES (0, 0, 9502)")
        _db.Executa("INSERT INTO PretMaterialTehnologic (codMaterial, IndexPretReferinta, Moneda, Pret) SELECT 9502, PrefixPretRef, 'lei', 2 FROM Versiune")

        ' the catalog's "modify material" wizard, its class changed, its OK pressed and the save confirmed
        If Utilizatori.DrepturiAcces Is Nothing Then Utilizatori.DrepturiAcces = New Hashtable
        Dim mesaje As List(Of String) = FereastraPrincipalaTests.cuDialoguri(
            Sub()
                Using wiz As New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.modifmaterial, 9502L)
                    wiz.GetType.GetField("Modificare", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(wiz, True)
                    wiz.Show()
                    membru(Of Windows.Forms.ComboBox)(wiz, "cboCAEN").SelectedValue = 9501
                    membru(Of Windows.Forms.Button)(wiz, "btnOKFinish").PerformClick()
                End Using
            End Sub, New Dictionary(Of Type, Action(Of Windows.Forms.Form)) From {{GetType(msgSaveFull), Sub(f) f.AcceptButton.PerformClick()}})
        Dim legatura As String = _db.Valoare("SELECT codCAEN FROM Link_MaterialTehnologic_CPSA WHERE codMaterial = 9502") & "/" & _db.Valoare("SELECT codCPSA FROM Link_MaterialTehnologic_CPSA WHERE codMaterial = 9502")
        Assert.True(legatura = "9501/950107", legatura & " | " & String.Join(" | ", mesaje))
    End Sub

    <Fact>
    Public Sub CoduriTehnologiceLibere_FaraGolIntreCoduri_UrmeazaDupaUltimul()
        ' three materials of one CAEN/CPSA pair whose codes follow each other, so no gap is left
        For i As Integer = 0 To 2
            _db.Executa("INSERT INTO MaterialTehnologic (codMaterial, codEx, Denumire, UM) VALUES (" & (9321 + i) & ", '" & (770001 + i) & "', 'Material cod " & i & "', 'kg')")
            _db.Executa("INSERT INTO Link_MaterialTehnologic_CPSA (codCAEN, codCPSA, codMaterial) VALUES (9320, 932001, " & (9321 + i) & ")")
        Next

        ' the first ten free codes for the pair: those after the last one
        Dim tab As DataTable = Nothing
        Dim mesaje As List(Of String) = FereastraPrincipalaTests.mesajeInTimp(
            Sub()
                Using frm As New frmFindAdd(frmFindAdd.enum_SursaFindAdd.coduritehnologice, 9320, 932001, "Coduri tehnologice")
                    tab = CType(camp(frm, "_tabFind"), DataTable)
                End Using
            End Sub)
        Assert.True(tab IsNot Nothing AndAlso tab.Rows.Count = 10, String.Join(" | ", mesaje))
        Assert.Equal("770004", tab.Rows(0)("Cod"))
        Assert.Equal("770013", tab.Rows(9)("Cod"))
    End Sub

End Class
