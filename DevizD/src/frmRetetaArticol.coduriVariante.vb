' Part of the recipe editor form: it exposes the identifiers an editor instance was opened with
' (variant codes, estimate, resource group, position, level) and derives from them a chapter code
' and a tree-key form of the variant codes. Two private constructors set up the two editing modes,
' one for indicator variants with a stack of parent tree codes and one for an article inside an
' estimate with its row keys, source type and owning estimate form. Both collapse the first split
' panel and record a TipSursaEditorReteta value, which codCapitolOrigine then uses to choose how
' to look up the chapter. Option Compare Text makes the = and Select Case string tests here, such
' as those on the source type, case-insensitive.
Option Compare Text
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.utilDB
Imports GarneTo.Utilitare.Validare
Imports System.Data.SqlClient
Imports GarneTo.Utilitare.Optim
Imports GarneTo.Utilitare.utilXML
Imports GarneTo.Formatare
Partial Public Class frmRetetaArticol
    Inherits System.Windows.Forms.Form

#Region "variabile"
    ''' <summary>
    ''' Shared by every instance of the form rather than held per window.
    ''' </summary>
    Public Shared listaEditoareRereta As New List(Of frmRetetaArticol)
    Private Shared _nivelPropagare As Integer = -1
    ''' <summary>
    ''' WithEvents lets event handlers declared with Handles attach to these tables; both are
    ''' created together with the form.
    ''' </summary>
    Private WithEvents _dtReteta As New DataTable
    Private WithEvents _dtVariante As New DataTable
#End Region

#Region "proprietati"

    Public ReadOnly Property coduriVariante() As String
        Get
            Return _coduriVariante
        End Get
    End Property

    Public Function coduriVarianteTree() As String
        Return coduriVarianteTree(_coduriVariante)
    End Function
    ''' <summary>
    ''' Turns a comma-separated list of variant codes into tree keys by adding 4000000000000000 to
    ''' each, e.g. "12,7" gives "4000000000000012, 4000000000000007". Each item goes through an
    ''' implicit conversion to Int64, so the list must hold only numeric entries; an empty item
    ''' makes that conversion throw.
    ''' </summary>
    Private Function coduriVarianteTree(ByVal coduriVarianteReal As String) As String
        Dim rezultat As String = String.Empty
        Dim coduriVarianteRadacina As String = coduriVarianteReal
        For Each codVarianta As String In coduriVarianteRadacina.Split(",")
            Dim cod As Int64 = codVarianta
            cod = cod + 4000000000000000
            rezultat += ", " & cod
        Next
        ' Each code was appended with a leading ", ", so stripping it from the front leaves only
        ' the separators between codes.
        While rezultat.StartsWith(", ")
            rezultat = rezultat.Remove(0, 2)
        End While
        Return rezultat
    End Function
    Public ReadOnly Property codDeviz() As Int64
        Get
            Return _codDeviz
        End Get
    End Property
    Public ReadOnly Property codGrupResursa() As Int64
        Get
            Return _codGrupResursa
        End Get
    End Property
    Public ReadOnly Property pozitieInDeviz() As Long
        Get
            Return _pozitieInDeviz
        End Get
    End Property

    Public ReadOnly Property nivel() As Long
        Get
            Return _nivel
        End Get
    End Property

    ''' <summary>
    ''' Finds the chapter code of the source article. For estimate sources A (through Variante) and
    ''' NC (through NormaCompusa) it reads the GrupResursa row matched by estimate, group and
    ''' position; in indicator mode it uses the first variant code. Returns -1 when the estimate
    ''' lookup gives no usable row, 0 for an empty or non-numeric code list, and the Long default 0
    ''' when neither mode applies.
    ''' </summary>
    Private ReadOnly Property codCapitolOrigine() As Long
        Get
            If (_tipSursa = "A" OrElse _tipSursa = "NC") Then
                Dim qfd As String = String.Empty
                Select Case _tipSursa
                    Case "A"
                        qfd = "SELECT     Articole.codCapitol, GrupResursa.codSursa" & vbCrLf & _
                        "FROM         GrupResursa INNER JOIN" & vbCrLf & _
                        "                      Variante ON GrupResursa.codSursa = Variante.codVarianta INNER JOIN" & vbCrLf & _
                        "                      Articole ON Variante.codArticol = Articole.codArticol" & vbCrLf & _
                        "WHERE     (GrupResursa.codDeviz = @codDeviz) AND (GrupResursa.codGrupResursa = @codGrupResursa) " & vbCrLf & _
                        "	AND (GrupResursa.PozitieInDeviz = @pozitieInDeviz)"
                    Case "NC"
                        qfd = "SELECT     Articole.codCapitol, GrupResursa.codSursa" & vbCrLf & _
                        "FROM         GrupResursa INNER JOIN" & vbCrLf & _
                        "                      NormaCompusa ON GrupResursa.codSursa = NormaCompusa.codNormaCompusa INNER JOIN" & vbCrLf & _
                        "                      Articole ON NormaCompusa.codArticol = Articole.codArticol" & vbCrLf & _
                        "WHERE     (GrupResursa.codDeviz = @codDeviz) AND (GrupResursa.codGrupResursa = @codGrupResursa) " & vbCrLf & _
                        "	AND (GrupResursa.PozitieInDeviz = @pozitieInDeviz)"
                End Select
                If qfd <> String.Empty Then
                    Dim dtTmp As New DataTable
                    With New SqlClient.SqlDataAdapter(qfd, dataBaseConnectionString)
                        .SelectCommand.Parameters.AddWithValue("@codDeviz", _codDeviz)
                        .SelectCommand.Parameters.AddWithValue("@codGrupResursa", _codGrupResursa)
                        .SelectCommand.Parameters.AddWithValue("@pozitieInDeviz", _pozitieInDeviz)
                        .Fill(dtTmp)
                        .Dispose()
                    End With
                    If dtTmp.Rows.Count > 0 AndAlso dtTmp.Columns.Count > 1 Then
                        Dim codCapitol As Object = dtTmp.Rows.Item(0).Item("codCapitol")
                        Dim codSursa As Object = dtTmp.Rows.Item(0).Item("codSursa")
                        ' Side effect: an editor opened without variant codes takes the row's
                        ' codSursa, so later reads of coduriVariante return it.
                        If String.IsNullOrEmpty(coduriVariante) Then
                            _coduriVariante = codSursa
                        End If
                        ' Only these three isLong outcomes are accepted as a chapter code; every
                        ' other outcome returns -1.
                        Select Case isLong(codCapitol.ToString)
                            Case RaspunsNumeric.reuset, RaspunsNumeric.primulcaracterNU, RaspunsNumeric.dacate10 : Return codCapitol
                            Case Else : Return -1
                        End Select
                    Else
                        Return -1
                    End If
                Else
                    Return -1
                End If
            End If
            If SursaEditorReteta = TipSursaEditorReteta.Indicatoare Then
                If coduriVariante.Length = 0 Then Return 0
                ' A list such as "12,7" or a single number such as "12" both qualify; only the
                ' first code, 12, is used in the chapter query.
                If coduriVariante.Contains(",") OrElse IsNumeric(coduriVariante) Then
                    Dim codVarianta As Long = coduriVariante.Split(",")(0)
                    Dim cn As New SqlConnection(dataBaseConnectionString)
                    Dim codCapitol As Long = getLongValue(executeScalar("SELECT Articole.codCapitol FROM Variante INNER JOIN Articole ON Variante.codArticol = Articole.codArticol WHERE Variante.codVarianta=" & codVarianta, cn))
                    Return codCapitol
                Else
                    Return 0
                End If
            End If
        End Get

    End Property

    ''' <summary>
    ''' Reads the zoom percentage from the toolbar combo, e.g. "150%" gives 150; text that isInteger
    ''' does not accept returns Nothing, which for Integer is 0.
    ''' </summary>
    Private Function zoom() As Integer
        Select Case isInteger(tsCmbZoom.Text.Replace("%", ""))
            Case RaspunsNumeric.reuset
                Return tsCmbZoom.Text.Replace("%", "")
            Case Else : Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Joins the codVarianta cell of each selected row of dgvVarianteVizibile with ", ", in the
    ''' order randuriCuSelectie returns the rows; with no selection the result is an empty string.
    ''' </summary>
    Private ReadOnly Property coduriVarianteSelectate() As String
        Get
            Dim rezultat As String = String.Empty
            For Each rd As DataGridViewRow In utilControale.randuriCuSelectie(Me.dgvVarianteVizibile)
                rezultat += ", " & rd.Cells(Me.dgvcolcodVarianta.Name).Value.ToString
            Next
            If Not String.IsNullOrEmpty(rezultat) Then rezultat = rezultat.Remove(0, 2)
            Return rezultat
        End Get
    End Property
