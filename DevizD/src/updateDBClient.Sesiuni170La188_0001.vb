' Carries a client database from schema version 170 to 189 in numbered steps, with one function
' per version pair. Each branching function takes the current version as a string and runs the
' step for that value. It then calls itself with the next value until it reaches its target, which
' it returns; any other value throws, so a call only accepts versions in its own range.
' Intermediate values such as 183.0005 let a run resume after the last completed step. Most steps
' send SQL through executeNonQuery, and each overwrites _NrLiniiAfectate with the latest count.
Option Compare Text

Imports GarneTo.Utilitare

Partial Public Class updateDBClient


#Region "Sesiunea - versiunea 170 ____ 171"

    ''' <summary>
    ''' Trace: 170 runs the empty launch hook and recurses with 171, which is returned unchanged.
    ''' Passing 171 directly skips the hook and returns at once. Every branching function below
    ''' follows this shape.
    ''' </summary>
    Private Function sesiunea_170____171(ByVal versiuneVeche As String) As String
        Select Case versiuneVeche

            Case "170"
                sesiunea_LansareVersiune171()
                Return sesiunea_170____171("171")

            Case "171"
                Return versiuneVeche

            Case Else
                ' Any value other than 170 or 171, including a later version, stops the update
                ' with this message. Callers must therefore route each version to the function
                ' whose range holds it.
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)

        End Select
    End Function

    ''' <summary>
    ''' Empty body, so reaching 171 makes no database change.
    ''' </summary>
    Private Sub sesiunea_LansareVersiune171()

    End Sub

#End Region


#Region "Sesiunea - versiunea 171 ____ 172"

    ''' <summary>
    ''' Same two-state chain as the 170 step: 171 triggers the empty hook and becomes 172, and 172
    ''' is returned as is.
    ''' </summary>
    Private Function sesiunea_171____172(ByVal versiuneVeche As String) As String
        Select Case versiuneVeche

            Case "171"
                sesiunea_LansareVersiune172()
                Return sesiunea_171____172("172")

            Case "172"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)

        End Select
    End Function

    Private Sub sesiunea_LansareVersiune172()

    End Sub

#End Region


#Region "Sesiunea - versiunea 172 ____ 173"
    ''' <summary>
    ''' Three states: 172 runs the option update and becomes 172.0001, which runs the hook and
    ''' becomes 173. A run that stops after the update therefore resumes at the hook without
    ''' repeating it.
    ''' </summary>
    Private Function sesiunea_172____173(ByVal versiuneVeche As String) As String
        Select Case versiuneVeche
            Case "172"
                sesiunea_172____172_0001_Garvaza_Update_AfisareAntet()
                Return sesiunea_172____173("172.0001")

            Case "172.0001"
                sesiunea_LansareVersiune173()
                Return sesiunea_172____173("173")

            Case "173"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)

        End Select
    End Function

    Private Sub sesiunea_172____172_0001_Garvaza_Update_AfisareAntet()
        ' Sets Valoare to the text True on every row whose codOptiune is 22, whatever it held
        ' before, so running it twice gives the same result.
        Dim sql As String = _
            " UPDATE Link_OptiuniRaportare_Structura" + _
            " SET Valoare='True'" + _
            " WHERE codOptiune=22  "
        _NrLiniiAfectate = executeNonQuery(sql)
    End Sub

    Private Sub sesiunea_LansareVersiune173()

    End Sub

#End Region


#Region "Sesiunea - versiunea 173 ____ 174"
    Private Function sesiunea_173____174(ByVal versiuneVeche As String) As String
        Select Case versiuneVeche
            Case "173"
                sesiunea_LansareVersiune174()
                Return sesiunea_173____174("174")

            Case "174"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)

        End Select
    End Function

    Private Sub sesiunea_LansareVersiune174()

    End Sub

#End Region


#Region "Sesiunea - versiunea 174____ 175"
    ''' <summary>
    ''' 174 adds the Structura column, then 174.0001 runs the empty hook and leads to 175.
    ''' </summary>
    Private Function sesiunea_174____175(ByVal versiuneVeche As String) As String
        Select Case versiuneVeche
            Case "174"
                sesiunea_174____174_0001_Ion_AddColoanaPeStructura()
                Return sesiunea_174____175("174.0001")

            Case "174.0001"
                sesiunea_LansareVersiune175()
                Return sesiunea_174____175("175")

            Case "175"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)

        End Select
    End Function
    Private Sub sesiunea_174____174_0001_Ion_AddColoanaPeStructura()
        Dim sql As String
        ' The column is nullable, so existing Structura rows accept it without a default and get
        ' NULL. The ALTER assumes InvestitieCalculata is not yet present; otherwise the server
        ' rejects it and the version stays at 174.
        sql = "	ALTER TABLE Structura ADD InvestitieCalculata INT NULL"
        _NrLiniiAfectate = executeNonQuery(sql)
    End Sub
    Private Sub sesiunea_LansareVersiune175()

    End Sub

