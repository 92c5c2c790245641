' Lays out stamp and page-ID images and texts on Crystal Reports sections, driven by the report
' options row. One routine reads the stamp image file into bytes, rebuilds the ImaginiInRapoarte
' table as a single row holding them, and decides whether the stamp-space section is shown. The
' other decides for each of three page-ID slots whether its configured value is a file path
' (image) or plain text. It loads image bytes into the options row, sizes and places the matching
' report objects inside a box width, moves the separator lines after them and returns a margin
' height. The second routine finds every object by name, so the report section must contain
' IDpaginatext1-3, SiglaID1-3, LineID1-3, LinePagId, LineTop and LineBottom.
Option Compare Text

Imports System.Data.OleDb
Partial Public Class utilsRapoarte

    ''' <summary>
    ''' Loads the stamp image into the dataset and sets suppression on spatiuStampila. A failure
    ''' while reading the file is swallowed by the empty Catch. The table is still rebuilt
    ''' afterwards, with Nothing in place of the missing bytes.
    ''' </summary>
    Private Sub incarcaPozeImaginiInRapoarte(ByVal landscape As Boolean, ByRef linieOptiuni As DSRapoarte.OptiuniRaportareRow, ByVal pozaTrial As CrystalDecisions.CrystalReports.Engine.ReportObject, ByRef spatiuStampila As CrystalDecisions.CrystalReports.Engine.Section)
        ' Set just before the stream is opened, so it stays True even if opening or reading then
        ' throws. It later decides both whether the stream is closed and which suppression rule
        ' applies.
        Dim _PozaPusa As Boolean = False
        Dim _CaleFolder As String = System.Windows.Forms.Application.StartupPath & "\xxxxxxxxxxxxxxxxxxx.aaaa"
        Dim fsP1 As System.IO.FileStream = Nothing
        Dim Bytes1 As Byte() = Nothing
        Dim BytesP6 As Byte() = Nothing
        Dim oleIMG As System.IO.FileStream = Nothing

        Try
            ' AndAlso binds tighter than OrElse, so this reads as (image stamp shown And stamp
            ' space shown) Or last-page signatures shown.
            If linieOptiuni.Stampila_la_sfarsitul_paginii_din_imagine_Afisare AndAlso linieOptiuni.Spatiu_pentru_stampila_la_sfarsitul_paginii_Afisare _
            OrElse linieOptiuni.Stampila_Semnaturi_Ultima_Pagina_Afisare Then
                ' When the path does not exist, BytesP6 stays Nothing and _PozaPusa stays False.
                If System.IO.File.Exists(linieOptiuni.Stampila_la_sfarsitul_paginii_din_imagine_Cale) Then
                    _PozaPusa = True
                    oleIMG = New System.IO.FileStream(linieOptiuni.Stampila_la_sfarsitul_paginii_din_imagine_Cale, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                    ' VB array bounds are upper indexes, so Length - 1 gives an array of exactly
                    ' Length bytes.
                    BytesP6 = New Byte(oleIMG.Length - 1) {}
                    oleIMG.Read(BytesP6, 0, oleIMG.Length)
                End If
            End If
        Catch
        End Try

        ' Clearing first keeps the table at exactly one row per call. Bytes1 is never assigned
        ' here, so that image column always receives Nothing.
        _DSRap.ImaginiInRapoarte.Clear()
        _DSRap.ImaginiInRapoarte.AddImaginiInRapoarteRow("", "", Bytes1, BytesP6)
        Try
            If _PozaPusa Then
                ' The stream is closed only after its bytes have been copied into BytesP6 and
                ' added to the table.
                If oleIMG IsNot Nothing Then oleIMG.Close()
                ' With an image loaded, the section is shown when either the stamp space or the
                ' image stamp option is on, and hidden otherwise.
                If linieOptiuni.Spatiu_pentru_stampila_la_sfarsitul_paginii_Afisare Or linieOptiuni.Stampila_la_sfarsitul_paginii_din_imagine_Afisare Then
                    spatiuStampila.SectionFormat.EnableSuppress = False
                Else
                    spatiuStampila.SectionFormat.EnableSuppress = True
                End If
            Else
                ' Without an image, the section is only ever un-suppressed here, never forced
                ' hidden, so it keeps the template's setting when the space option is off.
                If linieOptiuni.Spatiu_pentru_stampila_la_sfarsitul_paginii_Afisare Then
                    spatiuStampila.SectionFormat.EnableSuppress = False
                End If
            End If
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Sizes and positions the three page-ID slots across DimensiuneBox (default 9150) and moves
    ''' the lines to match. Vertical borders go after each slot, and the outer border and top and
    ''' bottom lines end at DimensiuneLungimeChenar (default 15200). Returns the margin height plus
    ''' 190.
    ''' </summary>
    Private Function incarcaRedimIdentificator(ByRef sect As CrystalDecisions.CrystalReports.Engine.Section, ByRef linieOptiuni As DSRapoarte.OptiuniRaportareRow, Optional ByVal DimensiuneBox As Integer = 9150, Optional ByVal DimensiuneLungimeChenar As Integer = 15200) As Integer

        ' Starting margin. Raised to the tallest loaded image height in image mode, or doubled
        ' plus 50 for long texts in text-only mode.
        Dim LargeMargineTextIDpagina As Integer = 240

        Dim IDpaginaLungimeChenar As Integer

        Dim IDpaginaBottom As Integer
        Dim IDpaginaRight As Integer
        Dim linestyle As CrystalDecisions.Shared.LineStyle
        Dim rightTmp As Integer
        Dim LineID1 As CrystalDecisions.CrystalReports.Engine.LineObject
        Dim LineID2 As CrystalDecisions.CrystalReports.Engine.LineObject
        Dim LineID3 As CrystalDecisions.CrystalReports.Engine.LineObject
        Dim Line2 As CrystalDecisions.CrystalReports.Engine.LineObject
        Dim lnTop As CrystalDecisions.CrystalReports.Engine.LineObject
        Dim lnBottom As CrystalDecisions.CrystalReports.Engine.LineObject
        Dim Proc1, Proc2, Proc3 As Integer
        Dim delta As Integer


        ' The three values come from the first row of OptiuniRaportare, not from linieOptiuni, so
        ' that table must hold at least one row.
        Dim Text1 As String = CType(_DSRap.OptiuniRaportare.Select()(0), DSRapoarte.OptiuniRaportareRow).ID_Pagina_Text_1
        Dim Text2 As String = CType(_DSRap.OptiuniRaportare.Select()(0), DSRapoarte.OptiuniRaportareRow).ID_Pagina_Text_2
        Dim Text3 As String = CType(_DSRap.OptiuniRaportare.Select()(0), DSRapoarte.OptiuniRaportareRow).ID_Pagina_Text_3
        ' A slot whose display flag is off stays nuAfisez and is hidden below.
        Dim IDpaginaText1tipID As enum_tipID = enum_tipID.nuAfisez
        Dim IDpaginaText2tipID As enum_tipID = enum_tipID.nuAfisez
        Dim IDpaginaText3tipID As enum_tipID = enum_tipID.nuAfisez


        'modificam tipul de ID pagina pentru fiecare camp
        If linieOptiuni.ID_Pagina_Text_1_Afisare Then
            ' A value counts as an image path when it starts with "\\" (network path) or has ":\"
            ' at index 1 (drive path such as C:\...). Anything else is shown as text.
            If (Text1.IndexOf("\\") = 0) OrElse (Text1.IndexOf(":\") = 1) Then
                IDpaginaText1tipID = enum_tipID.Imagine
            Else
                IDpaginaText1tipID = enum_tipID.Text
            End If
        End If

        If linieOptiuni.ID_Pagina_Text_2_Afisare Then
            If (Text2.IndexOf("\\") = 0) OrElse (Text2.IndexOf(":\") = 1) Then
                IDpaginaText2tipID = enum_tipID.Imagine
            Else
                IDpaginaText2tipID = enum_tipID.Text
            End If
        End If

        If linieOptiuni.ID_Pagina_Text_3_Afisare Then
            If (Text3.IndexOf("\\") = 0) OrElse (Text3.IndexOf(":\") = 1) Then
                IDpaginaText3tipID = enum_tipID.Imagine
            Else
                IDpaginaText3tipID = enum_tipID.Text
            End If
        End If

        Dim LungimeBox As Integer
        Dim InaltimeBox As Integer
        Dim LungimeBoxP1 As Integer = 0
        Dim InaltimeBoxP1 As Integer = 0
        Dim LungimeBoxP2 As Integer = 0
        Dim InaltimeBoxP2 As Integer = 0
        Dim LungimeBoxP3 As Integer = 0
        Dim InaltimeBoxP3 As Integer = 0
        Dim area1 As Integer = 0
        Dim area2 As Integer = 0
        Dim area3 As Integer = 0
        Dim Mutare1 As Integer = 0
        Dim Mutare2 As Integer = 0
        Dim Mutare3 As Integer = 0

        ' Image mode when at least one slot holds a path. Otherwise the Else branch splits the box
        ' among text slots by character count.
        If (IDpaginaText1tipID = enum_tipID.Imagine) OrElse (IDpaginaText2tipID = enum_tipID.Imagine) OrElse (IDpaginaText3tipID = enum_tipID.Imagine) Then

            If IDpaginaText1tipID = enum_tipID.Imagine Then
                ' An image slot hides its text object and uses the SiglaID object instead.
                sect.ReportObjects("IDpaginatext1").ObjectFormat.EnableSuppress = True
                'incarcam imaginea 1
                If System.IO.File.Exists(Text1) Then
                    Dim sgl As System.Drawing.Image
                    Dim fs As System.IO.FileStream
                    Dim Bytes As Byte() = Nothing
                    fs = Nothing
                    ' FileShare.ReadWrite lets the file be opened even while another process has
                    ' it open for writing.
                    fs = New System.IO.FileStream(Text1, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
                    Try
                    Bytes = New Byte(fs.Length - 1) {}
                    fs.Read(Bytes, 0, fs.Length)

                    ' The raw bytes are stored in the options row's SiglaID1 column. The stream is
                    ' then decoded again to measure the picture.
                    linieOptiuni.SiglaID1 = Bytes
                    ' Read leaves the position at the end, so it is rewound or FromStream would
                    ' find no data.
                    fs.Position = 0
                    sgl = System.Drawing.Image.FromStream(fs)

                    ' A picture within 250x100 pixels scales linearly: 125x50 gives
                    ' CInt(1984.5)=1984 wide and CInt(782.46)=782 high. The later branches cap at
                    ' 3969 wide or 1565 high, the sizes a full 250x100 picture reaches here.
                    If (sgl.Width <= 250) AndAlso (sgl.Height <= 100) Then
                        LungimeBoxP1 = CInt((sgl.Width / 250 * 7 * 567))
                        InaltimeBoxP1 = CInt((sgl.Height / 100 * 2.76 * 567))
                    ElseIf (sgl.Width <= 250) AndAlso (sgl.Height > 100) Then
                        InaltimeBoxP1 = 1565
                        LungimeBoxP1 = CInt(InaltimeBoxP1 * (sgl.Width) / sgl.Height)
                    ElseIf (sgl.Width > 250) AndAlso (sgl.Height <= 100) Then
                        LungimeBoxP1 = 3969
                        InaltimeBoxP1 = CInt(LungimeBoxP1 * (sgl.Height) / sgl.Width)
                    ElseIf (sgl.Width > 250) AndAlso (sgl.Height > 100) AndAlso (sgl.Width > sgl.Height) Then
                        InaltimeBoxP1 = 1565
                        LungimeBoxP1 = CInt(InaltimeBoxP1 * (sgl.Width) / sgl.Height)
                    ElseIf (sgl.Width > 250) AndAlso (sgl.Height > 100) AndAlso (sgl.Width <= sgl.Height) Then
                        InaltimeBoxP1 = 1565
                        LungimeBoxP1 = CInt(InaltimeBoxP1 * (sgl.Width) / sgl.Height)
                    End If
                    ' The Image is disposed before the Finally closes its stream, since FromStream
                    ' images rely on the stream while alive.
                    sgl.Dispose()
                    Finally
                    fs.Close()
                    End Try

                    ' The tallest image seen so far sets the margin that is returned.
                    If InaltimeBoxP1 > LargeMargineTextIDpagina Then
                        LargeMargineTextIDpagina = InaltimeBoxP1
                    End If
                Else
                    InaltimeBoxP1 = 782
                    LungimeBoxP1 = 3969
                End If
            ElseIf IDpaginaText1tipID = enum_tipID.Text Then
                ' For a text slot, the character count is kept for now and only turned into a
                ' width if images share the box (mixed case below).
                sect.ReportObjects("SiglaID1").ObjectFormat.EnableSuppress = True
                LungimeBoxP1 = Text1.Length

            Else
                ' Slot not shown: both of its objects are hidden and its sizes stay 0.
                sect.ReportObjects("IDpaginatext1").ObjectFormat.EnableSuppress = True
                sect.ReportObjects("SiglaID1").ObjectFormat.EnableSuppress = True
            End If

            ' Same sizing as slot 1, except a missing file leaves this slot's sizes at 0.
            If IDpaginaText2tipID = enum_tipID.Imagine Then
                sect.ReportObjects("IDpaginatext2").ObjectFormat.EnableSuppress = True
                'incarcam imaginea 2
                If System.IO.File.Exists(Text2) Then
                    Dim sgl As System.Drawing.Image
                    Dim fs As System.IO.FileStream
                    Dim Bytes As Byte() = Nothing
                    fs = Nothing
                    fs = New System.IO.FileStream(Text2, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
                    Try
                    Bytes = New Byte(fs.Length - 1) {}
                    fs.Read(Bytes, 0, fs.Length)
                    linieOptiuni.SiglaID2 = Bytes
                    fs.Position = 0
                    sgl = System.Drawing.Image.FromStream(fs)

                    If (sgl.Width <= 250) AndAlso (sgl.Height <= 100) Then
                        LungimeBoxP2 = CInt((sgl.Width / 250 * 7 * 567))
                        InaltimeBoxP2 = CInt((sgl.Height / 100 * 2.76 * 567))
                    ElseIf (sgl.Width <= 250) AndAlso (sgl.Height > 100) Then
                        InaltimeBoxP2 = 1565
                        LungimeBoxP2 = CInt(InaltimeBoxP2 * (sgl.Width) / sgl.Height)
                    ElseIf (sgl.Width > 250) AndAlso (sgl.Height <= 100) Then
                        LungimeBoxP2 = 3969
                        InaltimeBoxP2 = CInt(LungimeBoxP2 * (sgl.Height) / sgl.Width)
                    ElseIf (sgl.Width > 250) AndAlso (sgl.Height > 100) AndAlso (sgl.Width > sgl.Height) Then
                        InaltimeBoxP2 = 1565
                        LungimeBoxP2 = CInt(InaltimeBoxP2 * (sgl.Width) / sgl.Height)
                    ElseIf (sgl.Width > 250) AndAlso (sgl.Height > 100) AndAlso (sgl.Width <= sgl.Height) Then
                        InaltimeBoxP2 = 1565
                        LungimeBoxP2 = CInt(InaltimeBoxP2 * (sgl.Width) / sgl.Height)
                    End If
                    sgl.Dispose()
                    Finally
                    fs.Close()
                    End Try

                    If InaltimeBoxP2 > LargeMargineTextIDpagina Then
                        LargeMargineTextIDpagina = InaltimeBoxP2
                    End If
                End If
            ElseIf IDpaginaText2tipID = enum_tipID.Text Then
                sect.ReportObjects("SiglaID2").ObjectFormat.EnableSuppress = True
                LungimeBoxP2 = Text2.Length
            Else
                sect.ReportObjects("IDpaginatext2").ObjectFormat.EnableSuppress = True
                sect.ReportObjects("SiglaID2").ObjectFormat.EnableSuppress = True
            End If


            ' Same sizing as slot 1, except a missing file leaves this slot's sizes at 0.
            If IDpaginaText3tipID = enum_tipID.Imagine Then
                sect.ReportObjects("IDpaginatext3").ObjectFormat.EnableSuppress = True
                'incarcam imaginea 3
                If System.IO.File.Exists(Text3) Then
                    Dim sgl As System.Drawing.Image
                    Dim fs As System.IO.FileStream
                    Dim Bytes As Byte() = Nothing
                    fs = Nothing
                    fs = New System.IO.FileStream(Text3, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
                    Try
                    Bytes = New Byte(fs.Length - 1) {}
                    fs.Read(Bytes, 0, fs.Length)
                    linieOptiuni.SiglaID3 = Bytes
                    fs.Position = 0
                    sgl = System.Drawing.Image.FromStream(fs)

                    If (sgl.Width <= 250) AndAlso (sgl.Height <= 100) Then
                        LungimeBoxP3 = CInt((sgl.Width / 250 * 7 * 567))
                        InaltimeBoxP3 = CInt((sgl.Height / 100 * 2.76 * 567))
                    ElseIf (sgl.Width <= 250) AndAlso (sgl.Height > 100) Then
                        InaltimeBoxP3 = 1565
                        LungimeBoxP3 = CInt((InaltimeBoxP3 * sgl.Width) / sgl.Height)
                    ElseIf (sgl.Width > 250) AndAlso (sgl.Height <= 100) Then
                        LungimeBoxP3 = 3969
                        InaltimeBoxP3 = CInt((LungimeBoxP3 * sgl.Height) / sgl.Width)
                    ElseIf (sgl.Width > 250) AndAlso (sgl.Height > 100) AndAlso (sgl.Width > sgl.Height) Then
                        InaltimeBoxP3 = 1565
                        LungimeBoxP3 = CInt((InaltimeBoxP3 * sgl.Width) / sgl.Height)
                    ElseIf (sgl.Width > 250) AndAlso (sgl.Height > 100) AndAlso (sgl.Width <= sgl.Height) Then
                        InaltimeBoxP3 = 1565
                        LungimeBoxP3 = CInt((InaltimeBoxP3 * sgl.Width) / sgl.Height)
                    End If
                    sgl.Dispose()
                    Finally
                    fs.Close()
                    End Try

                    If InaltimeBoxP3 > LargeMargineTextIDpagina Then
                        LargeMargineTextIDpagina = InaltimeBoxP3
                    End If
                End If
            ElseIf IDpaginaText3tipID = enum_tipID.Text Then
                sect.ReportObjects("SiglaID3").ObjectFormat.EnableSuppress = True
                LungimeBoxP3 = Text3.Length
            Else
                sect.ReportObjects("IDpaginatext3").ObjectFormat.EnableSuppress = True
                sect.ReportObjects("SiglaID3").ObjectFormat.EnableSuppress = True
            End If

            'redistribuim valorile in functie de prezenta imaginilor si a textelor
            Dim j As Integer = 0
            ' j sums image widths plus their gaps (20 before the first slot, 40 before each later
            ' one), in the same units as DimensiuneBox. k sums text character counts.
            Dim k As Integer = 0


            If IDpaginaText1tipID = enum_tipID.Imagine Then
                j += 20 + LungimeBoxP1
            ElseIf IDpaginaText1tipID = enum_tipID.Text Then
                k += LungimeBoxP1
            End If

            If IDpaginaText2tipID = enum_tipID.Imagine Then
                j += 40 + LungimeBoxP2
            ElseIf IDpaginaText2tipID = enum_tipID.Text Then
                k += LungimeBoxP2
            End If

            If IDpaginaText3tipID = enum_tipID.Imagine Then
                j += 40 + LungimeBoxP3
            ElseIf IDpaginaText3tipID = enum_tipID.Text Then
                k += LungimeBoxP3
            End If

            ' Only images and they overflow the box: every image is scaled by DimensiuneBox/j.
            ' Three 3969x1565 images give j=12007, so each becomes 3025x1193. The margin keeps the
            ' unscaled height computed above.
            If DimensiuneBox - j < 0 AndAlso k = 0 Then
                'redimensionam daca imaginie mai mare decat casuta
                'trebuie sa modificam toate proportile.
                If IDpaginaText1tipID = enum_tipID.Imagine Then
                    LungimeBoxP1 = CInt(LungimeBoxP1 * DimensiuneBox / j)
                    InaltimeBoxP1 = CInt(InaltimeBoxP1 * DimensiuneBox / j)
                End If

                If IDpaginaText2tipID = enum_tipID.Imagine Then
                    LungimeBoxP2 = CInt(LungimeBoxP2 * DimensiuneBox / j)
                    InaltimeBoxP2 = CInt(InaltimeBoxP2 * DimensiuneBox / j)
                End If

                If IDpaginaText3tipID = enum_tipID.Imagine Then
                    LungimeBoxP3 = CInt(LungimeBoxP3 * DimensiuneBox / j)
                    InaltimeBoxP3 = CInt(InaltimeBoxP3 * DimensiuneBox / j)
                End If


            ElseIf j > 0 AndAlso k > 0 Then

                ' Images and texts mixed: text slots share what images leave, in proportion to
                ' their character counts. Image 3969 in slot 1 plus a 30-character text in slot 2
                ' gives j=3989, k=30, l=5161, so the text gets 5161.
                Dim l As Integer = DimensiuneBox - j

                If IDpaginaText1tipID = enum_tipID.Text Then
                    LungimeBoxP1 = CInt(l * LungimeBoxP1 / k)
                End If

                If IDpaginaText2tipID = enum_tipID.Text Then
                    LungimeBoxP2 = CInt(l * LungimeBoxP2 / k)
                End If

                If IDpaginaText3tipID = enum_tipID.Text Then
                    LungimeBoxP3 = CInt(l * LungimeBoxP3 / k)
                End If

            End If


            'reformatam casutele
            If IDpaginaText1tipID = enum_tipID.Imagine Then
                ' Slots are placed left to right: slot 1 at 20, slot 2 at P1+60, slot 3 at
                ' P1+P2+100, leaving 40 between neighbours to match the gaps counted in j.
                sect.ReportObjects("SiglaID1").Left = 20
                sect.ReportObjects("SiglaID1").Height = InaltimeBoxP1
                sect.ReportObjects("SiglaID1").Width = LungimeBoxP1
                sect.ReportObjects("SiglaID1").ObjectFormat.HorizontalAlignment = CrystalDecisions.Shared.Alignment.HorizontalCenterAlign
            ElseIf IDpaginaText1tipID = enum_tipID.Text Then
                sect.ReportObjects("IDpaginatext1").Width = LungimeBoxP1
                sect.ReportObjects("IDpaginatext1").Left = 20
            End If

            If IDpaginaText2tipID = enum_tipID.Imagine Then
                sect.ReportObjects("SiglaID2").Left = LungimeBoxP1 + 60
                sect.ReportObjects("SiglaID2").Height = InaltimeBoxP2
                sect.ReportObjects("SiglaID2").Width = LungimeBoxP2
                sect.ReportObjects("SiglaID2").ObjectFormat.HorizontalAlignment = CrystalDecisions.Shared.Alignment.HorizontalCenterAlign
            ElseIf IDpaginaText2tipID = enum_tipID.Text Then
                sect.ReportObjects("IDpaginatext2").Width = LungimeBoxP2
                sect.ReportObjects("IDpaginatext2").Left = LungimeBoxP1 + 60
            End If

            If IDpaginaText3tipID = enum_tipID.Imagine Then
                sect.ReportObjects("SiglaID3").Left = LungimeBoxP1 + LungimeBoxP2 + 100
                sect.ReportObjects("SiglaID3").Height = InaltimeBoxP3
                sect.ReportObjects("SiglaID3").Width = LungimeBoxP3
                sect.ReportObjects("SiglaID3").ObjectFormat.HorizontalAlignment = CrystalDecisions.Shared.Alignment.HorizontalCenterAlign
            ElseIf IDpaginaText3tipID = enum_tipID.Text Then
                sect.ReportObjects("IDpaginatext3").Width = LungimeBoxP3
                sect.ReportObjects("IDpaginatext3").Left = LungimeBoxP1 + LungimeBoxP2 + 100
            End If

        Else
            ' Text-only mode: all image objects are hidden, and each shown text gets a percentage
            ' of the box by its share of all characters.
            sect.ReportObjects("SiglaID1").ObjectFormat.EnableSuppress = True
            sect.ReportObjects("SiglaID2").ObjectFormat.EnableSuppress = True
            sect.ReportObjects("SiglaID3").ObjectFormat.EnableSuppress = True
            'distrubuim proportional in functie de textul optiuni raportare
            If linieOptiuni.ID_Pagina_Text_1_Afisare Then
                LungimeBoxP1 = Text1.Length
            Else
                LungimeBoxP1 = 0
            End If

            If linieOptiuni.ID_Pagina_Text_2_Afisare Then
                LungimeBoxP2 = Text2.Length
            Else
                LungimeBoxP2 = 0
            End If

            If linieOptiuni.ID_Pagina_Text_3_Afisare Then
                LungimeBoxP3 = Text3.Length
            Else
                LungimeBoxP3 = 0
            End If

            If LungimeBoxP1 + LungimeBoxP2 + LungimeBoxP3 > 0 Then
                ' Shares are integer percentages: lengths 80, 10 and 10 give 80, 10 and 10.
                area1 = CInt(LungimeBoxP1 * 100 / (LungimeBoxP1 + LungimeBoxP2 + LungimeBoxP3))
                area2 = CInt(LungimeBoxP2 * 100 / (LungimeBoxP1 + LungimeBoxP2 + LungimeBoxP3))
                area3 = CInt(LungimeBoxP3 * 100 / (LungimeBoxP1 + LungimeBoxP2 + LungimeBoxP3))
            Else
                area1 = 0
                area2 = 0
                area3 = 0
            End If

            ' With Option Compare Text this match ignores case. Long texts double the margin plus
            ' 50 (240 becomes 530), past 90 characters in portrait and past 129 otherwise.
            If linieOptiuni.Orientare_Tip = "Portret" AndAlso LungimeBoxP1 + LungimeBoxP2 + LungimeBoxP3 > 90 Then
                LargeMargineTextIDpagina = LargeMargineTextIDpagina * 2 + 50
            ElseIf LungimeBoxP1 + LungimeBoxP2 + LungimeBoxP3 > 129 Then
                LargeMargineTextIDpagina = LargeMargineTextIDpagina * 2 + 50
            End If

            ' A dominant slot (over 70 percent but not the only one, and over 45 characters) is
            ' cut to 65, or to 70 when the others total 25 characters or fewer. Half of the cut
            ' goes to the next shown slot and the rest to the last: 80/10/10 becomes 70/15/15.
            If area1 > 70 AndAlso area1 < 100 AndAlso LungimeBoxP1 > 45 Then

                If LungimeBoxP2 + LungimeBoxP3 > 25 Then
                    Mutare1 = area1 - 65
                    area1 = 65
                Else
                    Mutare1 = area1 - 70
                    area1 = 70
                End If

                ' With slot 2 empty, everything freed goes to slot 3 through 100 - area1. The half
                ' added to area2 is rounded when stored back as an integer.
                If area2 > 0 Then
                    area2 += Mutare1 / 2
                    If area3 > 0 Then
                        area3 = 100 - area1 - area2
                    Else
                        area2 = 100 - area1
                    End If
                Else
                    area3 = 100 - area1
                End If

            ElseIf area2 > 70 AndAlso area2 < 100 AndAlso LungimeBoxP2 > 45 Then
                If LungimeBoxP1 + LungimeBoxP3 > 25 Then
                    Mutare2 = area2 - 65
                    area2 = 65
                Else
                    Mutare2 = area2 - 70
                    area2 = 70
                End If
                If area1 > 0 Then
                    area1 += Mutare2 / 2
                    If area3 > 0 Then
                        area3 = 100 - area1 - area2
                    Else
                        area1 = 100 - area2
                    End If
                Else
                    area3 = 100 - area2
                End If
            ElseIf area3 > 70 AndAlso area3 < 100 AndAlso LungimeBoxP3 > 45 Then
                If LungimeBoxP1 + LungimeBoxP2 > 25 Then
                    Mutare3 = area3 - 65
                    area3 = 65
                Else
                    Mutare3 = area3 - 70
                    area3 = 70
                End If
                If area1 > 0 Then
                    area1 += Mutare3 / 2
                    If area2 > 0 Then
                        area2 = 100 - area1 - area3
                    Else
                        area1 = 100 - area3
                    End If
                Else
                    area2 = 100 - area3
                End If
            End If

            ' Percentages become widths of the box: 70 percent of 9150 is 6405.
            LungimeBoxP1 = CInt(DimensiuneBox * area1 / 100)
            LungimeBoxP2 = CInt(DimensiuneBox * area2 / 100)
            LungimeBoxP3 = CInt(DimensiuneBox * area3 / 100)

            ' A slot whose width comes out 0 is hidden instead of resized.
            If LungimeBoxP1 > 0 Then
                sect.ReportObjects("IDpaginatext1").Width = LungimeBoxP1
            Else
                sect.ReportObjects("IDpaginatext1").ObjectFormat.EnableSuppress = True
            End If

            If LungimeBoxP2 > 0 Then
                sect.ReportObjects("IDpaginatext2").Width = LungimeBoxP2 + 10
            Else
                sect.ReportObjects("IDpaginatext2").ObjectFormat.EnableSuppress = True
            End If

            If LungimeBoxP3 > 0 Then
                sect.ReportObjects("IDpaginatext3").Width = LungimeBoxP3 + 10
            Else
                sect.ReportObjects("IDpaginatext3").ObjectFormat.EnableSuppress = True
            End If

            ' Left edges use the same 60 and 100 offsets as image mode. Text slot 1 starts at 35.
            sect.ReportObjects("IDpaginatext1").Left = 35
            sect.ReportObjects("IDpaginatext2").Left = LungimeBoxP1 + 60
            sect.ReportObjects("IDpaginatext3").Left = LungimeBoxP1 + LungimeBoxP2 + 100

        End If
        ' Each line is found by name and cast to LineObject. A missing or non-line object throws
        ' here.
        LineID1 = CType(sect.ReportObjects("LineID1"), CrystalDecisions.CrystalReports.Engine.LineObject)
        LineID2 = CType(sect.ReportObjects("LineID2"), CrystalDecisions.CrystalReports.Engine.LineObject)
        LineID3 = CType(sect.ReportObjects("LineID3"), CrystalDecisions.CrystalReports.Engine.LineObject)
        Line2 = CType(sect.ReportObjects("LinePagId"), CrystalDecisions.CrystalReports.Engine.LineObject)
        lnTop = CType(sect.ReportObjects("LineTop"), CrystalDecisions.CrystalReports.Engine.LineObject)
        lnBottom = CType(sect.ReportObjects("LineBottom"), CrystalDecisions.CrystalReports.Engine.LineObject)

        'mutam chenarele dupa imagini

        linestyle = LineID1.LineStyle

        ' LineID1's style on entry is reused for every line that stays visible. Each border sits
        ' in the gap after its slot: P1+45 lies between slot 1's end (P1+20) and slot 2's start
        ' (P1+60).
        If LungimeBoxP1 > 0 Then
            ' Bottom is saved and pulled up to Top, and Right and Left are set to the same x so
            ' the line stays vertical. Bottom is then restored to its original value.
            rightTmp = LineID1.Bottom
            LineID1.Bottom = LineID1.Top
            LineID1.Right = LungimeBoxP1 + 45
            LineID1.Left = LungimeBoxP1 + 45
            LineID1.Bottom = rightTmp
            LineID1.LineStyle = linestyle
        Else
            ' A zero-width slot gets no border line.
            LineID1.LineStyle = CrystalDecisions.Shared.LineStyle.NoLine
        End If

        If LungimeBoxP2 > 0 Then
            rightTmp = LineID2.Bottom
            LineID2.Bottom = LineID2.Top
            ' At P1+P2+75, between slot 2's end (P1+P2+60) and slot 3's start (P1+P2+100).
            LineID2.Right = LungimeBoxP1 + LungimeBoxP2 + 75
            LineID2.Left = LungimeBoxP1 + LungimeBoxP2 + 75
            LineID2.Bottom = rightTmp
            LineID2.LineStyle = linestyle
        Else
            LineID2.LineStyle = CrystalDecisions.Shared.LineStyle.NoLine
        End If

        If LungimeBoxP3 > 0 Then
            rightTmp = LineID3.Bottom
            LineID3.Bottom = LineID3.Top
            ' At P1+P2+P3+135, after slot 3's end (P1+P2+P3+100).
            LineID3.Right = LungimeBoxP1 + LungimeBoxP2 + LungimeBoxP3 + 135
            LineID3.Left = LungimeBoxP1 + LungimeBoxP2 + LungimeBoxP3 + 135
            LineID3.Bottom = rightTmp
            LineID3.LineStyle = linestyle
        Else
            LineID3.LineStyle = CrystalDecisions.Shared.LineStyle.NoLine
        End If

        ' The outer right border moves to DimensiuneLungimeChenar with the same save-and-restore
        ' of Bottom used above.
        rightTmp = Line2.Bottom
        Line2.Bottom = Line2.Top
        Line2.Right = DimensiuneLungimeChenar
        Line2.Left = DimensiuneLungimeChenar
        Line2.Bottom = rightTmp
        Line2.LineStyle = linestyle

        ' Top and bottom lines are stretched to end at the same right edge as the outer border.
        lnTop.Right = DimensiuneLungimeChenar
        lnBottom.Right = DimensiuneLungimeChenar

        ' With no image and short texts this returns 240+190=430. A 1565-high image gives 1755.
        Return LargeMargineTextIDpagina + 190
    End Function


End Class