#End Region

#Region "editor indicator articol"

    ''' <summary>
    ''' Private, so indicator-mode editors can only be created from inside this class. Indicatoare
    ''' mode makes codCapitolOrigine resolve the chapter from the first variant code.
    ''' </summary>
    Private Sub New(ByVal coduriVariante As String, ByVal coduriParintiTree As Stack(Of Long))
        InitializeComponent()
        InitComunConstructori()
        Me.SplitContainer1.Panel1Collapsed = True
        _coduriVariante = coduriVariante
        _coduriParintiTree = coduriParintiTree
        _SursaEditorReteta = TipSursaEditorReteta.Indicatoare
    End Sub

#End Region

#Region "editor articol deviz"

    ''' <summary>
    ''' Private constructor for editing an article inside an estimate. It stores the keys of the
    ''' GrupResursa row, the source type that selects the query in codCapitolOrigine, and the
    ''' symbol, name and unit. No variant codes are passed here, so codCapitolOrigine may fill them
    ''' from codSursa.
    ''' </summary>
    Private Sub New(ByVal codDeviz As Int64, ByVal codGrupResursa As Int64, ByVal pozitieInDeviz As Long, ByVal codDevizOriginal As Int64, ByVal nivel As Long, ByVal Sursa As String, ByVal frmDev As DevizD.frmDeviz, ByVal Simbol As String, ByVal Denumire As String, ByVal UM As String)
        InitializeComponent()
        InitComunConstructori()
        Me.SplitContainer1.Panel1Collapsed = True
        _codDeviz = codDeviz
        _codGrupResursa = codGrupResursa
        _pozitieInDeviz = pozitieInDeviz
        _codDevizOriginal = codDevizOriginal
        _nivel = nivel
        _SursaEditorReteta = TipSursaEditorReteta.Deviz
        _tipSursa = Sursa
        _frmDev = frmDev
        _simbol = Simbol
        _denumire = Denumire
        _um = UM
    End Sub

#End Region

#Region "date lucru"

#End Region

End Class