#End Region


#Region "Sesiunea - versiunea 175 ____ 176"

    ''' <summary>
    ''' Plain two-state chain with an empty hook, as for 170 to 171.
    ''' </summary>
    Private Function sesiunea_175____176(ByVal versiuneVeche As String) As String
        Select Case versiuneVeche

            Case "175"
                sesiunea_LansareVersiune176()
                Return sesiunea_175____176("176")

            Case "176"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)

        End Select
    End Function

    Private Sub sesiunea_LansareVersiune176()

    End Sub

#End Region


#Region "Sesiunea - versiunea 176 ____ 177"

    Private Function sesiunea_176____177(ByVal versiuneVeche As String) As String
        Select Case versiuneVeche

            Case "176"
                sesiunea_LansareVersiune177()
                Return sesiunea_176____177("177")

            Case "177"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)

        End Select
    End Function

    Private Sub sesiunea_LansareVersiune177()

    End Sub

#End Region

#Region "Sesiunea - versiunea 177 ____ 178"

    Private Function sesiunea_177____178(ByVal versiuneVeche As String) As String
        Select Case versiuneVeche

            Case "177"
                sesiunea_LansareVersiune178()
                Return sesiunea_177____178("178")

            Case "178"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)

        End Select
    End Function

    Private Sub sesiunea_LansareVersiune178()

    End Sub

#End Region

#Region "Sesiunea - versiunea 178 ____ 179"

    ''' <summary>
    ''' 178 registers the new access right, then 178.0001 leads to 179.
    ''' </summary>
    Private Function sesiunea_178____179(ByVal versiuneVeche As String) As String
        Select Case versiuneVeche

            Case "178"
                sesiunea_178____178_0001_Melrerix_AddRestrictiiAcces()
                Return sesiunea_178____179("178.0001")

            Case "178.0001"
                sesiunea_LansareVersiune179()
                Return sesiunea_178____179("179")

            Case "179"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)

        End Select
    End Function

    Private Sub sesiunea_178____178_0001_Melrerix_AddRestrictiiAcces()
        ' The right is created under the Administrare group with the label Administrare
        ' integritate. Step 183.0005 later renames rows holding exactly that label, so the two
        ' strings must stay matched.
        AdaugaDrepturiAcces(Utilizatori.enum_GrupDrepturiAcces.Administrare, Utilizatori.enum_DrepturiAcces.EditareNormeRepublicane, "Administrare integritate")
        ' Runs only after the right exists from the call above, and assigns it with 2 as the first
        ' argument.
        AdaugaDrepturiAccesAtribuite(2, Utilizatori.enum_DrepturiAcces.EditareNormeRepublicane)
    End Sub

    Private Sub sesiunea_LansareVersiune179()

    End Sub

#End Region

