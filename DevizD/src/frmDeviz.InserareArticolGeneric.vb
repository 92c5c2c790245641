' Inserts generic articles into the estimate grid and sends the replace and frame commands on to a
' shared routine. Each insert handler first needs a current grid row. When the first grid row is
' selected and its Sursa is "SF", the handler refuses the insert. Otherwise it opens one SQL
' connection and raises positions from the current row's Poz_0 by the number of articles, then
' adds them at that position. Option Compare Text makes the "SF" test case-insensitive, so "sf" is
' also refused.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare

Partial Public Class frmDeviz
    Inherits System.Windows.Forms.Form

#Region "Declaratii"

#End Region

#Region "Populari From, Grid si ComboBox-uri"


#End Region

#Region "MenuStrip"

#Region "Deviz"

#End Region

#Region "Inserare"

#Region "Inserare AG"


    ''' <summary>
    ''' Inserts one article. It shifts positions by 1, adds the article through clsAddInDeviz on the
    ''' same command, reloads the grid and selects the new resource group.
    ''' </summary>
    Private Sub cmnInserareArticolGeneric_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnInserareArticolGeneric.Click, tsmiInserare1ArticolGeneric.Click

        'verific coerenta
        If IsNothing(dgvCorpDeviz.CurrentRow) OrElse _
           dgvCorpDeviz.CurrentRow.Index < 0 _
           Then

            MessageBox.Show("Selectati o linie din deviz pentru a putea insera")
            Exit Sub

        End If

        ' This row is only read when the first grid row is selected, and then it is replaced by
        ' that first row. So the "SF" check applies only when row 0 is selected.
        Dim row As dsDeviz.corpDevizRow = CType(CType(dgvCorpDeviz.CurrentRow.DataBoundItem, DataRowView).Row, dsDeviz.corpDevizRow)

        If Me.dgvCorpDeviz.Rows(0).Selected Then

            row = CType(CType(dgvCorpDeviz.Rows(0).DataBoundItem, DataRowView).Row, dsDeviz.corpDevizRow)

            If row.Sursa = "SF" Then

                MessageBox.Show("Nu puteti insera Articole generice inainte de SF-uri", "Inserare", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub

            End If

        End If

        ' The shift and the add share this connection and command. The connection stays open until
        ' End Using, after the grid reload and selection.
        Using cn As New SqlConnection(utilDB.dataBaseConnectionString)    'pentru toata functia foloses acelasi cn si acelasi command
        cn.Open()
        Dim cmdSql As New SqlCommand("", cn)
        ' Sets the command timeout to the connection's timeout in seconds.
        cmdSql.CommandTimeout = cn.ConnectionTimeout

        Dim codResursa As Long
        ' The highest position plus one is passed as the upper bound of the shift.
        Dim pozMax As Long = getPozitieMaxima() + 1
        ' The insert position always comes from the current row, never from the row 0 used by the
        ' "SF" check.
        Dim poz_0 As Long = CType(CType(dgvCorpDeviz.CurrentRow.DataBoundItem, DataRowView).Row, dsDeviz.corpDevizRow).Poz_0

        'cresc pozitiile
        IncrementarePozitieInDeviz(cmdSql, poz_0, pozMax, 1)

        'adaug resursa in deviz                                
        codResursa = clsAddInDeviz.AdaugareInDeviz(cmdSql, 0, Me._codDeviz, 0, enum_TipResursaSelectat.Articol_generic, poz_0, 1, _
                                        0, 0, False)

        ' The grid is reloaded before SelectGrupResursaAM, so the new row exists in the grid when
        ' it is selected.
        Me.fillCorpDeviz(False, "")

        'selectez grupul de resurse din deviz (in grid)
        SelectGrupResursaAM(codResursa, poz_0, False)
        End Using

    End Sub

    ''' <summary>
    ''' Same checks and position shift as the single insert, but it makes room for 10 articles and
    ''' adds them through Adaugare_AG.
    ''' </summary>
    Private Sub tsmiInserare10ArticoleGenerice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiInserare10ArticoleGenerice.Click
        'verific coerenta
        If IsNothing(dgvCorpDeviz.CurrentRow) OrElse _
           dgvCorpDeviz.CurrentRow.Index < 0 _
           Then

            MessageBox.Show("Selectati o linie din deviz pentru a putea insera")
            Exit Sub

        End If

        Dim row As dsDeviz.corpDevizRow = CType(CType(dgvCorpDeviz.CurrentRow.DataBoundItem, DataRowView).Row, dsDeviz.corpDevizRow)

        If Me.dgvCorpDeviz.Rows(0).Selected Then

            row = CType(CType(dgvCorpDeviz.Rows(0).DataBoundItem, DataRowView).Row, dsDeviz.corpDevizRow)

            If row.Sursa = "SF" Then

                MessageBox.Show("Nu puteti insera Articole inainte de SF-uri", "Inserare", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub

            End If

        End If

        Using cn As New SqlConnection(utilDB.dataBaseConnectionString)    'pentru toata functia foloses acelasi cn si acelasi command
        cn.Open()
        Dim cmdSql As New SqlCommand("", cn)
        cmdSql.CommandTimeout = cn.ConnectionTimeout

        Dim pozMax As Long = getPozitieMaxima() + 1
        Dim poz_0 As Long = CType(CType(dgvCorpDeviz.CurrentRow.DataBoundItem, DataRowView).Row, dsDeviz.corpDevizRow).Poz_0

        'cresc pozitiile
        IncrementarePozitieInDeviz(cmdSql, poz_0, pozMax, 10)

        ' Adaugare_AG gets no command, so the connection opened above is used here only for the
        ' shift. Example: with poz_0 = 5 and a count of 10, positions from 5 are raised by 10
        ' before the 10 articles are added at 5.
        Adaugare_AG(10, poz_0, True, True)
        End Using


    End Sub

    ''' <summary>
    ''' Enter in the toolbox inserts as many articles as the typed count, using the same steps as
    ''' the 10-article insert.
    ''' </summary>
    Private Sub tstbInserareNumarArticoleGenerice_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tstbInserareNumarArticoleGenerice.KeyDown

        If e.KeyCode = Keys.Enter Then

            ' The input must be numeric, whole and above zero. "2.5" fails because CLng rounds it
            ' to 2 and 2 ≠ 2.5. "0" fails the last test and "3" passes.
            If IsNumeric(tstbInserareNumarArticoleGenerice.Text) AndAlso CLng(tstbInserareNumarArticoleGenerice.Text) = CDec(tstbInserareNumarArticoleGenerice.Text) AndAlso CLng(tstbInserareNumarArticoleGenerice.Text) > 0 Then

                'verific coerenta
                If IsNothing(dgvCorpDeviz.CurrentRow) OrElse _
                   dgvCorpDeviz.CurrentRow.Index < 0 _
                   Then

                    MessageBox.Show("Selectati o linie din deviz pentru a putea insera")

                Else

                    Dim row As dsDeviz.corpDevizRow = CType(CType(dgvCorpDeviz.CurrentRow.DataBoundItem, DataRowView).Row, dsDeviz.corpDevizRow)

                    If Me.dgvCorpDeviz.Rows(0).Selected Then

                        row = CType(CType(dgvCorpDeviz.Rows(0).DataBoundItem, DataRowView).Row, dsDeviz.corpDevizRow)

                        If row.Sursa = "SF" Then

                            MessageBox.Show("Nu puteti insera Articole inainte de SF-uri", "Inserare", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            ' This Exit Sub skips the menu close below, so the menu stays open
                            ' after this refusal.
                            Exit Sub

                        End If

                    End If

                    Using cn As New SqlConnection(utilDB.dataBaseConnectionString)    'pentru toata functia foloses acelasi cn si acelasi command
                    cn.Open()
                    Dim cmdSql As New SqlCommand("", cn)
                    cmdSql.CommandTimeout = cn.ConnectionTimeout

                    Dim pozMax As Long = getPozitieMaxima() + 1
                    Dim poz_0 As Long = CType(CType(dgvCorpDeviz.CurrentRow.DataBoundItem, DataRowView).Row, dsDeviz.corpDevizRow).Poz_0

                    'cresc pozitiile
                    IncrementarePozitieInDeviz(cmdSql, poz_0, pozMax, CLng(tstbInserareNumarArticoleGenerice.Text))

                    ' The text is converted again here. It was already validated above, so the
                    ' conversion yields the same whole number.
                    Adaugare_AG(CLng(tstbInserareNumarArticoleGenerice.Text), poz_0, True, True)
                    End Using

                End If

                ' Closes the context menu after an insert and also after the "select a row"
                ' message.
                Me.cmsDeviz.Close()

            Else

                System.Windows.Forms.MessageBox.Show("Cantitatea de articole generice adaugate trebuie sa fie un numar intreg si pozitiv")

            End If

        End If

    End Sub

#End Region

#Region "Inserare Formule Excel"


#End Region

#End Region

#Region "Redimensionare"

#End Region

#Region "Aspect"

#End Region

#Region "Algoritm"

#End Region

#End Region

#Region "Inserare Resurse"

#Region "Manopera / Utilaj / Transport"
#End Region


#Region "Materiale"

#End Region


#End Region

#Region "Inlocuire Incadrare"

    ''' <summary>
    ''' Checks for a current row, then replaces the row through Inlocuire_Incadrare in Inlocuire_AM
    ''' mode.
    ''' </summary>
    Private Sub cmnInlocuire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnInlocuire.Click

        'verific coerenta
        If IsNothing(dgvCorpDeviz.CurrentRow) OrElse _
           dgvCorpDeviz.CurrentRow.Index < 0 Then

            MessageBox.Show("Selectati o linie din deviz pentru a o putea inlocui")
            Exit Sub

        End If


        Me.Inlocuire_Incadrare(enum_TipAdaugareResursa.Inlocuire_AM)


    End Sub

    ''' <summary>
    ''' Does the same check as the replace command, but calls Inlocuire_Incadrare in Incadrare_R
    ''' mode.
    ''' </summary>
    Private Sub tsmiIncadrare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiIncadrare.Click

        'verific coerenta
        If IsNothing(dgvCorpDeviz.CurrentRow) OrElse _
           dgvCorpDeviz.CurrentRow.Index < 0 Then

            MessageBox.Show("Selectati o linie din antemasuratoare pentru a o putea incadra")
            Exit Sub

        End If

        Me.Inlocuire_Incadrare(enum_TipAdaugareResursa.Incadrare_R)

    End Sub

#End Region


#Region "Functii Auxiliare"


#End Region

End Class
