' Translates integer codes into the text held in the class's underscore-prefixed members, with one
' lookup for stored procedures and one for functions. A caller passes a value from
' enum_proceduriStocate or enum_functii as an Int32, and a Select Case returns the member paired
' with that value. A code with no matching case, including the gaps in the stored-procedure
' numbering, yields an empty string rather than an error, so callers must test for "" before using
' the result. Adding an entry takes a new enum member plus a matching case in the corresponding
' lookup.
Partial Public Class clsProceduriStocateStringuri

#Region "Properties"

#End Region

    ''' <summary>
    ''' Toate procedurile stocate aici nu mai trebuie folosite in noul ConstructPM, singura 
    ''' exceptie sunt procedurile
    ''' =====================================================================================
    ''' _ModificaPartener
    ''' _AddUtilajOferta
    ''' =====================================================================================
    ''' </summary>
    Public Function ProceduraStocata_A_Nu_Se_Folosi_Dupa_196(ByVal valoareenum As Int32) As String

        ' The parameter is a plain Int32, so any integer is accepted; each case compares it with
        ' the enum member's underlying Int32 value, so passing 3 matches adaugaOferta and returns
        ' _adaugaOferta.
        Select Case valoareenum
            Case enum_proceduriStocate.adaugaconexiuneMatOfMatTehn
                Return _adaugaconexiuneMatOfMatTehn
            Case enum_proceduriStocate.adaugaConexiuneUtOfUt
                Return _adaugaConexiuneUtOfUt
            Case enum_proceduriStocate.adaugaOferta
                Return _adaugaOferta
            Case enum_proceduriStocate.adaugaPartener
                Return _adaugaPartener
            Case enum_proceduriStocate.adaugaPretMaterialOferta
                Return _adaugaPretMaterialOferta
            Case enum_proceduriStocate.adaugaUM
                Return _adaugaUM
            Case enum_proceduriStocate.addIndiceCAEN
                Return _addIndiceCAEN
            Case enum_proceduriStocate.addIndiceRecapitulatie
                Return _addIndiceRecapitulatie
            Case enum_proceduriStocate.addIndiceRecapitulatieLaRecapitulatie
                Return _addIndiceRecapitulatieLaRecapitulatie
            Case enum_proceduriStocate.addIndiceTotal
                Return _addIndiceTotal
            Case enum_proceduriStocate.addListaResurse
                Return _addListaResurse
            Case enum_proceduriStocate.addManopera
                Return _addManopera
            Case enum_proceduriStocate.addMaterialOfertaListaAnexe
                Return _addMaterialOfertaListaAnexe
            Case enum_proceduriStocate.addMaterialTehnologicNou
                Return _addMaterialTehnologicNou
            ' This value maps to _addMaterialTehnologicNouLista_Inainte_De_196 rather than to a
            ' member named exactly after the enum value, so renaming either side must keep this
            ' pairing intact.
            Case enum_proceduriStocate.addMaterialTehnologicNouLista
                Return _addMaterialTehnologicNouLista_Inainte_De_196
            Case enum_proceduriStocate.addMijlocTransport
                Return _addMijlocTransport
            Case enum_proceduriStocate.addNormaCompusa
                Return _addNormaCompusa
            Case enum_proceduriStocate.addOfertaMaterialListaResurse
                Return _addOfertaMaterialListaResurse
            Case enum_proceduriStocate.addPretManopera
                Return _addPretManopera
            Case enum_proceduriStocate.addPretMijlocTransport
                Return _addPretMijlocTransport
            Case enum_proceduriStocate.addPretTransport
                Return _addPretTransport
            Case enum_proceduriStocate.addPreturiReferintaManopera
                Return _addPreturiReferintaManopera
            Case enum_proceduriStocate.addPreturiReferintaMateriale
                Return _addPreturiReferintaMateriale
            Case enum_proceduriStocate.addPreturiReferintaTransport
                Return _addPreturiReferintaTransport
            Case enum_proceduriStocate.addPreturiReferintaUtilaj
                Return _addPreturiReferintaUtilaj
            Case enum_proceduriStocate.addPretUtilaj
                Return _addPretUtilaj
            Case enum_proceduriStocate.addPretUtilajOferta
                Return _addPretUtilajOferta
            Case enum_proceduriStocate.addTipAuto
                Return _addTipAuto
            Case enum_proceduriStocate.addTransport
                Return _addTransport
            Case enum_proceduriStocate.addUtilaj
                Return _addUtilaj
            Case enum_proceduriStocate.AddUtilajOferta
                Return _AddUtilajOferta
            Case enum_proceduriStocate.addUtilajOfertaListaUtilaje
                Return _addUtilajOfertaListaUtilaje
            Case enum_proceduriStocate.addValoriIndiciCAENNecompletatiData
                Return _addValoriIndiciCAENNecompletatiData
            Case enum_proceduriStocate.clonareRecapitulatie
                Return _clonareRecapitulatie
            Case enum_proceduriStocate.indexarePreturiMaterialOferta
                Return _indexarePreturiMaterialOferta
            Case enum_proceduriStocate.indexarePreturiReferintaMaterialTehnologic
                Return _indexarePreturiReferintaMaterialTehnologic
            Case enum_proceduriStocate.indexarePreturiReferintaResurseEchipamente
                Return _indexarePreturiReferintaResurseEchipamente
            Case enum_proceduriStocate.indexarePreturiReferintaResurseManopera
                Return _indexarePreturiReferintaResurseManopera
            Case enum_proceduriStocate.indexarePreturiReferintaResurseMijlocTransport
                Return _indexarePreturiReferintaResurseMijlocTransport
            Case enum_proceduriStocate.indexarePreturiReferintaResurseTransport
                Return _indexarePreturiReferintaResurseTransport
            Case enum_proceduriStocate.indexarePreturiReferintaResurseUtilaj
                Return _indexarePreturiReferintaResurseUtilaj
            Case enum_proceduriStocate.indexarePreturiUtilajOferta
                Return _indexarePreturiUtilajOferta
            Case enum_proceduriStocate.modificaOferta
                Return _modificaOferta
            Case enum_proceduriStocate.ModificaPartener
                Return _ModificaPartener
            ' Case order does not follow the enum numbering: this value is 56, the highest, yet it
            ' is tested before 53, 54 and 55. Select Case matches on value, so the order has no
            ' effect on the result.
            Case enum_proceduriStocate.scrieDataPrefixPretReferintaInVersiune
                Return _scrieDataPrefixPretReferintaInversiune
            Case enum_proceduriStocate.stergeResursaDinListaResurse
                Return _stergeResursaDinListaResurse
            Case enum_proceduriStocate.addModEchipament
                Return _addModEchipament
            Case enum_proceduriStocate.addPretEchipament
                Return _addPretEchipament
            ' Reached for every code without a case: the unused numbers 4, 14, 32, 34 and 49 to
            ' 52, zero, negatives and anything above 56. For example, valoareenum 4 returns "".
            Case Else
                Return ""
        End Select
    End Function
    ''' <summary>
    ''' The numbers are explicit and not contiguous, and the lookup keys on the integer alone. A new
    ''' member therefore needs a number no other member uses, and that number must also get its own
    ''' case in the lookup.
    ''' </summary>
    Public Enum enum_proceduriStocate
        adaugaconexiuneMatOfMatTehn = 1
        adaugaConexiuneUtOfUt = 2
        adaugaOferta = 3
        adaugaPartener = 5
        adaugaPretMaterialOferta = 6
        adaugaUM = 7
        addIndiceCAEN = 8
        addIndiceRecapitulatie = 9
        addIndiceRecapitulatieLaRecapitulatie = 10
        addIndiceTotal = 11
        addListaResurse = 12
        addManopera = 13
        addMaterialOfertaListaAnexe = 15
        addMaterialTehnologicNou = 16
        addMaterialTehnologicNouLista = 17
        addMijlocTransport = 18
        addNormaCompusa = 19
        addOfertaMaterialListaResurse = 20
        addPretManopera = 21
        addPretMijlocTransport = 22
        addPretTransport = 23
        addPreturiReferintaManopera = 24
        addPreturiReferintaMateriale = 25
        addPreturiReferintaTransport = 26
        addPreturiReferintaUtilaj = 27
        addPretUtilaj = 28
        addPretUtilajOferta = 29
        addTipAuto = 30
        addTransport = 31
        addUtilaj = 33
        AddUtilajOferta = 35
        addUtilajOfertaListaUtilaje = 36
        addValoriIndiciCAENNecompletatiData = 37
        clonareRecapitulatie = 38
        indexarePreturiMaterialOferta = 39
        indexarePreturiReferintaMaterialTehnologic = 40
        indexarePreturiReferintaResurseEchipamente = 41
        indexarePreturiReferintaResurseManopera = 42
        indexarePreturiReferintaResurseMijlocTransport = 43
        indexarePreturiReferintaResurseTransport = 44
        indexarePreturiReferintaResurseUtilaj = 45
        indexarePreturiUtilajOferta = 46
        modificaOferta = 47
        ModificaPartener = 48
        ''' <summary>
        ''' Numbering jumps here from 48 to 53. scrieDataPrefixPretReferintaInVersiune, at 56, is
        ''' declared last even though its case appears earlier in the lookup.
        ''' </summary>
        stergeResursaDinListaResurse = 53
        addModEchipament = 54
        addPretEchipament = 55
        scrieDataPrefixPretReferintaInVersiune = 56
    End Enum

    ''' <summary>
    ''' This numbering is separate from enum_proceduriStocate, so 1 means ToRomanNumeral here but
    ''' adaugaconexiuneMatOfMatTehn there; passing a code to the wrong lookup silently returns the
    ''' wrong text.
    ''' </summary>
    Public Enum enum_functii
        ToRomanNumeral = 1
        getPrefixDataIndiceCAEN = 2
    End Enum

    ''' <summary>
    ''' Uses the same lookup pattern for the function-name members: 1 returns _ToRomanNumeral and 2
    ''' returns _getPrefixDataIndiceCAEN.
    ''' </summary>
    Public Function Functii(ByVal valoareEnum As Int32) As String
        Select Case valoareEnum
            Case enum_functii.ToRomanNumeral
                Return _ToRomanNumeral
            Case enum_functii.getPrefixDataIndiceCAEN
                Return _getPrefixDataIndiceCAEN
        End Select
        ' There is no Case Else here, so any other value, such as 0 or 3, falls out of the Select
        ' and gets the empty string from this line.
        Return ""

    End Function

End Class