#Region "Sesiunea - versiunea 179 ____ 180"

    Private Function sesiunea_179____180(ByVal versiuneVeche As String) As String
        Select Case versiuneVeche

            Case "179"
                sesiunea_179_0000____179_0001_Dalrovio_AdaugColoane_GrupResursa_Variante()
                Return sesiunea_179____180("179.0001")

            Case "179.0001"
                sesiunea_LansareVersiune180()
                Return sesiunea_179____180("180")

            Case "180"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)

        End Select
    End Function

    Private Sub sesiunea_179_0000____179_0001_Dalrovio_AdaugColoane_GrupResursa_Variante()
        Dim sql As String

        ' Variante gets NumarPuncte first. Each statement runs on its own, so if a later ALTER
        ' fails, the earlier columns stay in place and no 179.0001 value is ever returned.
        sql = _
            "	ALTER TABLE Variante" + vbCrLf + _
            "	ADD   NumarPuncte float NULL"

        _NrLiniiAfectate = executeNonQuery(sql)


        ' Adds nine transport unit price columns plus NumarPuncte. They cover three bases, each
        ' with plain, _Reteta and _Explicitat forms, in one ALTER, so they are added together or
        ' not at all.
        sql = _
        "	ALTER TABLE GrupResursa" + vbCrLf + _
        "	ADD   PretUnitarTransportResursa            float NULL" + vbCrLf + _
        "		, PretUnitarTransportResursa_Reteta     float NULL" + vbCrLf + _
        "		, PretUnitarTransportResursa_Explicitat float NULL" + vbCrLf + _
        "		, PretUnitarTransportFraht              float NULL" + vbCrLf + _
        "		, PretUnitarTransportFraht_Reteta       float NULL" + vbCrLf + _
        "		, PretUnitarTransportFraht_Explicitat   float NULL" + vbCrLf + _
        "		, PretUnitarTransportSantier            float NULL" + vbCrLf + _
        "		, PretUnitarTransportSantier_Reteta     float NULL" + vbCrLf + _
        "		, PretUnitarTransportSantier_Explicitat float NULL" + vbCrLf + _
        "		, NumarPuncte                           float NULL"

        _NrLiniiAfectate = executeNonQuery(sql)


        ' GrupResursaDecont receives the same ten columns as GrupResursa, keeping the unit price
        ' columns of the two tables aligned.
        sql = _
        "	ALTER TABLE GrupResursaDecont" + vbCrLf + _
        "	ADD   PretUnitarTransportResursa            float NULL" + vbCrLf + _
        "		, PretUnitarTransportResursa_Reteta     float NULL" + vbCrLf + _
        "		, PretUnitarTransportResursa_Explicitat float NULL" + vbCrLf + _
        "		, PretUnitarTransportFraht              float NULL" + vbCrLf + _
        "		, PretUnitarTransportFraht_Reteta       float NULL" + vbCrLf + _
        "		, PretUnitarTransportFraht_Explicitat   float NULL" + vbCrLf + _
        "		, PretUnitarTransportSantier            float NULL" + vbCrLf + _
        "		, PretUnitarTransportSantier_Reteta     float NULL" + vbCrLf + _
        "		, PretUnitarTransportSantier_Explicitat float NULL" + vbCrLf + _
        "		, NumarPuncte                           float NULL"

        _NrLiniiAfectate = executeNonQuery(sql)


        ' A second ALTER on GrupResursaDecont adds the matching nine PretTotal columns, without
        ' NumarPuncte. GrupResursa gets no total columns.
        sql = _
        "	ALTER TABLE GrupResursaDecont" + vbCrLf + _
        "	ADD   PretTotalTransportResursa            float NULL" + vbCrLf + _
        "		, PretTotalTransportResursa_Reteta     float NULL" + vbCrLf + _
        "		, PretTotalTransportResursa_Explicitat float NULL" + vbCrLf + _
        "		, PretTotalTransportFraht              float NULL" + vbCrLf + _
        "		, PretTotalTransportFraht_Reteta       float NULL" + vbCrLf + _
        "		, PretTotalTransportFraht_Explicitat   float NULL" + vbCrLf + _
        "		, PretTotalTransportSantier            float NULL" + vbCrLf + _
        "		, PretTotalTransportSantier_Reteta     float NULL" + vbCrLf + _
        "		, PretTotalTransportSantier_Explicitat float NULL"

        _NrLiniiAfectate = executeNonQuery(sql)

    End Sub

    Private Sub sesiunea_LansareVersiune180()

    End Sub

#End Region

#Region "Sesiunea - versiunea 180 ____ 181"
    ''' <summary>
    ''' Ignores versiuneVeche and returns 181 at once, so any input passes with no check and no
    ''' database change. The 181, 182 and 184 to 187 functions behave the same way.
    ''' </summary>
    Private Function sesiunea_180____181(ByVal versiuneVeche As String) As String
        Return "181"

    End Function

#End Region

