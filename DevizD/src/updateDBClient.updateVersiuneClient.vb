' Upgrades a client database's stored structure version one step at a time until it matches the
' application's version, using recursion rather than a loop. Each call compares the database
' version with the application version and refuses to go on when the database is newer. If the two
' versions match, the call finishes the run: it runs the one-time routines, writes the final
' version into the Versiune table and reports. Otherwise it calls the single step routine picked
' by the first three characters of the current version, appends the old version to the caller's
' ByRef list, saves the intermediate state through CommitPartial_Intermediar and calls itself with
' the version the step returned. A refused or unknown version is reported through the shared
' _updateReusit flag, and a failing step through a rethrown exception.
Option Compare Text
Imports System.Data.OleDb
Imports Utilitare
Imports System.Windows.Forms
Imports DevizGeneral
Imports System.Security.Cryptography
Imports System.Management
Imports GarneTo.ErrorReporting
Partial Public Class updateDBClient


    ''' <summary>
    ''' Each call handles at most one upgrade step. versiuneVeche is the version the database is at
    ''' now, versiuneActuala is the target version of the running application, and
    ''' VersiuniIntermediare collects, across all recursive calls, the versions the database passed
    ''' through. The method returns normally on success and also on the refused and unknown-version
    ''' paths, so callers must read _updateReusit to tell them apart. It only ever sets that flag to
    ''' False here. A failing step surfaces as an exception instead.
    ''' </summary>
    Private Sub updateVersiuneClient(ByVal versiuneVeche As String, ByVal versiuneActuala As String, ByRef VersiuniIntermediare As String)
        ' versiune starts as the incoming version and is overwritten by the step routine's result.
        ' After the Try block it therefore holds the version the database has just reached, while
        ' versiuneVeche still holds the version this call started from.
        Dim versiune As String = versiuneVeche
        'if versiuneveche > versiuneDB
        Dim versiuneVecheInt As Long = getVersiuneDecimal(versiuneVeche)
        ' Both strings are turned into Long values by getVersiuneDecimal, so the newer-than check
        ' below is numeric. The final-version test further down compares the raw strings instead.
        Dim versiuneActualaInt As Long = getVersiuneDecimal(versiuneActuala)
        ' This guard runs at the start of every recursive call, not only the first. So if a step
        ' routine returns a version that converts to a number above versiuneActuala, the chain
        ' also stops here, after the earlier steps have already been saved.
        If versiuneVecheInt > versiuneActualaInt Then
            ' In the message, versiuneActuala is labelled as the application version and versiune,
            ' which still equals versiuneVeche at this point, as the database version. Only a Yes
            ' answer triggers the application update; No falls through to the same failure exit.
            If MessageBox.Show("Versiunea aplicatiei e mai veche decat versiunea bazei de date." & vbCrLf & _
                               "      Versiune Aplicatie:   " & versiuneActuala & vbCrLf & _
                               "      Versiune Baza de date:   " & versiune & vbCrLf & vbCrLf & _
                                  "Apasati Yes pentru a porni actualizarea aplicatiei", "Versiune", MessageBoxButtons.YesNo, MessageBoxIcon.Error) = DialogResult.Yes Then
                ' The flag on frmWinDoc is set before Application.Exit, so it is already True
                ' while the application shuts down and the update can be started on close.
                frmWinDoc._PornescUpdateLaInchidere = True
                ' Application.Exit asks the message loops to stop and closes the open forms, but
                ' it returns to this method. The two lines after End If therefore still run after
                ' it.
                Application.Exit()

            End If
            ' Whatever the answer, the run is marked failed and no step routine is called, so this
            ' call changes nothing in the database.
            _updateReusit = False
            ' Exit Sub here skips the whole Try block, so neither the one-time routines nor the
            ' Versiune update run. If this happens inside a recursive call, the outer calls just
            ' return, keeping the steps they already completed and passed to
            ' CommitPartial_Intermediar.
            Exit Sub
        End If
        ' Only the final-version work and the dispatch to one step routine are inside the Try. The
        ' bookkeeping, partial commit and recursive call after End Try are outside it, so an
        ' exception thrown in a deeper call passes up through every outer call without being
        ' reported a second time.
        Try
            ' With Option Compare Text in effect, comparing versiune against versiuneActuala in
            ' this Select Case ignores letter case. This matters only if the version strings
            ' contain letters.
            Select Case versiune
                ' Reaching the target version is the only normal end of the recursion. This branch
                ' does the closing work once and exits without calling itself again.
                Case versiuneActuala
                    ' versiuneNumar is fixed at 493, so its ToString gives "493" and the test
                    ' below compares "493" with "493".
                    Dim versiuneNumar As Integer = 493
                    ' "493" starts with itself under any culture, so the condition is True and
                    ' both calls inside run every time this branch is reached.
                    If "493".StartsWith(versiuneNumar.ToString()) Then

                        ' The call uses the shared _cmm and comes first, before
                        ' EfectuareOperatiiSingleTimeUpdate. Because this branch is reached only
                        ' once at the end of a chain, it runs once per upgrade run, including a
                        ' run where the database was already at the target version.
                        SetareOptiuniRaportareDupaXML(_cmm)

                        ' If this or the call above throws, the catch below reports the failure
                        ' and rethrows, so the UPDATE of VersiuneStructura below is not executed
                        ' in that run.
                        EfectuareOperatiiSingleTimeUpdate()
                    End If
                    ' The statement has no WHERE clause, so every row of Versiune receives the new
                    ' VersiuneStructura. The version text is concatenated straight into the SQL,
                    ' and the number of affected rows returned by executeNonQuery is kept in
                    ' _NrLiniiAfectate.
                    _NrLiniiAfectate = executeNonQuery("UPDATE Versiune SET VersiuneStructura='" & versiuneActuala & "'")
                    ' _silent suppresses only this success message. The message shows the version
                    ' as formatted by clsConstante.getVariantaComerciala with False, not the raw
                    ' string.
                    If _silent = False Then MsgBox("Baza de date actualizata la versiunea: " & clsConstante.getVariantaComerciala(versiuneActuala, False))
                    ' Exit Sub here skips the code after End Try. So the final version is never
                    ' appended to VersiuniIntermediare, and CommitPartial_Intermediar is not
                    ' called for it; the UPDATE above records it instead.
                    Exit Sub
                ' Any version other than the exact target string is advanced by exactly one step
                ' routine per call, and the following call decides what happens next.
                Case Else
                    ' The step is chosen only by the first three characters, so a version
                    ' beginning with "187" yields the prefix "187" regardless of what follows.
                    ' Substring throws when versiune has fewer than three characters; the Catch
                    ' below then reports that exception as a failed step and rethrows it.
                    Dim prefixVersiune = versiune.Substring(0, 3)
                    ' Each routine receives versiuneVeche, the version this call started from, and
                    ' returns the version the database is at after its step. That return value
                    ' alone drives the next call, so the chain ends only when a routine's result
                    ' eventually equals versiuneActuala or hits one of the exits.
                    Select Case prefixVersiune
                        ' A routine named with two prefixes is reached only through the first one.
                        ' For example, a database at a version beginning with "101" goes through
                        ' sesiunea_101____102, and the next call dispatches on whatever string
                        ' that routine returned.
                        Case "000" : versiune = sesiunea_000____101(versiuneVeche)
                        Case "101" : versiune = sesiunea_101____102(versiuneVeche)
                        Case "102" : versiune = sesiunea_102____103(versiuneVeche)
                        Case "103" : versiune = sesiunea_103____104(versiuneVeche)
                        Case "104" : versiune = sesiunea_104____105(versiuneVeche)
                        Case "105" : versiune = sesiunea_105____106(versiuneVeche)
                        Case "106" : versiune = sesiunea_106____107(versiuneVeche)
                        Case "107" : versiune = sesiunea_107____108(versiuneVeche)
                        Case "108" : versiune = sesiunea_108____109(versiuneVeche)
                        Case "109" : versiune = sesiunea_109____110(versiuneVeche)
                        Case "110" : versiune = sesiunea_110____111(versiuneVeche)
                        Case "111" : versiune = sesiunea_111____112(versiuneVeche)
                        Case "112" : versiune = sesiunea_112____113(versiuneVeche)
                        Case "113" : versiune = sesiunea_113____114(versiuneVeche)
                        Case "114" : versiune = sesiunea_114____115(versiuneVeche)
                        Case "115" : versiune = sesiunea_115____116(versiuneVeche)
                        Case "116" : versiune = sesiunea_116____117(versiuneVeche)
                        Case "117" : versiune = sesiunea_117____118(versiuneVeche)
                        Case "118" : versiune = sesiunea_118____119(versiuneVeche)
                        Case "119" : versiune = sesiunea_119____120(versiuneVeche)
                        Case "120" : versiune = sesiunea_120____121(versiuneVeche)
                        Case "121" : versiune = sesiunea_121____122(versiuneVeche)
                        Case "122" : versiune = sesiunea_122____123(versiuneVeche)
                        Case "123" : versiune = sesiunea_123____124(versiuneVeche)
                        Case "124" : versiune = sesiunea_124____125(versiuneVeche)
                        Case "125" : versiune = sesiunea_125____126(versiuneVeche)
                        Case "126" : versiune = sesiunea_126____127(versiuneVeche)
                        Case "127" : versiune = sesiunea_127____128(versiuneVeche)
                        Case "128" : versiune = sesiunea_128____129(versiuneVeche)
                        Case "129" : versiune = sesiunea_129____130(versiuneVeche)
                        Case "130" : versiune = sesiunea_130____131(versiuneVeche)
                        Case "131" : versiune = sesiunea_131____132(versiuneVeche)
                        Case "132" : versiune = sesiunea_132____133(versiuneVeche)
                        Case "133" : versiune = sesiunea_133____134(versiuneVeche)
                        Case "134" : versiune = sesiunea_134____135(versiuneVeche)
                        ' Three prefixes share one routine here, so a database at a "135", "136"
                        ' or "137" version is handled by sesiunea_135____138 in a single call. No
                        ' separate routine exists for 136 or 137.
                        Case "135", "136", "137" : versiune = sesiunea_135____138(versiuneVeche)
                        Case "138" : versiune = sesiunea_138____139(versiuneVeche)
                        Case "139" : versiune = sesiunea_139____140(versiuneVeche)
                        Case "140" : versiune = sesiunea_140____141(versiuneVeche)
                        Case "141" : versiune = sesiunea_141____142(versiuneVeche)
                        Case "142" : versiune = sesiunea_142____143(versiuneVeche)
                        Case "143" : versiune = sesiunea_143____144(versiuneVeche)
                        Case "144" : versiune = sesiunea_144____145(versiuneVeche)
                        ' The same grouping applies here: "145", "146" and "147" all go to
                        ' sesiunea_145____148, and single-step routines resume at "148".
                        Case "145", "146", "147" : versiune = sesiunea_145____148(versiuneVeche)
                        Case "148" : versiune = sesiunea_148____149(versiuneVeche)
                        Case "149" : versiune = sesiunea_149____150(versiuneVeche)
                        Case "150" : versiune = sesiunea_150____151(versiuneVeche)
                        Case "151" : versiune = sesiunea_151____152(versiuneVeche)
                        Case "152" : versiune = sesiunea_152____153(versiuneVeche)
                        Case "153" : versiune = sesiunea_153____154(versiuneVeche)
                        ' "154", "155" and "156" likewise share sesiunea_154____157, after which
                        ' the one-prefix-per-routine cases continue from "157". Counting these
                        ' three groups, the table holds 387 Case lines, one step routine each.
                        Case "154", "155", "156" : versiune = sesiunea_154____157(versiuneVeche)
                        Case "157" : versiune = sesiunea_157____158(versiuneVeche)
                        Case "158" : versiune = sesiunea_158____159(versiuneVeche)
                        Case "159" : versiune = sesiunea_159____160(versiuneVeche)
                        Case "160" : versiune = sesiunea_160____161(versiuneVeche)
                        Case "161" : versiune = sesiunea_161____162(versiuneVeche)
                        Case "162" : versiune = sesiunea_162____163(versiuneVeche)
                        Case "163" : versiune = sesiunea_163____164(versiuneVeche)
                        Case "164" : versiune = sesiunea_164____165(versiuneVeche)
                        Case "165" : versiune = sesiunea_165____166(versiuneVeche)
                        Case "166" : versiune = sesiunea_166____167(versiuneVeche)
                        Case "167" : versiune = sesiunea_167____168(versiuneVeche)
                        Case "168" : versiune = sesiunea_168____169(versiuneVeche)
                        Case "169" : versiune = sesiunea_169____170(versiuneVeche)
                        Case "170" : versiune = sesiunea_170____171(versiuneVeche)
                        Case "171" : versiune = sesiunea_171____172(versiuneVeche)
                        Case "172" : versiune = sesiunea_172____173(versiuneVeche)
                        Case "173" : versiune = sesiunea_173____174(versiuneVeche)
                        Case "174" : versiune = sesiunea_174____175(versiuneVeche)
                        Case "175" : versiune = sesiunea_175____176(versiuneVeche)
                        Case "176" : versiune = sesiunea_176____177(versiuneVeche)
                        Case "177" : versiune = sesiunea_177____178(versiuneVeche)
                        Case "178" : versiune = sesiunea_178____179(versiuneVeche)
                        Case "179" : versiune = sesiunea_179____180(versiuneVeche)
                        Case "180" : versiune = sesiunea_180____181(versiuneVeche)
                        Case "181" : versiune = sesiunea_181____182(versiuneVeche)
                        Case "182" : versiune = sesiunea_182____183(versiuneVeche)
                        Case "183" : versiune = sesiunea_183____184(versiuneVeche)
                        Case "184" : versiune = sesiunea_184____185(versiuneVeche)
                        Case "185" : versiune = sesiunea_185____186(versiuneVeche)
                        Case "186" : versiune = sesiunea_186____187(versiuneVeche)
                        Case "187" : versiune = sesiunea_187____188(versiuneVeche)
                        Case "188" : versiune = sesiunea_188____189(versiuneVeche)
                        Case "189" : versiune = sesiunea_189____190(versiuneVeche)
                        Case "190" : versiune = sesiunea_190____191(versiuneVeche)
                        Case "191" : versiune = sesiunea_191____192(versiuneVeche)
                        Case "192" : versiune = sesiunea_192____193(versiuneVeche)
                        Case "193" : versiune = sesiunea_193____194(versiuneVeche)
                        Case "194" : versiune = sesiunea_194____195(versiuneVeche)
                        Case "195" : versiune = sesiunea_195____196(versiuneVeche)
                        Case "196" : versiune = sesiunea_196____197(versiuneVeche)
                        Case "197" : versiune = sesiunea_197____198(versiuneVeche)
                        Case "198" : versiune = sesiunea_198____199(versiuneVeche)
                        Case "199" : versiune = sesiunea_199____200(versiuneVeche)
                        Case "200" : versiune = sesiunea_200____201(versiuneVeche)
                        Case "201" : versiune = sesiunea_201____202(versiuneVeche)
                        Case "202" : versiune = sesiunea_202____203(versiuneVeche)
                        Case "203" : versiune = sesiunea_203____204(versiuneVeche)
                        Case "204" : versiune = sesiunea_204____205(versiuneVeche)
                        Case "205" : versiune = sesiunea_205____206(versiuneVeche)
                        Case "206" : versiune = sesiunea_206____207(versiuneVeche)
                        Case "207" : versiune = sesiunea_207____208(versiuneVeche)
                        Case "208" : versiune = sesiunea_208____209(versiuneVeche)
                        Case "209" : versiune = sesiunea_209____210(versiuneVeche)
                        Case "210" : versiune = sesiunea_210____211(versiuneVeche)
                        Case "211" : versiune = sesiunea_211____212(versiuneVeche)
                        Case "212" : versiune = sesiunea_212____213(versiuneVeche)
                        Case "213" : versiune = sesiunea_213____214(versiuneVeche)
                        Case "214" : versiune = sesiunea_214____215(versiuneVeche)
                        Case "215" : versiune = sesiunea_215____216(versiuneVeche)
                        Case "216" : versiune = sesiunea_216____217(versiuneVeche)
                        Case "217" : versiune = sesiunea_217____218(versiuneVeche)
                        Case "218" : versiune = sesiunea_218____219(versiuneVeche)
                        Case "219" : versiune = sesiunea_219____220(versiuneVeche)
                        Case "220" : versiune = sesiunea_220____221(versiuneVeche)
                        Case "221" : versiune = sesiunea_221____222(versiuneVeche)
                        Case "222" : versiune = sesiunea_222____223(versiuneVeche)
                        Case "223" : versiune = sesiunea_223____224(versiuneVeche)
                        Case "224" : versiune = sesiunea_224____225(versiuneVeche)
                        Case "225" : versiune = sesiunea_225____226(versiuneVeche)
                        Case "226" : versiune = sesiunea_226____227(versiuneVeche)
                        Case "227" : versiune = sesiunea_227____228(versiuneVeche)
                        Case "228" : versiune = sesiunea_228____229(versiuneVeche)
                        Case "229" : versiune = sesiunea_229____230(versiuneVeche)
                        Case "230" : versiune = sesiunea_230____231(versiuneVeche)
                        Case "231" : versiune = sesiunea_231____232(versiuneVeche)
                        Case "232" : versiune = sesiunea_232____233(versiuneVeche)
                        Case "233" : versiune = sesiunea_233____234(versiuneVeche)
                        Case "234" : versiune = sesiunea_234____235(versiuneVeche)
                        Case "235" : versiune = sesiunea_235____236(versiuneVeche)
                        Case "236" : versiune = sesiunea_236____237(versiuneVeche)
                        Case "237" : versiune = sesiunea_237____238(versiuneVeche)
                        Case "238" : versiune = sesiunea_238____239(versiuneVeche)
                        Case "239" : versiune = sesiunea_239____240(versiuneVeche)
                        Case "240" : versiune = sesiunea_240____241(versiuneVeche)
                        Case "241" : versiune = sesiunea_241____242(versiuneVeche)
                        Case "242" : versiune = sesiunea_242____243(versiuneVeche)
                        Case "243" : versiune = sesiunea_243____244(versiuneVeche)
                        Case "244" : versiune = sesiunea_244____245(versiuneVeche)
                        Case "245" : versiune = sesiunea_245____246(versiuneVeche)
                        Case "246" : versiune = sesiunea_246____247(versiuneVeche)
                        Case "247" : versiune = sesiunea_247____248(versiuneVeche)
                        Case "248" : versiune = sesiunea_248____249(versiuneVeche)
                        Case "249" : versiune = sesiunea_249____250(versiuneVeche)
                        Case "250" : versiune = sesiunea_250____251(versiuneVeche)
                        Case "251" : versiune = sesiunea_251____252(versiuneVeche)
                        Case "252" : versiune = sesiunea_252____253(versiuneVeche)
                        Case "253" : versiune = sesiunea_253____254(versiuneVeche)
                        Case "254" : versiune = sesiunea_254____255(versiuneVeche)
                        Case "255" : versiune = sesiunea_255____256(versiuneVeche)
                        Case "256" : versiune = sesiunea_256____257(versiuneVeche)
                        Case "257" : versiune = sesiunea_257____258(versiuneVeche)
                        Case "258" : versiune = sesiunea_258____259(versiuneVeche)
                        Case "259" : versiune = sesiunea_259____260(versiuneVeche)
                        Case "260" : versiune = sesiunea_260____261(versiuneVeche)
                        Case "261" : versiune = sesiunea_261____262(versiuneVeche)
                        Case "262" : versiune = sesiunea_262____263(versiuneVeche)
                        Case "263" : versiune = sesiunea_263____264(versiuneVeche)
                        Case "264" : versiune = sesiunea_264____265(versiuneVeche)
                        Case "265" : versiune = sesiunea_265____266(versiuneVeche)
                        Case "266" : versiune = sesiunea_266____267(versiuneVeche)
                        Case "267" : versiune = sesiunea_267____268(versiuneVeche)
                        Case "268" : versiune = sesiunea_268____269(versiuneVeche)
                        Case "269" : versiune = sesiunea_269____270(versiuneVeche)
                        Case "270" : versiune = sesiunea_270____271(versiuneVeche)
                        Case "271" : versiune = sesiunea_271____272(versiuneVeche)
                        Case "272" : versiune = sesiunea_272____273(versiuneVeche)
                        Case "273" : versiune = sesiunea_273____274(versiuneVeche)
                        Case "274" : versiune = sesiunea_274____275(versiuneVeche)
                        Case "275" : versiune = sesiunea_275____276(versiuneVeche)
                        Case "276" : versiune = sesiunea_276____277(versiuneVeche)
                        Case "277" : versiune = sesiunea_277____278(versiuneVeche)
                        Case "278" : versiune = sesiunea_278____279(versiuneVeche)
                        Case "279" : versiune = sesiunea_279____280(versiuneVeche)
                        Case "280" : versiune = sesiunea_280____281(versiuneVeche)
                        Case "281" : versiune = sesiunea_281____282(versiuneVeche)
                        Case "282" : versiune = sesiunea_282____283(versiuneVeche)
                        Case "283" : versiune = sesiunea_283____284(versiuneVeche)
                        Case "284" : versiune = sesiunea_284____285(versiuneVeche)
                        Case "285" : versiune = sesiunea_285____286(versiuneVeche)
                        Case "286" : versiune = sesiunea_286____287(versiuneVeche)
                        Case "287" : versiune = sesiunea_287____288(versiuneVeche)
                        Case "288" : versiune = sesiunea_288____289(versiuneVeche)
                        Case "289" : versiune = sesiunea_289____290(versiuneVeche)
                        Case "290" : versiune = sesiunea_290____291(versiuneVeche)
                        Case "291" : versiune = sesiunea_291____292(versiuneVeche)
                        Case "292" : versiune = sesiunea_292____293(versiuneVeche)
                        Case "293" : versiune = sesiunea_293____294(versiuneVeche)
                        Case "294" : versiune = sesiunea_294____295(versiuneVeche)
                        Case "295" : versiune = sesiunea_295____296(versiuneVeche)
                        Case "296" : versiune = sesiunea_296____297(versiuneVeche)
                        Case "297" : versiune = sesiunea_297____298(versiuneVeche)
                        Case "298" : versiune = sesiunea_298____299(versiuneVeche)
                        Case "299" : versiune = sesiunea_299____300(versiuneVeche)
                        Case "300" : versiune = sesiunea_300____301(versiuneVeche)
                        Case "301" : versiune = sesiunea_301____302(versiuneVeche)
                        Case "302" : versiune = sesiunea_302____303(versiuneVeche)
                        Case "303" : versiune = sesiunea_303____304(versiuneVeche)
                        Case "304" : versiune = sesiunea_304____305(versiuneVeche)
                        Case "305" : versiune = sesiunea_305____306(versiuneVeche)
                        Case "306" : versiune = sesiunea_306____307(versiuneVeche)
                        Case "307" : versiune = sesiunea_307____308(versiuneVeche)
                        Case "308" : versiune = sesiunea_308____309(versiuneVeche)
                        Case "309" : versiune = sesiunea_309____310(versiuneVeche)
                        Case "310" : versiune = sesiunea_310____311(versiuneVeche)
                        Case "311" : versiune = sesiunea_311____312(versiuneVeche)
                        Case "312" : versiune = sesiunea_312____313(versiuneVeche)
                        Case "313" : versiune = sesiunea_313____314(versiuneVeche)
                        Case "314" : versiune = sesiunea_314____315(versiuneVeche)
                        Case "315" : versiune = sesiunea_315____316(versiuneVeche)
                        Case "316" : versiune = sesiunea_316____317(versiuneVeche)
                        Case "317" : versiune = sesiunea_317____318(versiuneVeche)
                        Case "318" : versiune = sesiunea_318____319(versiuneVeche)
                        Case "319" : versiune = sesiunea_319____320(versiuneVeche)
                        Case "320" : versiune = sesiunea_320____321(versiuneVeche)
                        Case "321" : versiune = sesiunea_321____322(versiuneVeche)
                        Case "322" : versiune = sesiunea_322____323(versiuneVeche)
                        Case "323" : versiune = sesiunea_323____324(versiuneVeche)
                        Case "324" : versiune = sesiunea_324____325(versiuneVeche)
                        Case "325" : versiune = sesiunea_325____326(versiuneVeche)
                        Case "326" : versiune = sesiunea_326____327(versiuneVeche)
                        Case "327" : versiune = sesiunea_327____328(versiuneVeche)
                        Case "328" : versiune = sesiunea_328____329(versiuneVeche)
                        Case "329" : versiune = sesiunea_329____330(versiuneVeche)
                        Case "330" : versiune = sesiunea_330____331(versiuneVeche)
                        Case "331" : versiune = sesiunea_331____332(versiuneVeche)
                        Case "332" : versiune = sesiunea_332____333(versiuneVeche)
                        Case "333" : versiune = sesiunea_333____334(versiuneVeche)
                        Case "334" : versiune = sesiunea_334____335(versiuneVeche)
                        Case "335" : versiune = sesiunea_335____336(versiuneVeche)
                        Case "336" : versiune = sesiunea_336____337(versiuneVeche)
                        Case "337" : versiune = sesiunea_337____338(versiuneVeche)
                        Case "338" : versiune = sesiunea_338____339(versiuneVeche)
                        Case "339" : versiune = sesiunea_339____340(versiuneVeche)
                        Case "340" : versiune = sesiunea_340____341(versiuneVeche)
                        Case "341" : versiune = sesiunea_341____342(versiuneVeche)
                        Case "342" : versiune = sesiunea_342____343(versiuneVeche)
                        Case "343" : versiune = sesiunea_343____344(versiuneVeche)
                        Case "344" : versiune = sesiunea_344____345(versiuneVeche)
                        Case "345" : versiune = sesiunea_345____346(versiuneVeche)
                        Case "346" : versiune = sesiunea_346____347(versiuneVeche)
                        Case "347" : versiune = sesiunea_347____348(versiuneVeche)
                        Case "348" : versiune = sesiunea_348____349(versiuneVeche)
                        Case "349" : versiune = sesiunea_349____350(versiuneVeche)
                        Case "350" : versiune = sesiunea_350____351(versiuneVeche)
                        Case "351" : versiune = sesiunea_351____352(versiuneVeche)
                        Case "352" : versiune = sesiunea_352____353(versiuneVeche)
                        Case "353" : versiune = sesiunea_353____354(versiuneVeche)
                        Case "354" : versiune = sesiunea_354____355(versiuneVeche)
                        Case "355" : versiune = sesiunea_355____356(versiuneVeche)
                        Case "356" : versiune = sesiunea_356____357(versiuneVeche)
                        Case "357" : versiune = sesiunea_357____358(versiuneVeche)
                        Case "358" : versiune = sesiunea_358____359(versiuneVeche)
                        Case "359" : versiune = sesiunea_359____360(versiuneVeche)
                        Case "360" : versiune = sesiunea_360____361(versiuneVeche)
                        Case "361" : versiune = sesiunea_361____362(versiuneVeche)
                        Case "362" : versiune = sesiunea_362____363(versiuneVeche)
                        Case "363" : versiune = sesiunea_363____364(versiuneVeche)
                        Case "364" : versiune = sesiunea_364____365(versiuneVeche)
                        Case "365" : versiune = sesiunea_365____366(versiuneVeche)
                        Case "366" : versiune = sesiunea_366____367(versiuneVeche)
                        Case "367" : versiune = sesiunea_367____368(versiuneVeche)
                        Case "368" : versiune = sesiunea_368____369(versiuneVeche)
                        Case "369" : versiune = sesiunea_369____370(versiuneVeche)
                        Case "370" : versiune = sesiunea_370____371(versiuneVeche)
                        Case "371" : versiune = sesiunea_371____372(versiuneVeche)
                        Case "372" : versiune = sesiunea_372____373(versiuneVeche)
                        Case "373" : versiune = sesiunea_373____374(versiuneVeche)
                        Case "374" : versiune = sesiunea_374____375(versiuneVeche)
                        Case "375" : versiune = sesiunea_375____376(versiuneVeche)
                        Case "376" : versiune = sesiunea_376____377(versiuneVeche)
                        Case "377" : versiune = sesiunea_377____378(versiuneVeche)
                        Case "378" : versiune = sesiunea_378____379(versiuneVeche)
                        Case "379" : versiune = sesiunea_379____380(versiuneVeche)
                        Case "380" : versiune = sesiunea_380____381(versiuneVeche)
                        Case "381" : versiune = sesiunea_381____382(versiuneVeche)
                        Case "382" : versiune = sesiunea_382____383(versiuneVeche)
                        Case "383" : versiune = sesiunea_383____384(versiuneVeche)
                        Case "384" : versiune = sesiunea_384____385(versiuneVeche)
                        Case "385" : versiune = sesiunea_385____386(versiuneVeche)
                        Case "386" : versiune = sesiunea_386____387(versiuneVeche)
                        Case "387" : versiune = sesiunea_387____388(versiuneVeche)
                        Case "388" : versiune = sesiunea_388____389(versiuneVeche)
                        Case "389" : versiune = sesiunea_389____390(versiuneVeche)
                        Case "390" : versiune = sesiunea_390____391(versiuneVeche)
                        Case "391" : versiune = sesiunea_391____392(versiuneVeche)
                        Case "392" : versiune = sesiunea_392____393(versiuneVeche)
                        Case "393" : versiune = sesiunea_393____394(versiuneVeche)
                        Case "394" : versiune = sesiunea_394____395(versiuneVeche)
                        Case "395" : versiune = sesiunea_395____396(versiuneVeche)
                        Case "396" : versiune = sesiunea_396____397(versiuneVeche)
                        Case "397" : versiune = sesiunea_397____398(versiuneVeche)
                        Case "398" : versiune = sesiunea_398____399(versiuneVeche)
                        Case "399" : versiune = sesiunea_399____400(versiuneVeche)
                        Case "400" : versiune = sesiunea_400____401(versiuneVeche)
                        Case "401" : versiune = sesiunea_401____402(versiuneVeche)
                        Case "402" : versiune = sesiunea_402____403(versiuneVeche)
                        Case "403" : versiune = sesiunea_403____404(versiuneVeche)
                        Case "404" : versiune = sesiunea_404____405(versiuneVeche)
                        Case "405" : versiune = sesiunea_405____406(versiuneVeche)
                        Case "406" : versiune = sesiunea_406____407(versiuneVeche)
                        Case "407" : versiune = sesiunea_407____408(versiuneVeche)
                        Case "408" : versiune = sesiunea_408____409(versiuneVeche)
                        Case "409" : versiune = sesiunea_409____410(versiuneVeche)
                        Case "410" : versiune = sesiunea_410____411(versiuneVeche)
                        Case "411" : versiune = sesiunea_411____412(versiuneVeche)
                        Case "412" : versiune = sesiunea_412____413(versiuneVeche)
                        Case "413" : versiune = sesiunea_413____414(versiuneVeche)
                        Case "414" : versiune = sesiunea_414____415(versiuneVeche)
                        Case "415" : versiune = sesiunea_415____416(versiuneVeche)
                        Case "416" : versiune = sesiunea_416____417(versiuneVeche)
                        Case "417" : versiune = sesiunea_417____418(versiuneVeche)
                        Case "418" : versiune = sesiunea_418____419(versiuneVeche)
                        Case "419" : versiune = sesiunea_419____420(versiuneVeche)
                        Case "420" : versiune = sesiunea_420____421(versiuneVeche)
                        Case "421" : versiune = sesiunea_421____422(versiuneVeche)
                        Case "422" : versiune = sesiunea_422____423(versiuneVeche)
                        Case "423" : versiune = sesiunea_423____424(versiuneVeche)
                        Case "424" : versiune = sesiunea_424____425(versiuneVeche)
                        Case "425" : versiune = sesiunea_425____426(versiuneVeche)
                        Case "426" : versiune = sesiunea_426____427(versiuneVeche)
                        Case "427" : versiune = sesiunea_427____428(versiuneVeche)
                        Case "428" : versiune = sesiunea_428____429(versiuneVeche)
                        Case "429" : versiune = sesiunea_429____430(versiuneVeche)
                        Case "430" : versiune = sesiunea_430____431(versiuneVeche)
                        Case "431" : versiune = sesiunea_431____432(versiuneVeche)
                        Case "432" : versiune = sesiunea_432____433(versiuneVeche)
                        Case "433" : versiune = sesiunea_433____434(versiuneVeche)
                        Case "434" : versiune = sesiunea_434____435(versiuneVeche)
                        Case "435" : versiune = sesiunea_435____436(versiuneVeche)
                        Case "436" : versiune = sesiunea_436____437(versiuneVeche)
                        Case "437" : versiune = sesiunea_437____438(versiuneVeche)
                        Case "438" : versiune = sesiunea_438____439(versiuneVeche)
                        Case "439" : versiune = sesiunea_439____440(versiuneVeche)
                        Case "440" : versiune = sesiunea_440____441(versiuneVeche)
                        Case "441" : versiune = sesiunea_441____442(versiuneVeche)
                        Case "442" : versiune = sesiunea_442____443(versiuneVeche)
                        Case "443" : versiune = sesiunea_443____444(versiuneVeche)
                        Case "444" : versiune = sesiunea_444____445(versiuneVeche)
                        Case "445" : versiune = sesiunea_445____446(versiuneVeche)
                        Case "446" : versiune = sesiunea_446____447(versiuneVeche)
                        Case "447" : versiune = sesiunea_447____448(versiuneVeche)
                        Case "448" : versiune = sesiunea_448____449(versiuneVeche)
                        Case "449" : versiune = sesiunea_449____450(versiuneVeche)
                        Case "450" : versiune = sesiunea_450____451(versiuneVeche)
                        Case "451" : versiune = sesiunea_451____452(versiuneVeche)
                        Case "452" : versiune = sesiunea_452____453(versiuneVeche)
                        Case "453" : versiune = sesiunea_453____454(versiuneVeche)
                        Case "454" : versiune = sesiunea_454____455(versiuneVeche)
                        Case "455" : versiune = sesiunea_455____456(versiuneVeche)
                        Case "456" : versiune = sesiunea_456____457(versiuneVeche)
                        Case "457" : versiune = sesiunea_457____458(versiuneVeche)
                        Case "458" : versiune = sesiunea_458____459(versiuneVeche)
                        Case "459" : versiune = sesiunea_459____460(versiuneVeche)
                        Case "460" : versiune = sesiunea_460____461(versiuneVeche)
                        Case "461" : versiune = sesiunea_461____462(versiuneVeche)
                        Case "462" : versiune = sesiunea_462____463(versiuneVeche)
                        Case "463" : versiune = sesiunea_463____464(versiuneVeche)
                        Case "464" : versiune = sesiunea_464____465(versiuneVeche)
                        Case "465" : versiune = sesiunea_465____466(versiuneVeche)
                        Case "466" : versiune = sesiunea_466____467(versiuneVeche)
                        Case "467" : versiune = sesiunea_467____468(versiuneVeche)
                        Case "468" : versiune = sesiunea_468____469(versiuneVeche)
                        Case "469" : versiune = sesiunea_469____470(versiuneVeche)
                        Case "470" : versiune = sesiunea_470____471(versiuneVeche)
                        Case "471" : versiune = sesiunea_471____472(versiuneVeche)
                        Case "472" : versiune = sesiunea_472____473(versiuneVeche)
                        Case "473" : versiune = sesiunea_473____474(versiuneVeche)
                        Case "474" : versiune = sesiunea_474____475(versiuneVeche)
                        Case "475" : versiune = sesiunea_475____476(versiuneVeche)
                        Case "476" : versiune = sesiunea_476____477(versiuneVeche)
                        Case "477" : versiune = sesiunea_477____478(versiuneVeche)
                        Case "478" : versiune = sesiunea_478____479(versiuneVeche)
                        Case "479" : versiune = sesiunea_479____480(versiuneVeche)
                        Case "480" : versiune = sesiunea_480____481(versiuneVeche)
                        Case "481" : versiune = sesiunea_481____482(versiuneVeche)
                        Case "482" : versiune = sesiunea_482____483(versiuneVeche)
                        Case "483" : versiune = sesiunea_483____484(versiuneVeche)
                        Case "484" : versiune = sesiunea_484____485(versiuneVeche)
                        Case "485" : versiune = sesiunea_485____486(versiuneVeche)
                        Case "486" : versiune = sesiunea_486____487(versiuneVeche)
                        Case "487" : versiune = sesiunea_487____488(versiuneVeche)
                        Case "488" : versiune = sesiunea_488____489(versiuneVeche)
                        Case "489" : versiune = sesiunea_489____490(versiuneVeche)
                        Case "490" : versiune = sesiunea_490____491(versiuneVeche)
                        Case "491" : versiune = sesiunea_491____492(versiuneVeche)
                        ' The last entry in the table is "492". Any other prefix falls to Case
                        ' Else, including a version beginning with "493" whose full text differs
                        ' from versiuneActuala.
                        Case "492" : versiune = sesiunea_492____493(versiuneVeche)

                        ' An unknown prefix stops the chain without an exception. Steps completed
                        ' by earlier calls have already gone through CommitPartial_Intermediar,
                        ' and the outer calls simply return after their own recursive call.
                        Case Else
                            ' The message shows versiune, which here still equals versiuneVeche
                            ' because no step routine ran in this call.
                            MessageBox.Show("Baza de date cu versiune necunoscuta:" & versiune)
                            ' Marks the whole run as failed, even when earlier calls in the chain
                            ' completed steps. The database is left at the version the previous
                            ' step produced.
                            _updateReusit = False
                            Exit Sub
                    End Select
            End Select
        Catch ex As Exception
            ' versiuneVeche identifies the failing step, because it is the version the database
            ' was at when this call began. This short box is shown before the detailed error
            ' dialog.
            MsgBox("UPDATE ESUAT LA PASUL " & versiuneVeche)
            ' The detailed dialog also receives the exception object, so one failure produces two
            ' dialogs: the short step message and this one.
            MessageBoxEroare.Show(MessageBoxButtons.OK, True, True, "Eroare UpdateVarianta!", "Update esuat! Luati legatura cu serviciul tehnic GarneTo!", ex)
            ' Rethrowing means that, for this call, the bookkeeping, the partial commit and the
            ' recursive call below are never executed. The exception passes straight through the
            ' outer calls, because their recursive call sits outside their Try, and reaches the
            ' original caller.
            Throw ex
        End Try
        ' Appends the version this call started from, not the one it reached, each preceded by a
        ' line break. For a run of two steps, the list gains two lines: the original version and
        ' the version the first step returned. The target version is never added.
        VersiuniIntermediare &= vbNewLine & versiuneVeche
        'Salvare pas intermediar
        CommitPartial_Intermediar(versiune)
        ' The new version goes back in as versiuneVeche, with the same target. The same
        ' VersiuniIntermediare is passed ByRef, so every level appends to the original caller's
        ' string. Each step adds one stack frame, so the recursion depth equals the number of
        ' steps taken in the run.
        updateVersiuneClient(versiune, versiuneActuala, VersiuniIntermediare)
    End Sub

End Class