#Region "Sesiunea - versiunea 181 ____ 182"
    ''' <summary>
    ''' Returns its target regardless of input, like the function above.
    ''' </summary>
    Private Function sesiunea_181____182(ByVal versiuneVeche As String) As String
        Return "182"

    End Function

#End Region

#Region "Sesiunea - versiunea 182 ____ 183"
    Private Function sesiunea_182____183(ByVal versiuneVeche As String) As String
        Return "183"

    End Function

#End Region


#Region "Sesiunea - versiunea 183 ____ 184"

    ''' <summary>
    ''' Twelve ordered steps followed by the hook at 183.0012. For example, passing 183.0008 runs
    ''' only the deletions, the copy to Nivel 1008 rows, the two corrections and the hook, then
    ''' returns 184. Later steps rely on earlier ones: 183.0004 gives a position to file 47, which
    ''' 183.0002 adds, and 183.0010 renames what 183.0009 set.
    ''' </summary>
    Private Function sesiunea_183____184(ByVal versiuneVeche As String) As String
        Select Case versiuneVeche

            Case "183"
                sesiunea_183_0000____183_0001_Dalrovio_AdaugColoanaValoarePunct()
                Return sesiunea_183____184("183.0001")

            Case "183.0001"
                sesiunea_183_0001____183_0002_Dalrovio_AdaugRaportNou()
                Return sesiunea_183____184("183.0002")

            Case "183.0002"
                sesiunea_183_0002____183_0003_Dalrovio_AdaugColoaneStructura()
                Return sesiunea_183____184("183.0003")

            Case "183.0003"
                sesiunea_183_0003____183_0004_Melrerix_ModificarePozitieFisiere()
                Return sesiunea_183____184("183.0004")

            Case "183.0004"
                sesiunea_183_0004____183_0005_Dalrovio_AdaugColoane_GrupResursa()
                Return sesiunea_183____184("183.0005")

            Case "183.0005"
                sesiunea_183_0005____183_0006_Melrerix_ModificareDenumireRestrictieIntegritate()
                Return sesiunea_183____184("183.0006")

            Case "183.0006"
                sesiunea_183_0006____183_0007_Melrerix_AdaugareColoanaCodGrupUtilizatori()
                Return sesiunea_183____184("183.0007")

            Case "183.0007"
                sesiunea_183_0007____183_0008_Dalrovio_AdaugColoaneStructura()
                Return sesiunea_183____184("183.0008")

            Case "183.0008"
                sesiunea_183_0008____183_0009_Garvaza_Sterg_Capitolele_H1_H2()
                Return sesiunea_183____184("183.0009")

            Case "183.0009"
                sesiunea_183_0009____183_0010_Ion_SetValoriEditabileListaEchipamente()
                Return sesiunea_183____184("183.0010")

            Case "183.0010"
                sesiunea_183_0010____183_0011_Melrerix_Corectare_Denumire_Devizul_Obiectului()
                Return sesiunea_183____184("183.0011")

            Case "183.0011"
                sesiunea_183_0011____183_0012_Melrerix_Corectare_Relatie_Structura_StructuraC1()
                Return sesiunea_183____184("183.0012")

            Case "183.0012"
                sesiunea_LansareVersiune184()
                Return sesiunea_183____184("184")

            Case "184"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)

        End Select
    End Function

    Private Sub sesiunea_183_0000____183_0001_Dalrovio_AdaugColoanaValoarePunct()
        Dim sql As String

        ' Structura, Deviz and Link_Decont_Deviz each get ValoarePunct as a nullable float in
        ' three separate statements. Step 183.0003 later adds further columns to the same three
        ' tables.
        sql = _
        "	ALTER TABLE Structura" + vbCrLf + _
        "	ADD   ValoarePunct FLOAT NULL"

        _NrLiniiAfectate = executeNonQuery(sql)


        sql = _
        "	ALTER TABLE Deviz" + vbCrLf + _
        "	ADD   ValoarePunct FLOAT NULL"

        _NrLiniiAfectate = executeNonQuery(sql)


        sql = _
        "	ALTER TABLE Link_Decont_Deviz" + vbCrLf + _
        "	ADD   ValoarePunct FLOAT NULL"

        _NrLiniiAfectate = executeNonQuery(sql)

    End Sub


    Private Sub sesiunea_183_0001____183_0002_Dalrovio_AdaugRaportNou()

        ' Registers file 47 with the short name P5. The three visibility calls below and position
        ' 31 in step 183.0004 all use the same code 47.
        AdaugareFisierNou_panaLa217_0019(47, "P5", "Devizul detaliat pe puncte", 47)

        ' Three calls with the pairs 100/100, 101/1000 and 1001/1001, all with the same collection
        ' option and the True flag.
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(47, 100, 100, enum_tipuriColectii.NiciunaDinColectiile__PrestabiliteInUtilitare__, True)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(47, 101, 1000, enum_tipuriColectii.NiciunaDinColectiile__PrestabiliteInUtilitare__, True)
        AdaugareVizibilitateFisierCuAtasareFisiereLaStructura(47, 1001, 1001, enum_tipuriColectii.NiciunaDinColectiile__PrestabiliteInUtilitare__, True)

    End Sub

    Private Sub sesiunea_183_0002____183_0003_Dalrovio_AdaugColoaneStructura()
        Dim sql As String

        ' Four nullable float columns, added in one statement per table, with the same set on
        ' Structura, Deviz and Link_Decont_Deviz.
        sql = _
        "	ALTER TABLE Structura" + vbCrLf + _
        "	ADD   NumarPuncte              FLOAT NULL" + vbCrLf + _
        "	    , CheltDirTransportResursa FLOAT NULL" + vbCrLf + _
        "	    , CheltDirTransportFraht   FLOAT NULL" + vbCrLf + _
        "	    , CheltDirTransportArticol FLOAT NULL"

        _NrLiniiAfectate = executeNonQuery(sql)


        sql = _
        "	ALTER TABLE Deviz" + vbCrLf + _
        "	ADD   NumarPuncte              FLOAT NULL" + vbCrLf + _
        "	    , CheltDirTransportResursa FLOAT NULL" + vbCrLf + _
        "	    , CheltDirTransportFraht   FLOAT NULL" + vbCrLf + _
        "	    , CheltDirTransportArticol FLOAT NULL"

        _NrLiniiAfectate = executeNonQuery(sql)


        sql = _
        "	ALTER TABLE Link_Decont_Deviz" + vbCrLf + _
        "	ADD   NumarPuncte              FLOAT NULL" + vbCrLf + _
        "	    , CheltDirTransportResursa FLOAT NULL" + vbCrLf + _
        "	    , CheltDirTransportFraht   FLOAT NULL" + vbCrLf + _
        "	    , CheltDirTransportArticol FLOAT NULL"

        _NrLiniiAfectate = executeNonQuery(sql)

    End Sub

    ''' <summary>
    ''' Writes positions 1 to 31 in order, one per call. Each first argument appears once and each
    ''' position is used once, so no two calls collide. The file 47 added in 183.0002 takes the last
    ''' position, 31.
    ''' </summary>
    Private Sub sesiunea_183_0003____183_0004_Melrerix_ModificarePozitieFisiere()
        SetPozitieFisier(13, 1)
        SetPozitieFisier(2, 2)
        SetPozitieFisier(31, 3)
        SetPozitieFisier(12, 4)
        SetPozitieFisier(3, 5)
        SetPozitieFisier(32, 6)
        SetPozitieFisier(4, 7)
        SetPozitieFisier(5, 8)
        SetPozitieFisier(33, 9)
        SetPozitieFisier(6, 10)
        SetPozitieFisier(16, 11)
        SetPozitieFisier(7, 12)
        SetPozitieFisier(8, 13)
        SetPozitieFisier(9, 14)
        SetPozitieFisier(11, 15)
        SetPozitieFisier(34, 16)
        SetPozitieFisier(10, 17)
        SetPozitieFisier(35, 18)
        SetPozitieFisier(1, 19)
        SetPozitieFisier(36, 20)
        SetPozitieFisier(44, 21)
        SetPozitieFisier(45, 22)
        SetPozitieFisier(46, 23)
        SetPozitieFisier(25, 24)
        SetPozitieFisier(26, 25)
        SetPozitieFisier(27, 26)
        SetPozitieFisier(28, 27)
        SetPozitieFisier(29, 28)
        SetPozitieFisier(15, 29)
        SetPozitieFisier(17, 30)
        SetPozitieFisier(47, 31)
    End Sub

    Private Sub sesiunea_183_0004____183_0005_Dalrovio_AdaugColoane_GrupResursa()
        Dim sql As String

        ' GrupResursa gets only the unit column. GrupResursaDecont gets it plus a PretTotal
        ' counterpart, matching the unit/total pairing of step 179.0001.
        sql = _
        "	ALTER TABLE GrupResursa" + vbCrLf + _
        "	ADD   PretUnitarTransportSantierGrupResursa float NULL"

        _NrLiniiAfectate = executeNonQuery(sql)


        sql = _
        "	ALTER TABLE GrupResursaDecont" + vbCrLf + _
        "	ADD   PretUnitarTransportSantierGrupResursa float NULL"

        _NrLiniiAfectate = executeNonQuery(sql)


        sql = _
        "	ALTER TABLE GrupResursaDecont" + vbCrLf + _
        "	ADD   PretTotalTransportSantierGrupResursa float NULL"

        _NrLiniiAfectate = executeNonQuery(sql)

    End Sub

    Private Sub sesiunea_183_0005____183_0006_Melrerix_ModificareDenumireRestrictieIntegritate()
        ' Matches only rows whose DreptAcces equals the label written in step 178.0001, using the
        ' database collation for the comparison. If no such row exists, nothing changes.
        Dim sql As String = "UPDATE    DrepturiAcces" & vbCrLf & _
                            "SET              DreptAcces = 'Editare norme republicane'" & vbCrLf & _
                            "WHERE     (DreptAcces = 'Administrare integritate')"

        _NrLiniiAfectate = Me.executeNonQuery(sql)
    End Sub

    Private Sub sesiunea_183_0006____183_0007_Melrerix_AdaugareColoanaCodGrupUtilizatori()
        Dim sql As String
        ' The column has to be nullable because the foreign key below uses ON DELETE SET NULL.
        sql = "ALTER TABLE Structura ADD codGrupUtilizatori int null"
        _NrLiniiAfectate = Me.executeNonQuery(sql)

        ' Added as a separate statement after the column exists, so all existing rows are NULL and
        ' pass the check. Deleting a GrupuriSecuritate row clears codGrupUtilizatori on its
        ' Structura rows, and changing its ID updates them.
        sql = "ALTER TABLE Structura ADD CONSTRAINT [FK____Structura____GrupuriSecuritate] FOREIGN KEY (codGrupUtilizatori) REFERENCES [dbo].[GrupuriSecuritate] (ID) ON UPDATE CASCADE ON DELETE SET NULL"
        _NrLiniiAfectate = Me.executeNonQuery(sql)
    End Sub

    Private Sub sesiunea_183_0007____183_0008_Dalrovio_AdaugColoaneStructura()
        Dim sql As String

        ' Adds the per-group site transport price and DenumireRecapitulatie to the same three
        ' tables as steps 183.0001 and 183.0003.
        sql = _
        "	ALTER TABLE Structura" + vbCrLf + _
        "	ADD   PretUnitarTransportSantierGrupResursa FLOAT NULL" + vbCrLf + _
        "	    , DenumireRecapitulatie                 VARCHAR(MAX)"
        _NrLiniiAfectate = executeNonQuery(sql)

        sql = _
        "	ALTER TABLE Deviz" + vbCrLf + _
        "	ADD   PretUnitarTransportSantierGrupResursa FLOAT NULL" + vbCrLf + _
        "	    , DenumireRecapitulatie                 VARCHAR(MAX)"
        _NrLiniiAfectate = executeNonQuery(sql)

        sql = _
        "	ALTER TABLE Link_Decont_Deviz" + vbCrLf + _
        "	ADD   PretUnitarTransportSantierGrupResursa FLOAT NULL" + vbCrLf + _
        "	    , DenumireRecapitulatie                 VARCHAR(MAX)"
        _NrLiniiAfectate = executeNonQuery(sql)

        ' Runs after the ALTER above has finished, because the column must exist when this
        ' statement compiles. Structura rows with no Recapitulatie whose codDeviz equals their
        ' codStructura keep NULL. Where several rows match, SQL Server's UPDATE ... FROM writes
        ' one of them in no set order.
        sql = _
        "   UPDATE Structura" + vbCrLf + _
        "   SET  DenumireRecapitulatie = Recapitulatie.Denumire" + vbCrLf + _
        "   FROM Structura INNER JOIN" + vbCrLf + _
        "       Recapitulatie ON Structura.codStructura = Recapitulatie.codDeviz"
        _NrLiniiAfectate = executeNonQuery(sql)

    End Sub

    Private Sub sesiunea_183_0008____183_0009_Garvaza_Sterg_Capitolele_H1_H2()
        Dim sql As String

        ' Deletes a Manopera row only when both conditions hold: codEx has exactly four characters
        ' and codManopera is below 50000000. For example, 49999999 with a four-character codEx
        ' goes, while 50000000 stays.
        sql = "	DELETE FROM Manopera WHERE LEN(codEx)=4 AND codManopera<50000000"
        _NrLiniiAfectate = Me.executeNonQuery(sql)

        ' Same rule for Utilaj, but with a five-character codEx.
        sql = "	DELETE FROM Utilaj WHERE LEN(codEx)=5 AND codUtilaj<50000000"
        _NrLiniiAfectate = Me.executeNonQuery(sql)

        ' Step 183.0010 overwrites this name: it moves the text to Descriere and sets Denumire to
        ' DO, so after both steps Denumire is DO.
        sql = " UPDATE    Fisier  SET Denumire = 'Devizul Obiectului' WHERE codFisier = 12"
        _NrLiniiAfectate = Me.executeNonQuery(sql)

        ' Deletes exactly two indicator codes; a code that is absent causes no error.
        sql = "	DELETE FROM Indicatoare WHERE codIndicator=590000 OR codIndicator=600000"
        _NrLiniiAfectate = Me.executeNonQuery(sql)
    End Sub

    Private Sub sesiunea_183_0009____183_0010_Ion_SetValoriEditabileListaEchipamente()

        ' Joins Structura to itself on codParinte and copies CursEuro, DataCurs, Tva and the
        ' project, drawing and phase fields from each parent row onto its Nivel 1008 children.
        ' Children without a parent row are left untouched.
        Dim sql As String = _
        "UPDATE    Structura" & vbCrLf & _
        "SET Structura.CursEuro=S_1.CursEuro, Structura.DataCurs=S_1.DataCurs, Structura.Tva=S_1.Tva,      " & vbCrLf & _
        "    Structura.titluProiect=S_1.titluProiect, Structura.nrProiect=S_1.nrProiect, Structura.titluPlansa=S_1.titluPlansa," & vbCrLf & _
        "	Structura.nrPlansa=s_1.nrPlansa, Structura.Faza=S_1.Faza   " & vbCrLf & _
        "FROM         Structura INNER JOIN" & vbCrLf & _
        "                      Structura AS S_1 ON Structura.codParinte = S_1.codStructura WHERE Structura.Nivel=" & CStr(1008L)

        _NrLiniiAfectate = Me.executeNonQuery(sql)

        ' Removing the children's partners before the insert below stops the copy from doubling
        ' up. A rerun therefore leaves one copy of each parent partner per child.
        sql = "DELETE FROM ParteneriStructura" & vbCrLf & _
                    "       FROM         ParteneriStructura INNER JOIN" & vbCrLf & _
                    "         Structura ON ParteneriStructura.codStructura = Structura.codStructura WHERE Structura.Nivel=" & CStr(1008L)
        _NrLiniiAfectate = Me.executeNonQuery(sql)

        ' Inserts one row per parent partner for each Nivel 1008 child, taking every column from
        ' the parent's row except codStructura, which becomes the child's. For example, a parent
        ' with three partners and two children yields six rows.
        sql = "INSERT INTO ParteneriStructura" & vbCrLf & _
                    "                      (Adresa, Atribute, Banca, BifaFiltru, CNPContact, CodCM, CodFiscal, codPartener, " & vbCrLf & _
                    "						CodPostal, codStructura, Cont, Contact, Denumire, Email, Fax, GrupaCM, Localitate, " & vbCrLf & _
                    "						 Mobil, Pozitie, RegCom, Relatie, Telefon)" & vbCrLf & _
                    "SELECT     ParteneriStructura_1.Adresa, ParteneriStructura_1.Atribute, ParteneriStructura_1.Banca, ParteneriStructura_1.BifaFiltru, " & vbCrLf & _
                    "			ParteneriStructura_1.CNPContact, ParteneriStructura_1.CodCM, ParteneriStructura_1.CodFiscal, " & vbCrLf & _
                    "			ParteneriStructura_1.codPartener, ParteneriStructura_1.CodPostal, Structura.codStructura AS codStructura, " & vbCrLf & _
                    "            ParteneriStructura_1.Cont, ParteneriStructura_1.Contact, ParteneriStructura_1.Denumire, ParteneriStructura_1.Email, " & vbCrLf & _
                    "			ParteneriStructura_1.Fax, ParteneriStructura_1.GrupaCM, ParteneriStructura_1.Localitate, ParteneriStructura_1.Mobil, " & vbCrLf & _
                    "			ParteneriStructura_1.Pozitie, ParteneriStructura_1.RegCom, ParteneriStructura_1.Relatie, ParteneriStructura_1.Telefon" & vbCrLf & _
                    "FROM         Structura AS S1 INNER JOIN" & vbCrLf & _
                    "                      Structura ON S1.codStructura = Structura.codParinte INNER JOIN" & vbCrLf & _
                    "                      ParteneriStructura AS ParteneriStructura_1 ON S1.codStructura = ParteneriStructura_1.codStructura" & vbCrLf & _
                    "WHERE     (Structura.Nivel = " & CStr(1008L) & ")"
        _NrLiniiAfectate = Me.executeNonQuery(sql)
    End Sub

    Private Sub sesiunea_183_0010____183_0011_Melrerix_Corectare_Denumire_Devizul_Obiectului()
        Dim sql As String

        ' Final naming for file 12: Denumire becomes DO and Descriere becomes Devizul Obiectului.
        sql = " UPDATE    Fisier  SET Denumire = 'DO', Descriere = 'Devizul Obiectului' WHERE codFisier = 12"
        _NrLiniiAfectate = Me.executeNonQuery(sql)
    End Sub

    Private Sub sesiunea_183_0011____183_0012_Melrerix_Corectare_Relatie_Structura_StructuraC1()
        Dim sql As String

        ' Dropping and re-adding the key makes the existing relation cascade on update and delete.
        ' The drop requires the constraint to exist, and between the two statements StructuraC1
        ' has no key to Structura.
        sql = "ALTER TABLE [dbo].[StructuraC1] DROP CONSTRAINT [FK_StructuraC1_Structura]"
        _NrLiniiAfectate = Me.executeNonQuery(sql)

        ' WITH CHECK validates current rows, so this fails if any StructuraC1.codStructura has no
        ' Structura row. Afterwards, deleting a Structura row also deletes its StructuraC1 rows.
        sql = "ALTER TABLE [dbo].[StructuraC1]  WITH CHECK ADD  CONSTRAINT [FK_StructuraC1_Structura] FOREIGN KEY([codStructura])" & vbCrLf & _
                "REFERENCES [dbo].[Structura] ([codStructura])" & vbCrLf & _
                "ON UPDATE CASCADE" & vbCrLf & _
                "ON DELETE CASCADE"
        _NrLiniiAfectate = Me.executeNonQuery(sql)

        ' Enables by name the constraint added just above.
        sql = "ALTER TABLE [dbo].[StructuraC1] CHECK CONSTRAINT [FK_StructuraC1_Structura]"
        _NrLiniiAfectate = Me.executeNonQuery(sql)
    End Sub

    ''' <summary>
    ''' Empty hook, reached after the StructuraC1 correction.
    ''' </summary>
    Private Sub sesiunea_LansareVersiune184()

    End Sub

#End Region

#Region "Sesiunea - versiunea 184 ____ 185"
    ''' <summary>
    ''' Like the 180 to 183 functions, it returns its target without looking at the input.
    ''' </summary>
    Private Function sesiunea_184____185(ByVal versiuneVeche As String) As String
        Return "185"

    End Function

#End Region

#Region "Sesiunea - versiunea 185 ____ 186"
    Private Function sesiunea_185____186(ByVal versiuneVeche As String) As String
        Return "186"

    End Function

#End Region

#Region "Sesiunea - versiunea 186 ____ 187"

    Private Function sesiunea_186____187(ByVal versiuneVeche As String) As String
        Return "187"

    End Function

#End Region

#Region "Sesiunea - versiunea 187 ____ 188"

    Private Function sesiunea_187____188(ByVal versiuneVeche As String) As String
        Return "188"

    End Function

#End Region


#Region "Sesiunea - versiunea 188 ____ 189"

    ''' <summary>
    ''' Three steps run in order. Then 188.0003 jumps straight to 189 with no launch hook, unlike
    ''' the earlier chains.
    ''' </summary>
    Private Function sesiunea_188____189(ByVal versiuneVeche As String) As String
        Select Case versiuneVeche

            Case "188"
                sesiunea_188_0000____188_0001_Melrerix_ModificRelatii()
                Return sesiunea_188____189("188.0001")

            Case "188.0001"
                sesiunea_188_0001____188_0002_Garvaza_Curatenie_in_indicatoare_si_resurse()
                Return sesiunea_188____189("188.0002")

            Case "188.0002"
                sesiunea_188_0002____188_0003_Mihai_Update_ColectiiIndicatoare()
                Return sesiunea_188____189("188.0003")

            Case "188.0003"
                Return sesiunea_188____189("189")

            Case "189"
                Return versiuneVeche

            Case Else
                Throw New Exception("Pas actualizare necunoscut: " & versiuneVeche)

        End Select
    End Function

    Private Sub sesiunea_188_0000____188_0001_Melrerix_ModificRelatii()
        Dim sql As String

        ' Same drop and re-add with cascades as the StructuraC1 step, here for
        ' ComparativInvestitii to Structura.
        sql = "ALTER TABLE [dbo].[ComparativInvestitii] DROP CONSTRAINT [FK_ComparativInvestitii_Structura]"
        _NrLiniiAfectate = Me.executeNonQuery(sql)

        sql = " ALTER TABLE [dbo].[ComparativInvestitii]  WITH CHECK ADD  CONSTRAINT [FK_ComparativInvestitii_Structura] FOREIGN KEY([codStructura])" & vbCrLf & _
               " REFERENCES [dbo].[Structura]([codStructura])" & vbCrLf & _
               " ON UPDATE CASCADE" & vbCrLf & _
               " ON DELETE CASCADE"
        _NrLiniiAfectate = Me.executeNonQuery(sql)

        sql = " ALTER TABLE [dbo].[ComparativInvestitii] CHECK CONSTRAINT [FK_ComparativInvestitii_Structura]"
        _NrLiniiAfectate = Me.executeNonQuery(sql)

        ' A new key with no drop before it: it links ComparativInvestitiiStructura.codInvestitie
        ' to Structura.codStructura with cascades. It fails if a constraint with this name already
        ' exists or if a codInvestitie has no Structura row.
        sql = " ALTER TABLE [dbo].[ComparativInvestitiiStructura]  WITH CHECK ADD  CONSTRAINT [FK_ComparativInvestitiiStructura_Structura] FOREIGN KEY([codInvestitie])" & vbCrLf & _
              " REFERENCES [dbo].[Structura]([codStructura])" & vbCrLf & _
              " ON UPDATE CASCADE" & vbCrLf & _
              " ON DELETE CASCADE"
        _NrLiniiAfectate = Me.executeNonQuery(sql)

        sql = " ALTER TABLE [dbo].[ComparativInvestitiiStructura] CHECK CONSTRAINT [FK_ComparativInvestitiiStructura_Structura]"
        _NrLiniiAfectate = Me.executeNonQuery(sql)
    End Sub

    Private Sub sesiunea_188_0001____188_0002_Garvaza_Curatenie_in_indicatoare_si_resurse()
        Dim sql As String

        ' Removes a single indicator code; finding no match causes no error.
        sql = "DELETE FROM Indicatoare WHERE codIndicator=10600000"
        _NrLiniiAfectate = Me.executeNonQuery(sql)


        ' The LEFT JOIN with L.codManopera IS NULL spares any of the three listed codes still used
        ' by a Link_Variante_Manopera row, so only unused ones are deleted.
        sql = "DELETE FROM Manopera FROM Manopera M LEFT JOIN Link_Variante_Manopera L ON M.codManopera=L.codManopera WHERE L.codManopera Is NULL AND M.codManopera IN (20000256,20000257,20000258)"
        _NrLiniiAfectate = Me.executeNonQuery(sql)


        ' Same unused-only rule for Utilaj codes 20000500 to 20000545 inclusive, which is at most
        ' 46 rows.
        sql = "DELETE FROM Utilaj FROM Utilaj U LEFT JOIN Link_Variante_Utilaj L ON U.codUtilaj=L.codUtilaj WHERE L.codUtilaj Is NULL AND U.codUtilaj >=20000500 AND U.codutilaj<=20000545"
        _NrLiniiAfectate = Me.executeNonQuery(sql)

    End Sub

#End Region


End Class
