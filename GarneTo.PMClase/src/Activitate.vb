' Models one schedulable activity of a project as a CSLA business object. It loads and saves
' itself either from rows of an in-memory DataSet table or directly from the database over OleDb,
' depending on the FromDS flag carried in Criteria. Its dates follow a working calendar read from
' the Proiect and Zile tables, and the date helpers treat an end date as the day after the last
' worked day. Salvare and SalvareInvers push date changes along the precedence links: each fetches
' the linked activity, reschedules it, saves it and recurses, so one save can cascade through the
' whole network. Resource costs are summed lazily into cached totals, and WBS symbols are built
' from the parent's symbol and the activity's position under that parent.
Imports CSLA
Imports Data = System.Data
Imports System.Data.OleDb
<Serializable()> Public Class Activitate
    Inherits BusinessBase

    '    '-----date----

    Private _idActivitate As Int64
    ''' <summary>
    ''' Position of the activity among its parent's children. RecalculeazaSimbolActivitate turns it
    ''' into the last part of the WBS symbol, either as a number or as letters.
    ''' </summary>
    Private _indexInParent As Integer
    ''' <summary>
    ''' Cached WBS symbol. An empty value makes the SimbolActivitate getter rebuild it and save the
    ''' object.
    ''' </summary>
    Private _simbolActivitate As String
    Private _denumire As String
    Private _dataInceput As Date
    Private _dataSfarsit As Date
    ''' <summary>
    ''' GetSimbolDS looks a parent row up by this code and finds its children through codObiect
    ''' equal to it. DataPortal_Create starts new activities at -1.
    ''' </summary>
    Private _codWindoc As Int64
    Private _procentIncheiat As Integer
    ''' <summary>
    ''' Zero means a top-level activity (TipActivitate "O"). Otherwise GetSimbolParinte fetches this
    ''' value as the parent's id when it builds the symbol.
    ''' </summary>
    Private _codObiect As Int64
    Private _critica As Boolean
    ''' <summary>
    ''' Together with the activity id, this forms the key used to find, update and delete the row.
    ''' The factory methods and the new-code queries use 99.
    ''' </summary>
    Private _idSalvare As Int16
    ''' <summary>
    ''' Per-type resource totals filled by Calcul. The setters overwrite them, but the getters
    ''' recompute them while _isCalculat is False.
    ''' </summary>
    Private _tman As Decimal '---valorile totale pentru lista de resurse
    Private _tmat As Decimal
    Private _tuti As Decimal
    Private _ttra As Decimal
    Private _techip As Decimal
    Private _total As Decimal
    ''' <summary>
    ''' Calcul sets this to True and nothing in this class clears it. After the first computation
    ''' the totals therefore stay cached until Total(True) forces a recount.
    ''' </summary>
    Private _isCalculat As Boolean = False
    ''' <summary>
    ''' Chooses the storage path. True reads and writes rows of _dt; False runs OleDb commands
    ''' against DBUtils.ConnString. Linked activities are fetched with the same setting.
    ''' </summary>
    Private _fromDS As Boolean = False
    ''' <summary>
    ''' The Activitate table of the working DataSet. The calendar code also reaches the Proiect,
    ''' Zile and WBS tables through its DataSet, so those lookups need this to be set.
    ''' </summary>
    Private _dt As Data.DataTable
    ''' <summary>
    ''' Holds the largest accumulated duration that Timp1 has seen. 0 means nothing has been stored
    ''' yet.
    ''' </summary>
    Private _timp1 As Integer = 0
    ''' <summary>
    ''' Holds the smallest value passed to Timp2. A stored 0 is treated as unset and replaced by the
    ''' next value.
    ''' </summary>
    Private _timp2 As Integer = 0
    Private _isDrum As Integer
    Private _note As String
    Private _nrMuncitori As Integer
    Private _nrOreMan As Decimal
    ''' <summary>
    ''' Duration in working days. The DataInceput and DataSfarsit setters overwrite it from the two
    ''' dates.
    ''' </summary>
    Private _durata As Integer
    ''' <summary>
    ''' Duration in working hours. It drives the hour-based SetareDataSfarsit when Salvare and
    ''' SalvareInvers reposition the dates.
    ''' </summary>
    Private _durataOre As Integer
    Private _constrangere As Integer
    Private _procentrenuntat As Integer
    Private _procentadaugat As Integer
    Private _tipCalcul As TipCalcul
    Private _cantitate As Decimal
    Private _um As String
    Private _dataFixa As Boolean

    ''' <summary>
    ''' _resurse holds the attached resources. _predecesori holds the links where this activity is
    ''' the successor, and _precede the links where it is the predecessor.
    ''' </summary>
    Private _resurse As ActivitateResurse = ActivitateResurse.NewActivitateResurse
    Private _predecesori As ActivitatePredecesori = ActivitatePredecesori.NewActivitatePredecesori(Me)
    Private _precede As PredecesoriActivitate = PredecesoriActivitate.NewPredecesoriActivitate
    ''' <summary>
    ''' Salvare sets this from the project flag tinContDIDS. It is passed as the direction argument
    ''' when predecessor lags are added in working days.
    ''' </summary>
    Private dupaDataInceput As Boolean = False

    '-----proprietati---
    Public ReadOnly Property IDActivitate() As Int64
        Get
            Return _idActivitate
        End Get
    End Property

    ''' <summary>
    ''' Setters in this style call MarkDirty only when the value actually changes, so assigning the
    ''' same value again leaves IsDirty as it was.
    ''' </summary>
    Public Property TipCalcul() As TipCalcul
        Get
            Return Me._tipCalcul
        End Get
        Set(ByVal Value As TipCalcul)
            If Me._tipCalcul <> Value Then
                Me._tipCalcul = Value
                Me.MarkDirty()
            End If
        End Set
    End Property


    Public Property NumarMuncitoriNecesari() As Integer
        Get
            Return _nrMuncitori
        End Get
        Set(ByVal Value As Integer)
            If Me._nrMuncitori <> Value Then
                Me._nrMuncitori = Value
                Me.MarkDirty()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Setters without MarkDirty, such as this one and several plain properties below, change the
    ''' field without flagging the object, so such a change on its own leaves IsDirty as it was.
    ''' </summary>
    Public Property IndexInParent() As Integer
        Get
            Return _indexInParent
        End Get
        Set(ByVal Value As Integer)
            _indexInParent = Value
        End Set
    End Property

    Public Property CodWindoc() As Int64
        Get
            Return _codWindoc
        End Get
        Set(ByVal Value As Int64)
            _codWindoc = Value

        End Set
    End Property

    Public Property CodObiect() As Int64
        Get
            Return _codObiect
        End Get
        Set(ByVal Value As Int64)
            _codObiect = Value
        End Set
    End Property


    Public Property Critica() As Boolean
        Get
            Return _critica
        End Get
        Set(ByVal Value As Boolean)
            _critica = Value
        End Set
    End Property

    Public Property IDSalvare() As Int16
        Get
            Return _idSalvare
        End Get
        Set(ByVal Value As Int16)
            _idSalvare = Value
        End Set
    End Property


    ''' <summary>
    ''' Derived from _codObiect: "O" for an activity with no parent, "D" for one under a parent.
    ''' </summary>
    Public ReadOnly Property TipActivitate() As String
        Get
            If _codObiect = 0 Then Return "O" Else Return "D"
        End Get
    End Property

    Public Property ProcentIncheiat() As Integer
        Get
            Return _procentIncheiat
        End Get
        Set(ByVal Value As Integer)
            _procentIncheiat = Value
        End Set
    End Property

    Public Property Constrangere() As Integer
        Get
            Return _constrangere
        End Get
        Set(ByVal Value As Integer)
            _constrangere = Value
        End Set
    End Property

    Public Property Denumire() As String
        Get
            Return _denumire
        End Get
        Set(ByVal Value As String)
            If Not _denumire = Value Then
                _denumire = Value
                MarkDirty()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Reading this property has a side effect: when the symbol is empty it is rebuilt and the
    ''' object is saved.
    ''' </summary>
    Public Property SimbolActivitate() As String
        Get
            If Me._simbolActivitate = "" Then
                RecalculeazaSimbolActivitate()
            End If
            Return _simbolActivitate
        End Get
        Set(ByVal Value As String)
            If Not Me._simbolActivitate = Value Then
                Me._simbolActivitate = Value
                MarkDirty()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Rebuilds the WBS symbol from _indexInParent and the numbering style stored per level in the
    ''' WBS table, then saves. A top-level activity uses the level-1 style on its own. A child takes
    ''' its parent's symbol, which GetSimbolParinte recalculates first, so the rebuild climbs the
    ''' whole parent chain and saves each ancestor. Example: parent "2.1", index 3 and a numeric
    ''' style at level 3 give "2.1.3".
    ''' </summary>
    Public Sub RecalculeazaSimbolActivitate()
        '---daca e normal in WBS,el se pune doar,
        'daca e agregat si  Parinte e in WBS se pune simbol parinte+(.)+_indexInParent
        Dim simbol As String
        Dim nivel As Integer
        Dim sparinte As String
        Dim tip As Integer
        Dim tipParinte As Integer
        Dim sPr As String
        If _codObiect = 0 Then
            ' Needs a WBS row with nivel=1; Select(...)(0) throws if there is none.
            sparinte = _dt.DataSet.Tables("WBS").Select("nivel=1")(0).Item("tip").ToString
            ' Style names are compared case-sensitively. A style that matches none of them leaves
            ' the code at 0, and SimbolWBS renders code 0 as the plain number.
            If sparinte.Equals("Numeric") Then
                tipParinte = 1
            ElseIf sparinte.Equals("litere mici") Then
                tipParinte = 2
            ElseIf sparinte.Equals("LITERE MARI") Then
                tipParinte = 3
            End If
            _simbolActivitate = SimbolWBS(_indexInParent, tipParinte)
        Else
            sPr = GetSimbolParinte(_indexInParent, _codObiect)
            ' The level is one more than the number of dot-separated parts in the parent symbol;
            ' for example, parent "2.1" gives level 3.
            nivel = sPr.Split(".").Length + 1
            simbol = _dt.DataSet.Tables("WBS").Select("nivel=" & nivel.ToString)(0).Item("tip").ToString
            If simbol.Equals("numeric") Then
                tip = 1
            ElseIf simbol.Equals("litere mici") Then
                tip = 2
            ElseIf simbol.Equals("LITERE MARI") Then
                tip = 3
            End If
            _simbolActivitate = sPr & "." & SimbolWBS(_indexInParent, tip)
        End If
        ' MarkDirty is needed because the field was written directly rather than through the
        ' setter.
        Me.MarkDirty()
        Me.Save()
    End Sub

    Public Property Note() As String
        Get
            Return Me._note
        End Get
        Set(ByVal Value As String)
            If Not Me._note = Value Then
                Me._note = Value
                Me.MarkDirty()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Setting the start recomputes Durata against the current end. When both dates are assigned,
    ''' the duration matches the pair only after the second assignment.
    ''' </summary>
    Public Property DataInceput() As Date
        Get
            Return _dataInceput
        End Get
        Set(ByVal Value As Date)

            _dataInceput = Value
            Durata = DurataInZileLucratoare(_dataInceput, DataSfarsit)
            MarkDirty()
        End Set
    End Property

    Public Property DataSfarsit() As Date
        Get
            Return _dataSfarsit
        End Get
        Set(ByVal Value As Date)
            _dataSfarsit = Value
            ' Durata counts working days from the start up to, but not including, the end date.
            Durata = DurataInZileLucratoare(DataInceput, _dataSfarsit)

            MarkDirty()
        End Set
    End Property

    Public Property Durata() As Integer
        Get
            Return _durata
        End Get
        Set(ByVal Value As Integer)
            _durata = Value
            MarkDirty()
        End Set
    End Property
    Public Property DurataOre() As Integer
        Get
            Return Me._durataOre
        End Get
        Set(ByVal Value As Integer)
            Me._durataOre = Value
        End Set
    End Property


    '---liste de obiecte
    Public ReadOnly Property Resurse() As ActivitateResurse
        Get
            Return _resurse
        End Get
    End Property
    Public ReadOnly Property Predecesori() As ActivitatePredecesori
        Get
            Return _predecesori
        End Get
    End Property
    Public ReadOnly Property Precede() As PredecesoriActivitate
        Get
            Return _precede
        End Get
    End Property

    ''' <summary>
    ''' Valid only when the object, the resource list and the predecessor list are all valid. The
    ''' successor list _precede is not checked.
    ''' </summary>
    Public Overrides ReadOnly Property IsValid() As Boolean
        Get
            If Not MyBase.IsValid Then Return False
            If Not Resurse.IsValid Then Return False
            If Not Predecesori.IsValid Then Return False
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Dirty when the object itself is dirty; otherwise dirty when the resource list or the
    ''' predecessor list is.
    ''' </summary>
    Public Overrides ReadOnly Property IsDirty() As Boolean
        Get
            Dim dirty As Boolean = MyBase.IsDirty
            If Not dirty Then
                If Resurse.IsDirty Then Return True
                If Predecesori.IsDirty Then Return True
            End If
            Return dirty
        End Get
    End Property

    ''' <summary>
    ''' Returns True when idActivitate is this activity or can be reached by following successor
    ''' links (Precede) any number of steps. Each successor is fetched with the same storage setting
    ''' and searched depth-first, stopping at the first hit. Example: A precedes B and B precedes C,
    ''' so A.ArePrecede(C's id) is True while C.ArePrecede(A's id) is False.
    ''' </summary>
    Public Function ArePrecede(ByVal idActivitate As Int64) As Boolean
        Dim p As Boolean = False
        If Me.IDActivitate = idActivitate Then
            p = True
        End If
        For i As Integer = 0 To Precede.Count - 1
            Dim act As Activitate = GetActivitate(Precede(i).IDActivitate, _fromDS, _dt, True, True)
            p = p Or act.ArePrecede(idActivitate)
            If p = True Then Exit For
        Next
        Return p
    End Function

    ''' <summary>
    ''' Walks backwards from act through its predecessors. Each predecessor is pulled earlier until
    ''' its link to act holds, then saved, and the walk repeats from that predecessor. Predecessors
    ''' are always read from the Activitate table in the DataSet of _dt, whatever _fromDS says. The
    ''' recursion stops only at activities with no predecessors.
    ''' </summary>
    Private Sub ParcurgereRecursiva(ByVal act As Activitate)
        '--se merge pana cand nu mai are potdecesori
        Dim actpred As Activitate

        If act.Predecesori.Count = 0 Then Exit Sub

        For Each cap As ActivitatePredecesor In act.Predecesori
            actpred = GetActivitate(cap.IDPredecesor, True, _dt.DataSet.Tables("Activitate"))
            'se recalculeaza activitatea
            Dim tp As TipPrecedenta = cap.TipPrecedenta

            Select Case tp

                Case TipPrecedenta.FS
                    ' FS rule: the predecessor's end plus its lag in calendar days must not pass
                    ' act's start. Its end moves to the working-day boundary before act's start,
                    ' and its start is counted back DurataOre hours from there.
                    If actpred.DataSfarsit.AddDays(cap.Intarziere) > act.DataInceput Then
                        actpred.DataSfarsit = actpred.AnterioaraZiLucratoare(act.DataInceput)
                        actpred.DataInceput = actpred.SetareDataSfarsit(actpred.DataSfarsit, actpred.DurataOre, "-", False)
                        actpred.MarkDirty()
                        actpred.Save()
                    End If

                Case TipPrecedenta.SS
                    ' SS rule: the predecessor's start plus lag must not pass act's start. It
                    ' takes act's start, and its end is recomputed forwards from DurataOre.
                    If actpred.DataInceput.AddDays(cap.Intarziere) > act.DataInceput Then
                        actpred.DataInceput = act.DataInceput
                        actpred.DataSfarsit = actpred.SetareDataSfarsit(actpred.DataInceput, actpred.DurataOre, "+", False)
                        actpred.MarkDirty()
                        actpred.Save()
                    End If

                Case TipPrecedenta.FF
                    ' FF rule: the predecessor's end plus lag must not pass act's end. It takes
                    ' act's end, and its start is counted back from it.
                    If actpred.DataSfarsit.AddDays(cap.Intarziere) > act.DataSfarsit Then
                        actpred.DataSfarsit = act.DataSfarsit
                        actpred.DataInceput = actpred.SetareDataSfarsit(actpred.DataSfarsit, actpred.DurataOre, "-", False)
                        actpred.MarkDirty()
                        actpred.Save()
                    End If

                Case TipPrecedenta.SF
                    ' SF rule: the predecessor's start plus lag must not pass act's end. It starts
                    ' at act's end, and its end is recomputed forwards.
                    If actpred.DataInceput.AddDays(cap.Intarziere) > act.DataSfarsit Then
                        actpred.DataInceput = act.DataSfarsit
                        actpred.DataSfarsit = act.SetareDataSfarsit(actpred.DataInceput, actpred.DurataOre, "+", False)
                        actpred.MarkDirty()
                        actpred.Salvare(False)
                    End If

            End Select
            If actpred.Predecesori.Count = 0 Then Continue For
            ParcurgereRecursiva(actpred)
        Next
    End Sub

    ''' <summary>
    ''' Backward rescheduling. Every predecessor that conflicts with this activity's current dates
    ''' is pulled earlier and saved, and ParcurgereRecursiva continues the pull through that
    ''' predecessor's own predecessors. This activity is then snapped to a working start, its end is
    ''' recomputed from DurataOre, it is saved, and SalvareInvers runs on each successor, so a
    ''' change spreads both ways through the network.
    ''' </summary>
    Public Sub SalvareInvers(Optional ByVal isMilestone As Boolean = False)
        'Modifica activitatea curenta si o salveaza,iar apoi modifica ,daca este cazul,toti predecesorii
        'si iar ii salveaza astfel incat sa nu mai aiba nevoie de update
        Dim actpred As Activitate
        Dim DI, DS As Date
        Dim durataInitiala As Integer
        DI = DataInceput
        DS = DataSfarsit
        Dim s As Integer
        durataInitiala = Me.Durata
        For s = 0 To Predecesori.Count - 1
            ' Predecessors are fetched with the same storage setting as this object. DI and DS
            ' keep this activity's dates from before any change.
            actpred = GetActivitate(Predecesori(s).IDPredecesor, _fromDS, _dt)
            Select Case Predecesori(s).TipPrecedenta
                Case TipPrecedenta.FS
                    ' Example on a Monday-Friday, 8-hour calendar: this activity starts Monday and
                    ' the predecessor's end plus lag is after Monday. Its end becomes
                    ' AnterioaraZiLucratoare(Monday), which is Saturday. Counting 16 hours back
                    ' from Saturday then gives a start of Thursday.
                    If actpred.DataSfarsit.AddDays(Predecesori(s).Intarziere) > DI Then
                        actpred.DataSfarsit = actpred.AnterioaraZiLucratoare(DI)
                        actpred.DataInceput = actpred.SetareDataSfarsit(actpred.DataSfarsit, actpred.DurataOre, "-", isMilestone)
                        actpred.MarkDirty()
                        actpred.Save()
                    End If

                Case TipPrecedenta.SS
                    If actpred.DataInceput.AddDays(Predecesori(s).Intarziere) > DI Then
                        actpred.DataInceput = DI
                        actpred.DataSfarsit = actpred.SetareDataSfarsit(actpred.DataInceput, actpred.DurataOre, "+", isMilestone)
                        actpred.MarkDirty()
                        actpred.Save()
                    End If

                Case TipPrecedenta.FF
                    If actpred.DataSfarsit.AddDays(Predecesori(s).Intarziere) > DS Then
                        actpred.DataSfarsit = DS
                        actpred.DataInceput = actpred.SetareDataSfarsit(actpred.DataSfarsit, actpred.DurataOre, "-", isMilestone)
                        actpred.MarkDirty()
                        actpred.Save()
                    End If

                Case TipPrecedenta.SF
                    If actpred.DataInceput.AddDays(Predecesori(s).Intarziere) > DS Then
                        actpred.DataInceput = DS
                        actpred.DataSfarsit = actpred.SetareDataSfarsit(actpred.DataInceput, actpred.DurataOre, "+", isMilestone)
                        actpred.MarkDirty()
                        actpred.Salvare(False)
                    End If

            End Select
            ' The recursion continues from every predecessor, including ones that did not move, so
            ' the whole upstream chain is rechecked.
            ParcurgereRecursiva(actpred)
        Next
        ' Applied after the predecessors are handled. When DurataOre is zero, SetareDataSfarsit
        ' returns the start itself, so start and end become equal.
        DataInceput = UrmatoareaZiLucratoare(DI)
        DataSfarsit = SetareDataSfarsit(DataInceput, DurataOre, "+", isMilestone)
        Me.MarkDirty()
        Me.Save()

        ' Successors are rescheduled recursively. Each call also fetches its own predecessors,
        ' including this one, and may move them.
        For s = 0 To _precede.Count - 1
            actpred = GetActivitate(Precede(s).IDActivitate, _fromDS, _dt)
            actpred.SalvareInvers()
        Next

    End Sub

    ''' <summary>
    ''' Forward rescheduling. The start is pushed later by every FS or SS predecessor whose end or
    ''' start, plus lag, is past it, while FF and SF predecessors are moved and saved themselves.
    ''' The activity then gets a working start and an end counted forward in DurataOre, and is
    ''' saved. Each successor is then checked against it and given its own Salvare, so the change
    ''' cascades down the chain. A Proiect row in _dt is needed even on the database path.
    ''' </summary>
    Public Sub Salvare(Optional ByVal isMilestone As Boolean = False)
        Dim actpred As Activitate
        Dim update As Boolean = False
        Dim di, ds As Date
        Dim durataInitiala As Integer
        Dim i, j As Integer
        ' A tinContDIDS value of "DI" makes lags count forwards from the predecessor date; any
        ' other value counts them backwards.
        dupaDataInceput = CBool(IIf(_dt.DataSet.Tables("Proiect").Rows(0).Item("tinContDIDS").Equals("DI"), True, False))
        di = DataInceput
        ds = DataSfarsit

        durataInitiala = Durata
        For i = 0 To Predecesori.Count - 1
            actpred = GetActivitate(Predecesori(i).IDPredecesor, _fromDS, _dt)
            Select Case Predecesori(i).TipPrecedenta
                Case TipPrecedenta.FS
                    ' Lags are added in working days. Example on a Monday-Friday calendar,
                    ' counting forwards: the predecessor ends Wednesday with lag 2, so Wednesday
                    ' and Thursday are counted and di becomes Friday. With lag 0, a later
                    ' predecessor end becomes the start unchanged.
                    If actpred.DataSfarsit.AddDays(Predecesori(i).Intarziere) > di Then
                        di = SetareDataSfarsit(actpred.DataSfarsit, Predecesori(i).Intarziere, dupaDataInceput)
                    End If

                Case TipPrecedenta.SS
                    If actpred.DataInceput.AddDays(Predecesori(i).Intarziere) > di Then
                        di = SetareDataSfarsit(actpred.DataInceput, Predecesori(i).Intarziere, dupaDataInceput)
                    End If

                Case TipPrecedenta.FF
                    ' FF and SF are handled by moving the predecessor rather than this activity.
                    ' Its end (FF) or start (SF) goes to the first working day from this
                    ' activity's original end, and its other date is recomputed from its
                    ' DurataOre.
                    If actpred.DataSfarsit.AddDays(Predecesori(i).Intarziere) > ds Then
                        actpred.DataSfarsit = UrmatoareaZiLucratoare(ds)
                        actpred.DataInceput = actpred.SetareDataSfarsit(actpred.DataSfarsit, actpred.DurataOre, "-", isMilestone)
                        actpred.MarkDirty()
                        actpred.Save()
                    End If

                Case TipPrecedenta.SF
                    If actpred.DataInceput.AddDays(Predecesori(i).Intarziere) > ds Then
                        actpred.DataInceput = UrmatoareaZiLucratoare(ds)
                        actpred.DataSfarsit = actpred.SetareDataSfarsit(actpred.DataInceput, actpred.DurataOre, "+", isMilestone)
                        actpred.MarkDirty()
                        actpred.Salvare(False)
                    End If

            End Select
        Next

        ' Zero hours means start and end fall on the same working day.
        If DurataOre = 0 Then
            DataInceput = UrmatoareaZiLucratoare(di)
            DataSfarsit = DataInceput
        Else
            DataInceput = UrmatoareaZiLucratoare(di)
            DataSfarsit = SetareDataSfarsit(DataInceput, DurataOre, "+", isMilestone)
        End If

        Me.MarkDirty()
        Me.Save()

        ' Successors linked FF or SF can pull this activity back. For FF the test uses its
        ' original end and for SF its pushed start; if that date is after the successor's end,
        ' this activity's dates are rebuilt from the successor's end.
        For j = 0 To Precede.Count - 1
            actpred = GetActivitate(Precede(j).IDActivitate, _fromDS, _dt)
            If (Precede(j).TipPrecedenta = TipPrecedenta.FF) Then
                If ds > actpred.DataSfarsit Then
                    DataSfarsit = UrmatoareaZiLucratoare(actpred.DataSfarsit)
                    ' The milestone flag comes from the successor. When the successor's DurataOre
                    ' is 0, the date is not moved while the hours are consumed.
                    DataInceput = SetareDataSfarsit(DataSfarsit, DurataOre, "-", actpred.DurataOre = 0)
                    Me.MarkDirty()
                    Me.Save()
                End If
            ElseIf (Precede(j).TipPrecedenta = TipPrecedenta.SF) Then
                ' At this point di is the start after the predecessor pushes, before it was
                ' snapped to a working day.
                If di > actpred.DataSfarsit Then
                    DataInceput = UrmatoareaZiLucratoare(actpred.DataSfarsit)
                    DataSfarsit = SetareDataSfarsit(DataInceput, DurataOre, "+", actpred.DurataOre = 0)

                    Me.MarkDirty()
                    Me.Save()
                End If
            End If
            ' Called for every successor, whether or not this activity moved, which continues the
            ' forward cascade.
            actpred.Salvare(False)
        Next
    End Sub
    ''' <summary>
    ''' Counts durata working days starting at di, moving forward when dupaDI is True and backward
    ''' otherwise. It returns the date one step past the last day counted. Example going forwards
    ''' from Monday with 2: Monday and Tuesday count, so Wednesday is returned. A durata of zero or
    ''' less returns di unchanged.
    ''' </summary>
    Public Function SetareDataSfarsit(ByVal di As Date, ByVal durata As Integer, ByVal dupaDI As Boolean) As Date
        'Returneaza data de sfarsit in functie de data de inceput b si durataa, masurate in zile
        Dim i As Integer = durata
        Dim ds As Date = di
        Do Until i <= 0
            If IsZiLucratoare(ds) Then i = i - 1
            If dupaDI Then
                ds = ds.AddDays(1)
            Else
                ds = ds.AddDays(-1)
            End If
        Loop
        Return ds
    End Function
    ''' <summary>
    ''' (index - 1) \ 26 picks a leading letter and (index - 1) Mod 26 the next. Example: 1 gives "A" and 3
    ''' gives "C".
    ''' </summary>
    Private Function SimbolLitere(ByVal index As Integer) As String
        ' From 27 upwards, cat supplies the first letter: 27 gives "AA", 52 gives "AZ" and 53
        ' gives "BA".
        Dim s As String = ""
        Dim cat As Integer
        Dim r As Integer
        cat = (index - 1) \ 26
        r = (index - 1) Mod 26
        If cat = 0 Then
            s = Chr(Convert.ToInt16("A"(0)) + r)
        Else
            s = Chr(Convert.ToInt16("A"(0)) + cat - 1) & Chr(Convert.ToInt16("A"(0)) + r)
        End If
        Return s
    End Function
    ''' <summary>
    ''' Code 1 gives the number, code 2 lower-case letters and code 3 upper-case letters. Any other
    ''' code falls back to the number.
    ''' </summary>
    Private Function SimbolWBS(ByVal index As Integer, ByVal tip As Integer) As String
        Select Case tip
            Case 1 'Numeric
                Return index.ToString
            Case 2 'litere mici
                Return SimbolLitere(index).ToLower
            Case 3 'LITERE MARI
                Return SimbolLitere(index).ToUpper
        End Select
        Return index.ToString
    End Function

    ''' <summary>
    ''' Fetches the parent by id without its child lists, recalculates its symbol (which also saves
    ''' it) and returns that symbol.
    ''' </summary>
    Private Function GetSimbolParinte(ByVal indexInParinte As Integer, ByVal idparinte As Int64) As String
        Dim actparinte As Activitate
        actparinte = GetActivitate(idparinte, _fromDS, _dt, False, False)
        actparinte.RecalculeazaSimbolActivitate()
        Return actparinte.SimbolActivitate
    End Function

    '---informatii aditionale pentru obiecte din WBS
    Public Property procentRenuntat() As Integer
        Get
            Return _procentrenuntat
        End Get
        Set(ByVal Value As Integer)
            _procentrenuntat = Value
        End Set
    End Property
    Public Property ProcentAdaugat() As Integer
        Get
            Return _procentadaugat
        End Get
        Set(ByVal Value As Integer)
            _procentadaugat = Value
        End Set
    End Property
    Public Property Cantitate() As Decimal
        Get
            Return _cantitate
        End Get
        Set(ByVal Value As Decimal)
            _cantitate = Value
        End Set
    End Property
    Public Property UM() As String
        Get
            Return _um
        End Get
        Set(ByVal Value As String)
            _um = Value
        End Set

    End Property

    Public Property DataFixa() As Boolean
        Get
            Return _dataFixa
        End Get
        Set(ByVal Value As Boolean)
            _dataFixa = Value
        End Set
    End Property


    '---valorile totale pentru lista de resurse
    Public ReadOnly Property IsCalculat() As Boolean
        Get
            Return _isCalculat
        End Get
    End Property

    ''' <summary>
    ''' The total getters run Calcul once. Values written through the setters are replaced by that
    ''' first computation if it has not run yet.
    ''' </summary>
    Public Property TotalMateriale() As Decimal
        Get
            If Not _isCalculat Then Calcul()
            Return _tmat
        End Get
        Set(ByVal Value As Decimal)
            _tmat = Value
        End Set
    End Property


    Public Property TotalManopera() As Decimal
        Get
            If Not _isCalculat Then Calcul()
            Return _tman
        End Get
        Set(ByVal Value As Decimal)
            _tman = Value
        End Set
    End Property

    Public Property NumarOreManoperaNecesare() As Decimal
        Get
            Return _nrOreMan
        End Get
        Set(ByVal Value As Decimal)
            If _nrOreMan <> Value Then
                _nrOreMan = Value
                MarkDirty()
            End If
        End Set
    End Property


    Public Property TotalUtilaje() As Decimal
        Get
            If Not _isCalculat Then Calcul()
            Return _tuti
        End Get
        Set(ByVal Value As Decimal)
            _tuti = Value
        End Set
    End Property

    Public Property TotalTransport() As Decimal
        Get
            If Not _isCalculat Then Calcul()
            Return _ttra
        End Get
        Set(ByVal Value As Decimal)
            _ttra = Value
        End Set
    End Property

    Public Property TotalEchipamente() As Decimal
        Get
            If Not _isCalculat Then Calcul()
            Return _techip
        End Get
        Set(ByVal Value As Decimal)
            _techip = Value
        End Set
    End Property
    ''' <summary>
    ''' Rebuilds all five totals from scratch by adding Cantitate times Pret for every resource to
    ''' the bucket for its type. Resources of any other type are ignored. Example: material rows of
    ''' 10 at 2.5 and 4 at 5 give TotalMateriale 45.
    ''' </summary>
    Private Sub Calcul()
        '--calculeaza valorile totale ale resurselor
        _tmat = 0
        _tman = 0
        _tuti = 0
        _ttra = 0
        _techip = 0
        Dim i As Integer
        For i = 0 To Resurse.Count - 1
            Select Case Resurse(i).TipResursa
                Case TipResursa.material
                    _tmat += Resurse(i).Cantitate * Resurse(i).Pret

                Case TipResursa.manopera
                    _tman += Resurse(i).Cantitate * Resurse(i).Pret

                Case TipResursa.utilaj
                    _tuti += Resurse(i).Cantitate * Resurse(i).Pret

                Case TipResursa.transport
                    _ttra += Resurse(i).Cantitate * Resurse(i).Pret

                Case TipResursa.echipamente
                    _techip += Resurse(i).Cantitate * Resurse(i).Pret

            End Select
        Next
        _isCalculat = True
    End Sub

    ''' <summary>
    ''' Returns the sum of the five per-type totals. forceCalcul True recounts them even when they
    ''' are already cached.
    ''' </summary>
    Public Property Total(Optional ByVal forceCalcul As Boolean = False) As Decimal
        Get
            If forceCalcul Or Not _isCalculat Then
                Calcul()
                _isCalculat = True
            End If
            Return _tmat + _tman + _tuti + _ttra + _techip
        End Get
        Set(ByVal Value As Decimal)
            _total = Value
        End Set
    End Property

    '--functii
    Public Sub CalculDurata(ByVal program As Integer, ByVal indice As Decimal) '-pe decade

        ' Sets Durata to the ceiling of the summed quantities of labour resources divided by
        ' (their count × program × indice), or to 1 when there are none. It then moves the end
        ' that many working days forward. Example: labour rows of 40 and 40 with program 8 and
        ' indice 1 give 80 / 16 = 5 days. A program or indice of zero makes the decimal division
        ' throw.
        Dim i As Integer

        Dim indmanopera As Decimal = 0
        Dim nr As Integer = 0
        For i = 0 To Resurse.Count - 1
            If Resurse(i).TipResursa = TipResursa.manopera Then
                nr += 1
                indmanopera += Resurse(i).Cantitate
            End If
        Next

        If nr > 0 Then
            Durata = CInt(Decimal.Ceiling(indmanopera / (nr * program * indice)))
        Else
            Durata = 1
        End If
        Dim zile As Integer = Durata
        DataSfarsit = SetareDataSfarsit(DataInceput, zile, True)
        ' The DataSfarsit setter recomputed Durata from the dates, so the computed day count is
        ' put back.
        Durata = zile

    End Sub

    ''' <summary>
    ''' Returns d itself when it is a working day, otherwise the first working day after it. On a
    ''' Monday-Friday calendar, Saturday gives Monday.
    ''' </summary>
    Public Function UrmatoareaZiLucratoare(ByVal d As Date) As Date
        'Returneaza data urmatoarei zile de lucru in viitor~
        Dim gasit As Boolean = False
        Dim az As Date = d
        While Not gasit
            If IsZiLucratoare(az) Then
                gasit = True
            Else
                az = az.AddDays(1)
            End If
        End While
        Return az
    End Function
    ''' <summary>
    ''' Walks back from the day before d to the nearest working day and returns the day after it,
    ''' which matches the end-exclusive convention. On a Monday-Friday calendar, Wednesday gives
    ''' Wednesday and Monday gives Saturday, the day after Friday.
    ''' </summary>
    Public Function AnterioaraZiLucratoare(ByVal d As Date) As Date
        'Returneza data urmatoarei zile de lucru in trecut,daca ziuaI e zi de lucru atunci se returneaza I
        Dim gasit As Boolean = False
        Dim az As Date = d.AddDays(-1)

        While Not gasit
            If IsZiLucratoare(az) Then
                gasit = True
            Else
                az = az.AddDays(-1)

            End If
        End While

        Return az.AddDays(1)

    End Function
    ''' <summary>
    ''' Working-day test. The project's zileLucratoare string lists day-of-week numbers (Sunday is
    ''' 0), each paired with hours and separated by dashes. The default "1-8-2-8-3-8-4-8-5-8" makes
    ''' Monday to Friday working days with 8 hours each. The Zile table overrides single dates: tip
    ''' 2 or 3 turns an unlisted day into a working day, and tip 1 turns a listed day into a
    ''' non-working one.
    ''' </summary>
    Public Function IsZiLucratoare(ByVal d As Date) As Boolean
        Dim zileLucratoare As String = ""

        If Not _dt Is Nothing AndAlso Not IsDBNull(_dt.DataSet.Tables("Proiect").Rows(0).Item("zileLucratoare")) AndAlso _
            Not _dt.DataSet.Tables("Proiect").Rows(0).Item("zileLucratoare").ToString.Equals(String.Empty) Then
            zileLucratoare = CStr(_dt.DataSet.Tables("Proiect").Rows(0).Item("zileLucratoare"))
        Else
            zileLucratoare = "1-8-2-8-3-8-4-8-5-8"
        End If
        ' A compact form without dashes has one digit per day and takes the hours from
        ' numarOreStandard; for example, "135" with 8 becomes "1-8-3-8-5-8".
        If Not zileLucratoare.Contains("-") Then
            Dim z As String = String.Empty
            For i As Integer = 0 To zileLucratoare.Length - 1
                z = z & zileLucratoare(i) & "-"
                z = z & _dt.DataSet.Tables("Proiect").Rows(0).Item("numarOreStandard").ToString & "-"
            Next
            If z(z.Length - 1).Equals(Char.Parse("-")) Then
                z = z.Remove(z.Length - 1)
            End If
            zileLucratoare = z
        End If
        Dim listaZileLucratoare As String = String.Empty
        Dim aux() As String = zileLucratoare.Split("-")
        ' Only the even positions, which hold the day numbers, are collected into one string such
        ' as "12345", which is then searched for the date's weekday digit.
        For i As Integer = 0 To (aux.Length / 2 - 1)
            listaZileLucratoare = listaZileLucratoare & aux(i * 2)
        Next
        If listaZileLucratoare.IndexOf(CStr(d.DayOfWeek)) = -1 Then
            ' Dates are matched by writing them with Utils.DateToString inside # delimiters, the
            ' date-literal syntax of DataTable filters.
            If Not _dt Is Nothing AndAlso _dt.DataSet.Tables("Zile").Select("zi=#" & Utils.DateToString(d) & "# AND (tip=2 OR tip=3)").Length > 0 Then
                Return True
            Else
                Return False
            End If
        Else
            If Not _dt Is Nothing AndAlso _dt.DataSet.Tables("Zile").Select("zi=#" & Utils.DateToString(d) & "# AND tip=1").Length > 0 Then
                Return False
            Else
                Return True
            End If
        End If
    End Function
    ''' <summary>
    ''' Hours for a date. A Zile row of tip 3 gives its ore value directly. Otherwise the hours
    ''' paired with the weekday in zileLucratoare are used, defaulting to 8 when the weekday is not
    ''' listed. The function does not check whether the day is a working day, so callers pair it
    ''' with IsZiLucratoare.
    ''' </summary>
    Public Function NumarOreZiLucratoare(ByVal d As Date) As Integer
        Dim zileLucratoare As String = String.Empty
        If Not _dt Is Nothing AndAlso _dt.DataSet.Tables("Zile").Select("zi=#" & Utils.DateToString(d) & "# AND (tip=3)").Length > 0 Then
            Return CInt(_dt.DataSet.Tables("Zile").Select("zi=#" & Utils.DateToString(d) & "# AND (tip=3)")(0)("ore"))
        End If
        Dim numar As Integer = 8
        If Not _dt Is Nothing AndAlso Not IsDBNull(_dt.DataSet.Tables("Proiect").Rows(0).Item("zileLucratoare")) AndAlso _
            Not _dt.DataSet.Tables("Proiect").Rows(0).Item("zileLucratoare").Equals(String.Empty) Then
            zileLucratoare = CStr(_dt.DataSet.Tables("Proiect").Rows(0).Item("zileLucratoare"))
        Else
            zileLucratoare = "1-8-2-8-3-8-4-8-5-8"
        End If

        If Not zileLucratoare.Contains("-") Then
            Dim z As String = String.Empty
            For i As Integer = 0 To zileLucratoare.Length - 1
                z = z & zileLucratoare(i) & "-"
                z = z & _dt.DataSet.Tables("Proiect").Rows(0).Item("numarOreStandard").ToString & "-"
            Next
            If z(z.Length - 1).Equals(Char.Parse("-")) Then
                z = z.Remove(z.Length - 1)
            End If
            zileLucratoare = z
        End If
        Dim aux() As String = zileLucratoare.Split("-")
        For i As Integer = 0 To aux.Length / 2 - 1
            If Val(aux(i * 2)) = CInt(d.DayOfWeek) Then
                numar = CInt(Val(aux((i * 2) + 1)))
                Exit For
            End If
        Next
        Return numar
    End Function
    ''' <summary>
    ''' Hour-based move. With "+", working hours are consumed day by day from di, and the date after
    ''' the last consumed day is returned. With "-", counting starts the day before di and stops on
    ''' the day that uses up the hours, so the two directions undo each other. Example with 8-hour
    ''' days: Monday + 16 hours gives Wednesday, and Wednesday - 16 hours gives Monday. A negative
    ''' count just shifts one day, and zero returns di.
    ''' </summary>
    Public Function SetareDataSfarsit(ByVal di As Date, ByVal durataOre As Integer, ByVal semn As String, Optional ByVal isMilestone As Boolean = False) As Date
        If semn.Equals("-") AndAlso durataOre > 0 Then
            di = di.AddDays(-1)
        End If

        If durataOre < 0 Then
            If semn.Equals("+") Then
                di = di.AddDays(1)
            ElseIf semn.Equals("-") Then
                di = di.AddDays(-1)
            End If
        Else
            While (durataOre > 0)
                If IsZiLucratoare(di) Then
                    durataOre = durataOre - NumarOreZiLucratoare(di)
                    If durataOre <= 0 AndAlso semn.Equals("-") Then
                        Exit While
                    End If
                End If
                ' With isMilestone the date never moves, so all the hours are taken from di
                ' itself.
                If Not isMilestone Then
                    If semn.Equals("+") Then
                        di = di.AddDays(1)
                    Else
                        di = di.AddDays(-1)
                    End If
                End If
            End While
        End If
        Return di
    End Function
    ''' <summary>
    ''' Sums the working hours of each day from di up to, but not including, df.
    ''' DurataInOreLucratoare gives the same result.
    ''' </summary>
    Public Function SetareNumarOreActivitate(ByVal di As Date, ByVal df As Date) As Integer
        Dim numarOre As Integer

        Dim itDate As Date = di
        While itDate < df
            If IsZiLucratoare(itDate) Then
                numarOre = numarOre + NumarOreZiLucratoare(itDate)
            End If
            itDate = itDate.AddDays(1)
        End While
        Return numarOre
    End Function

    ''' <summary>
    ''' Converts durata days to hours using the project's numarOreStandard, then walks back from ds,
    ''' subtracting each earlier working day's hours, and returns the day it reaches. Example with
    ''' 8-hour days: ds Wednesday and durata 2 use up 16 hours on Tuesday and Monday, so Monday is
    ''' returned.
    ''' </summary>
    Public Function SetareDataInceput(ByVal ds As Date, ByVal durata As Integer) As Date

        Dim durataOre As Integer = durata * CInt(_dt.DataSet.Tables("Proiect").Rows(0).Item("numarOreStandard"))
        Dim itDate As Date = ds
        While durataOre > 0
            Dim ore As Integer = NumarOreZiLucratoare(itDate.AddDays(-1))
            If IsZiLucratoare(itDate.AddDays(-1)) Then
                durataOre = durataOre - ore
            End If
            itDate = itDate.AddDays(-1)
        End While
        Return itDate
    End Function

    ''' <summary>
    ''' Counts working days in the range from di up to, but not including, ds. Monday to Wednesday
    ''' gives 2, and a ds on or before di gives 0.
    ''' </summary>
    Public Function DurataInZileLucratoare(ByVal di As Date, ByVal ds As Date) As Integer
        Dim zile As Integer = 0
        Dim itDate As Date = di
        While itDate < ds
            If IsZiLucratoare(itDate) Then zile = zile + 1
            itDate = itDate.AddDays(1)
        End While
        Return zile
    End Function

    Public Function DurataInOreLucratoare(ByVal di As Date, ByVal ds As Date) As Integer
        'Returneaza diferenta in ore lucratoare intre data de inceput si data de sf
        Dim ore As Integer = 0
        Dim itDate As Date = di
        While itDate < ds
            If IsZiLucratoare(itDate) Then ore = ore + NumarOreZiLucratoare(itDate)
            itDate = itDate.AddDays(1)

        End While
        Return ore
    End Function
    ''' <summary>
    ''' Forward pass, where ant is the duration accumulated before this activity. If ant plus Durata
    ''' is larger than the stored value, it is stored and the object saved. The function returns the
    ''' longest chain of durations from this activity to the end, including its own Durata. Example:
    ''' Durata 3 with successors returning 2 and 5 gives 8.
    ''' </summary>
    Public Function Timp1(ByVal ant As Integer) As Integer
        Dim m As Integer
        Dim i As Integer
        m = Durata
        Dim val As Integer

        For i = 0 To Precede.Count - 1
            Dim act As Activitate
            act = GetActivitate(Precede(i).IDActivitate(), _fromDS, _dt, False, True)
            val = act.Timp1(ant + Durata)
            If m < Durata + val Then m = Durata + val

        Next
        If Me._timp1 < ant + Me.Durata Then
            Me._timp1 = ant + Me.Durata
            Me.MarkDirty()
            Me.Save()
        End If
        Return m
        '--calculeaza timp1 si cel mai lung drum pana la finele proiectului
    End Function
    ''' <summary>
    ''' Backward pass. It keeps the smallest ant seen (a stored 0 counts as unset) and saves when
    ''' the value changes. Every predecessor then receives ant minus this Durata.
    ''' </summary>
    Public Sub Timp2(ByVal ant As Integer)
        If Me._timp2 > ant Or Me._timp2 = 0 Then
            Me._timp2 = ant
            Me.MarkDirty()
            Me.Save()
        End If
        Dim i As Integer
        For i = 0 To Predecesori.Count - 1
            Dim act As Activitate
            act = GetActivitate(Predecesori(i).IDPredecesor(), _fromDS, _dt)
            act.Timp2(ant - Me.Durata)
        Next
    End Sub
    Public Overrides Function ToString() As String
        Return _idActivitate.ToString
    End Function
    ''' <summary>
    ''' Two activities are equal when their ids match, and GetHashCode uses the same id. This
    ''' overload takes an Activitate; Equals(Object) is not overridden here.
    ''' </summary>
    Public Overloads Function Equals(ByVal act As Activitate) As Boolean
        Return _idActivitate.Equals(act.IDActivitate)
    End Function
    Public Overrides Function GetHashCode() As Integer
        Return _idActivitate.GetHashCode
    End Function
    ''' <summary>
    ''' The factories go through the CSLA DataPortal with a Criteria. An id of 0 asks
    ''' DataPortal_Create for the next free id, and new objects are created under save id 99.
    ''' </summary>
    Public Shared Function NewActivitate(Optional ByVal fromds As Boolean = False, Optional ByRef dt As Data.DataTable = Nothing) As Activitate
        Return CType(DataPortal.Create(New Criteria(0, fromds, dt, 99, False, False)), Activitate)
    End Function

    Public Shared Function NewActivitate(ByVal ID As Integer, Optional ByVal fromds As Boolean = False, Optional ByRef dt As Data.DataTable = Nothing) As Activitate
        '--ar trebui sa poata returna o lista de obiecte,pentru ca activitati cu idobiect diferit pot avea _idActivitate identic
        Return CType(DataPortal.Create(New Criteria(ID, fromds, dt, 99, False, False)), Activitate)

    End Function
    ''' <summary>
    ''' fetchRes and fetchPre control whether the resource list and the two precedence lists are
    ''' loaded. Callers that only need dates pass False to skip them.
    ''' </summary>
    Public Shared Function GetActivitate(ByVal ID As Int64, Optional ByVal fromds As Boolean = False, Optional ByRef dt As Data.DataTable = Nothing, Optional ByVal fetchRes As Boolean = True, Optional ByVal fetchPre As Boolean = True, Optional ByVal idsal As Integer = 99) As Activitate
        Return CType(DataPortal.Fetch(New Criteria(ID, fromds, dt, idsal, fetchRes, fetchPre)), Activitate)
    End Function
    Public Shared Sub DeleteActivitate(ByVal ID As Int64, Optional ByVal fromds As Boolean = False, Optional ByRef dt As Data.DataTable = Nothing, Optional ByVal idsal As Integer = 99)
        DataPortal.Delete(New Criteria(ID, fromds, dt, idsal, True, True))
    End Sub
    Public Overloads Overrides Function Save() As BusinessBase
        Return MyBase.Save()
    End Function
    ''' <summary>
    ''' Next free id: the largest idActivitate among rows with idSalvare 99, plus 1, or 1 when there
    ''' are none. The connection is closed even if the query throws.
    ''' </summary>
    Public Shared Function GetNewCode() As Integer
        Dim cmd As New OleDbCommand
        Dim conn As New OleDbConnection(DBUtils.ConnString)
        Dim id As Object
        conn.Open()
        Try
            With cmd
                .Connection = conn
                .CommandType = CommandType.Text
                .CommandText = "SELECT MAX(idActivitate) FROM Activitate WHERE idSalvare = " & 99
                id = .ExecuteScalar
            End With
        Finally
            conn.Close()
        End Try
        If IsDBNull(id) Then Return 1
        Return CInt(id) + 1
    End Function

    ''' <summary>
    ''' Same scheme for codWindoc, ignoring codes of 50000000 and above.
    ''' </summary>
    Public Shared Function GetCodWindoc() As Integer
        Dim cmd As New OleDbCommand
        Dim conn As New OleDbConnection(DBUtils.ConnString)
        Dim id As Object
        conn.Open()
        Try
            With cmd
                .Connection = conn
                .CommandType = CommandType.Text
                .CommandText = "SELECT MAX(codWindoc) FROM Activitate WHERE idSalvare = " & 99 & " and codWindoc<50000000"
                id = .ExecuteScalar
            End With
            If IsDBNull(id) Then Return 1
            Return CInt(id) + 1
        Finally
            conn.Close()
        End Try

    End Function

    ''' <summary>
    ''' DataSet counterpart of GetNewCode that considers every row of dt, whatever its idSalvare.
    ''' When Compute finds no value it returns DBNull, whose ToString is empty, so the result is 1.
    ''' </summary>
    Public Shared Function GetNewCodeDS(ByRef dt As DataTable) As Integer
        'use dataset
        If dt.Rows.Count = 0 Then Return 1
        If Not dt.Compute("Max(idActivitate)", "").ToString.Equals(String.Empty) Then
            Return CInt(dt.Compute("Max(idActivitate)", "")) + 1
        Else
            Return 1
        End If
    End Function

    ''' <summary>
    ''' Like GetCodWindoc but computed over the rows of dt, without a save-id filter.
    ''' </summary>
    Public Shared Function GetCodWindocDS(ByRef dt As DataTable) As Integer
        Dim id As Object
        If dt.Rows.Count = 0 Then Return 1
        id = dt.Compute("Max(codWindoc)", "codWindoc<50000000")
        If IsDBNull(id) Then Return 1
        Return CInt(id) + 1
    End Function
    ''' <summary>
    ''' Proposes the next WBS symbol. For a top-level activity it is one more than the largest
    ''' numeric simbolActivitate among rows with codObiect 0; for example, 1, 2 and 5 give "6". For
    ''' a child, it finds the parent by codWindoc and reads from each child's symbol the part just
    ''' after the parent's parts, then appends one more than the largest. Parent "2.3" with children
    ''' "2.3.1" and "2.3.4" gives "2.3.5". The parts read must be numeric, since CInt is applied to
    ''' them.
    ''' </summary>
    Public Shared Function GetSimbolDS(ByRef dt As DataTable, ByVal idParinte As Integer) As String
        'daca parintele e O
        Dim i As Integer
        Dim maxim As Integer
        Dim r As DataRow
        Dim numarNiveluriParinte As Integer
        Dim simbolParinte As String
        Dim re As DataRow
        Dim simbol As String
        Dim nivel As Integer
        If idParinte = 0 Then
            maxim = 0


            For Each r In dt.Select("codObiect=0")
                If maxim < CInt(r.Item("simbolActivitate")) Then maxim = CInt(r.Item("simbolActivitate"))
            Next

            Return CStr(maxim + 1)
        Else
            nivel = 0
            'caut parintele si vad ce simbol are
            simbolParinte = CStr(dt.Select("codWindoc=" & idParinte.ToString)(0)("simbolActivitate"))
            numarNiveluriParinte = simbolParinte.Split(".").Length

            For Each re In dt.Select("codObiect=" & idParinte.ToString)
                simbol = CStr(re.Item("simbolActivitate"))
                If nivel < CInt(simbol.Split(".")(numarNiveluriParinte)) Then nivel = CInt(simbol.Split(".")(numarNiveluriParinte))
            Next

            Return simbolParinte & "." & CStr(nivel + 1)
        End If
    End Function
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Values are assigned through the properties, so the new object ends up dirty. Setting both
    ''' DataInceput and DataSfarsit to today leaves Durata at 0 from the setters, so Durata is set
    ''' to 1 last. SimbolActivitate "0" stops the getter from rebuilding the symbol.
    ''' </summary>
    Protected Overrides Sub DataPortal_Create(ByVal Criteria As Object)
        Dim Cr As Criteria = CType(Criteria, Criteria)
        If Cr.ID = 0 Then
            If Cr.FromDS Then
                Me._idActivitate = GetNewCodeDS(Cr.DTable)
            Else
                Me._idActivitate = GetNewCode()
            End If
        Else
            Me._idActivitate = Cr.ID
        End If
        Me._dt = Cr.DTable
        Me._fromDS = Cr.FromDS
        Me.CodWindoc = -1
        Me.SimbolActivitate = "0"
        Me.DataInceput = Today
        Me.DataSfarsit = Today
        Me.Denumire = ""
        Me.Critica = False
        Me.IDSalvare = 99
        Me.Note = ""
        Me.Durata = 1

    End Sub
    ''' <summary>
    ''' Both paths read the row with the given idActivitate and idSalvare, optionally load the
    ''' resources and precedence links, and call MarkOld so the next Save updates rather than
    ''' inserts. A stored durata of 0 is replaced by the count of working days between the dates.
    ''' </summary>
    Protected Overrides Sub DataPortal_Fetch(ByVal Criteria As Object)
        Dim cr As Criteria = CType(Criteria, Criteria)
        If cr.FromDS Then
            _fromDS = True
            _dt = cr.DTable
            ' If no row matches, the fields keep their defaults, but the object is still marked
            ' old.
            Dim dr() As Data.DataRow = cr.DTable.Select("idActivitate = " & cr.ID.ToString & " AND idSalvare = " & cr.Salvare.ToString)
            If dr.Length > 0 Then
                Me._idActivitate = CInt(dr(0).Item("idActivitate"))
                Me._indexInParent = CInt(dr(0).Item("indexInParent"))
                Me._simbolActivitate = dr(0).Item("simbolActivitate").ToString
                Me._codWindoc = CLng(dr(0).Item("codWindoc"))
                Me._codObiect = CLng(dr(0).Item("codObiect"))
                Me._denumire = dr(0).Item("denumire").ToString
                Me._dataInceput = CDate(dr(0).Item("dataInceput"))
                Me._dataSfarsit = CDate(dr(0).Item("dataSfarsit"))
                Me._procentIncheiat = CInt(dr(0).Item("procentIncheiat"))
                Me._idSalvare = CShort(dr(0).Item("idSalvare"))
                Me._timp1 = CInt(dr(0).Item("timp1"))
                Me._timp2 = CInt(dr(0).Item("timp2"))
                Me._critica = CBool(dr(0).Item("critica"))
                Me._durata = CInt(dr(0).Item("durata"))
                Me._durataOre = CInt(dr(0).Item("durataOre"))
                Me._procentrenuntat = CInt(dr(0).Item("procentRenuntat"))
                Me._procentadaugat = CInt(dr(0).Item("procentAdaugat"))
                Me._constrangere = CInt(dr(0).Item("constrangere"))
                Me._tipCalcul = CType(CInt(dr(0).Item("TipCalcul")), TipCalcul)
                Me._cantitate = CType((dr(0).Item("cantitate")), Decimal)
                Me._um = dr(0).Item("um").ToString
                Me._dataFixa = CBool(dr(0).Item("DataFixa"))

                ' Empty NrMuncitori and nrOreMan values, including DBNull, are read as zero.
                If dr(0).Item("NrMuncitori").ToString.Equals(String.Empty) Then
                    Me._nrMuncitori = 0
                Else
                    Me._nrMuncitori = CInt(dr(0).Item("NrMuncitori"))
                End If
                If dr(0).Item("nrOreMan").ToString.Equals(String.Empty) Then
                    Me._nrOreMan = New Decimal
                Else
                    Me._nrOreMan = CDec(dr(0).Item("nrOreMan"))
                End If

                If Me._durata = 0 Then
                    Me._durata = DurataInZileLucratoare(DataInceput, DataSfarsit)
                End If
                If Not IsDBNull(dr(0).Item("note")) Then
                    Me._note = CStr(dr(0).Item("note"))
                Else
                    Me._note = ""
                End If
            End If
            If cr.FetchRes Then
                '--------citeste resursele
                Dim rd As DataTable = cr.DTable.ChildRelations("ActivitateAtasata").ChildTable
                _resurse = ActivitateResurse.GetActivitateResurse( _
                    rd.Select("idActivitate = " & cr.ID.ToString & " AND idSalvare = " & cr.Salvare.ToString & " AND tip <> 0"))
            End If
            If cr.FetchPre Then

                Dim rd As DataTable = cr.DTable.ChildRelations("ActivitatePrecedenta").ChildTable
                _predecesori = ActivitatePredecesori.GetActivitatePredecesori(Me, rd.Select("idActivitate = " & cr.ID.ToString & " AND idSalvare = " & cr.Salvare.ToString))
                _precede = PredecesoriActivitate.GetPredecesoriActivitate(rd.Select("idPredecesor = " & cr.ID.ToString & " AND idSalvare = " & cr.Salvare.ToString))
            End If
            MarkOld()
        Else

            Dim cn As New OleDbConnection(DBUtils.ConnString)
            Dim cmd As New OleDbCommand
            cn.Open()

            Try
                With cmd
                    .Connection = cn
                    .CommandType = CommandType.Text

                    ' The readers below use column positions from this select list, so inserting
                    ' or reordering a column changes which value each GetXxx call reads.
                    .CommandText = "SELECT idActivitate, simbolActivitate, codWinDoc, codObiect, denumire, dataInceput, dataSfarsit, " & _
                        "procentIncheiat, idSalvare, critica, note, nrechipe, durata, indexInParent, DurataOre, procentRenuntat,procentAdaugat,constrangere, " & _
                        "tipCalcul, nrMuncitori, nrOreMan, indice FROM Activitate " & _
                        "WHERE idActivitate = " & cr.ID.ToString & _
                        " AND idSalvare = " & cr.Salvare.ToString

                    Dim dr As New CSLA.Data.SafeDataReader(.ExecuteReader)
                    Try
                        ' Only the first returned row is read.
                        dr.Read()
                        With dr
                            Me._idActivitate = .GetInt32(0)
                            Me._simbolActivitate = .GetString(1)
                            Me._codWindoc = .GetInt32(2)
                            Me._codObiect = .GetInt32(3)
                            Me._denumire = .GetString(4)
                            Me._dataInceput = .GetDateTime(5)
                            Me._dataSfarsit = .GetDateTime(6)
                            Me._procentIncheiat = .GetInt16(7)
                            Me._idSalvare = .GetInt16(8)
                            Me._critica = .GetBoolean(9)
                            Me._note = .GetString(10)
                            Me._durata = .GetInt32(12)
                            Me._indexInParent = .GetInt32(13)
                            Me._durataOre = .GetInt32(14)
                            Me._procentrenuntat = .GetInt32(15)
                            Me._procentadaugat = .GetInt32(16)
                            Me._constrangere = .GetInt16(17)
                            Me._tipCalcul = CType(.GetInt16(18), TipCalcul)
                            Me._nrMuncitori = .GetInt32(19)
                            Me._nrOreMan = .GetDecimal(20)

                            If Me._durata = 0 Then
                                Me._durata = DurataInZileLucratoare(DataInceput, DataSfarsit)
                            End If

                        End With 'dr
                    Finally
                        dr.Close()
                    End Try

                    If cr.FetchRes Then
                        .CommandText = "SELECT Resursa.idResursa, Resursa.denumire, Resursa.tip, " & _
                            "Atasata.cantitate, Resursa.pret, Atasata.idActivitate " & _
                            "FROM Resursa " & _
                            "INNER JOIN Atasata ON Resursa.idResursa = Atasata.idResursa " & _
                            "WHERE idActivitate = " & cr.ID.ToString & " AND Atasata.idSalvare = " & cr.Salvare.ToString

                        dr = New CSLA.Data.SafeDataReader(.ExecuteReader)
                        Try
                            _resurse = ActivitateResurse.GetActivitateResurse(dr)
                        Finally
                            dr.Close()
                        End Try
                    End If

                    'preia predecesorii
                    If cr.FetchPre Then
                        ' Activitate2 is the predecessor's own row, joined to supply its name.
                        ' This query lists links where this activity is the successor; the next
                        ' query lists links where it is the predecessor.
                        .CommandText = "SELECT Activitate.idActivitate, Precedenta.idPredecesor, " & _
                         "Precedenta.tipPrecedenta, Activitate2.denumire, " & _
                         "Precedenta.intarziere " & _
                         "FROM Activitate AS Activitate2 " & _
                         "INNER JOIN  (Activitate INNER JOIN Precedenta ON Activitate.idActivitate = " & _
                         "Precedenta.idActivitate)  ON Activitate2.idActivitate = " & _
                         "Precedenta.idPredecesor  " & _
                         "WHERE Activitate.idActivitate = " & cr.ID.ToString & "" & _
                         " AND Precedenta.idSalvare = " & cr.Salvare.ToString

                        dr = New CSLA.Data.SafeDataReader(.ExecuteReader)
                        Try
                            _predecesori = ActivitatePredecesori.GetActivitatePredecesori(Me, dr)
                        Finally
                            dr.Close()
                        End Try


                        .CommandText = "SELECT Activitate.idActivitate, Precedenta.idPredecesor, " & _
                             "Precedenta.tipPrecedenta, Activitate2.denumire, " & _
                             "Precedenta.intarziere " & _
                             "FROM Activitate AS Activitate2 " & _
                             "INNER JOIN  (Activitate INNER JOIN Precedenta ON Activitate.idActivitate = " & _
                             "Precedenta.idActivitate)  ON Activitate2.idActivitate = " & _
                             "Precedenta.idPredecesor  " & _
                             "WHERE Precedenta.idPredecesor = " & cr.ID.ToString & "" & _
                             " AND Precedenta.idSalvare = " & cr.Salvare.ToString
                        dr = New CSLA.Data.SafeDataReader(.ExecuteReader)
                        Try
                            _precede = PredecesoriActivitate.GetPredecesoriActivitate(dr)
                        Finally
                            dr.Close()
                        End Try

                    End If
                End With 'cmd

                MarkOld()
            Finally
                cn.Close()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' On the DataSet path, the row is found by its key, then deleted, inserted or edited with
    ''' dates truncated to midnight, and the resource list and both precedence lists write their
    ''' child rows. On the database path, a DELETE, INSERT or UPDATE is built and run, and then the
    ''' resource and predecessor lists are updated.
    ''' </summary>
    Protected Overrides Sub DataPortal_Update()
        If _fromDS Then
            Dim dr As DataRow
            ' For a new object Find returns Nothing here, and the row is created below.
            dr = _dt.Rows.Find(New Object() {IDActivitate, IDSalvare})
            If Me.IsDeleted Then
                If Not Me.IsNew Then
                    '--sterge
                    dr.Delete()
                End If
                ' After a delete the object is marked new, so saving it again would insert it.
                Me.MarkNew()
            Else
                If IsNew Then
                    ' NewRow creates a row with the table's columns; the row joins the table only
                    ' at Rows.Add.
                    dr = _dt.NewRow
                    dr.Item("idActivitate") = _idActivitate
                    dr.Item("indexInParent") = _indexInParent
                    dr.Item("simbolActivitate") = _simbolActivitate
                    dr.Item("codWindoc") = _codWindoc

                    dr.Item("codObiect") = _codObiect
                    dr.Item("denumire") = _denumire
                    dr.Item("procentIncheiat") = _procentIncheiat
                    ' The time of day is dropped so that stored dates are whole days.
                    dr.Item("dataInceput") = New Date(_dataInceput.Year, _dataInceput.Month, _dataInceput.Day, 0, 0, 0)
                    dr.Item("dataSfarsit") = New Date(_dataSfarsit.Year, _dataSfarsit.Month, _dataSfarsit.Day, 0, 0, 0)
                    dr.Item("idSalvare") = _idSalvare
                    dr.Item("timp1") = _timp1
                    dr.Item("timp2") = _timp2
                    dr.Item("critica") = _critica
                    dr.Item("note") = _note
                    ' A zero duration is filled in from the dates before the row is written, the
                    ' same rule that Fetch applies.
                    If Me._durata = 0 Then
                        Me._durata = DurataInZileLucratoare(DataInceput, DataSfarsit)
                    End If

                    dr.Item("durata") = _durata
                    dr.Item("durataOre") = _durataOre
                    dr.Item("procentRenuntat") = _procentrenuntat
                    dr.Item("procentAdaugat") = _procentadaugat
                    dr.Item("constrangere") = _constrangere
                    dr.Item("TipCalcul") = _tipCalcul
                    dr.Item("nrMuncitori") = _nrMuncitori
                    dr.Item("nrOreMan") = _nrOreMan
                    dr.Item("cantitate") = _cantitate
                    dr.Item("um") = _um
                    dr.Item("DataFixa") = _dataFixa

                    _dt.Rows.Add(dr)
                Else
                    ' BeginEdit and EndEdit apply all the column changes as one edit.
                    dr.BeginEdit()

                    dr.Item("indexInParent") = _indexInParent
                    dr.Item("simbolActivitate") = _simbolActivitate
                    dr.Item("codWindoc") = _codWindoc
                    dr.Item("codObiect") = _codObiect
                    dr.Item("denumire") = _denumire
                    dr.Item("procentIncheiat") = _procentIncheiat
                    dr.Item("dataInceput") = New Date(_dataInceput.Year, _dataInceput.Month, _dataInceput.Day, 0, 0, 0)
                    dr.Item("dataSfarsit") = New Date(_dataSfarsit.Year, _dataSfarsit.Month, _dataSfarsit.Day, 0, 0, 0)
                    dr.Item("timp1") = _timp1
                    dr.Item("timp2") = _timp2
                    dr.Item("critica") = _critica
                    dr.Item("note") = _note
                    If Me._durata = 0 Then
                        Me._durata = DurataInZileLucratoare(DataInceput, DataSfarsit)
                    End If

                    dr.Item("durata") = _durata
                    dr.Item("durataOre") = Me.DurataOre
                    dr.Item("procentRenuntat") = _procentrenuntat
                    dr.Item("procentAdaugat") = _procentadaugat
                    dr.Item("constrangere") = _constrangere
                    dr.Item("TipCalcul") = _tipCalcul
                    dr.Item("nrMuncitori") = _nrMuncitori
                    dr.Item("nrOreMan") = _nrOreMan
                    dr.Item("cantitate") = _cantitate
                    dr.Item("um") = _um
                    dr.Item("DataFixa") = _dataFixa
                    dr.EndEdit()
                End If
                Me.MarkOld()
                ' The child lists are written only in the non-delete branch, after the parent row
                ' has been added or edited.
                Dim rd As DataTable = _dt.ChildRelations("ActivitateAtasata").ChildTable
                _resurse.Update(Me, rd)

                rd = _dt.ChildRelations("ActivitatePrecedenta").ChildTable
                _predecesori.Update(Me, rd)
                ' The predecessor and successor lists share the ActivitatePrecedenta child table.
                _precede.Update(Me, rd)
            End If

        Else
            Dim cn As New OleDbConnection(DBUtils.ConnString)
            Dim cmd As New OleDbCommand
            cn.Open()

            Try
                With cmd
                    .Connection = cn
                    .CommandType = CommandType.Text
                    If Me.IsDeleted Then
                        If Not Me.IsNew Then
                            .CommandText = "DELETE FROM Activitate " & _
                                           "WHERE idActivitate = " & _idActivitate.ToString & _
                                           " AND idSalvare = " & _idSalvare.ToString
                            .ExecuteNonQuery()
                        End If
                        Me.MarkNew()
                    Else
                        If Me.IsNew Then
                            ' OleDb parameters are positional: the three ? markers are filled in
                            ' the order the parameters are added below (simbolActivitate,
                            ' denumire, note), so that order must match the text. Dates are
                            ' written as # literals using Utils.DateToString. nrOreMan uses the
                            ' invariant culture so its decimal separator is a dot, and nrechipe is
                            ' always written as 1.
                            .CommandText = "INSERT INTO Activitate (idActivitate, indexInParent, " & _
                                "simbolActivitate, codWindoc, codObiect, denumire, " & _
                                "dataInceput, dataSfarsit, idSalvare, critica, " & _
                                "procentIncheiat, [note], nrechipe, durata, durataOre, procentRenuntat, procentAdaugat, constrangere, " & _
                                "tipCalcul, nrMuncitori, nrOreMan) VALUES(" & _
                                _idActivitate.ToString & "," & _
                                _indexInParent.ToString & ", ?," & _
                                _codWindoc.ToString & "," & _
                                _codObiect.ToString & ", ?, #" & _
                                Utils.DateToString(_dataInceput) & "#,#" & _
                                Utils.DateToString(_dataSfarsit) & "#," & _
                                _idSalvare.ToString & "," & _
                                _critica.ToString & "," & _
                                _procentIncheiat.ToString & ", ?, 1, " & _
                                _durata.ToString & ", " & _
                                _durataOre.ToString & ", " & _
                                _procentrenuntat.ToString & ", " & _
                                _procentadaugat.ToString & ", " & _
                                _constrangere.ToString & ", " & _
                                CInt(_tipCalcul).ToString & ", " & _
                                _nrMuncitori.ToString & ", " & _
                                _nrOreMan.ToString(System.Globalization.CultureInfo.InvariantCulture) & ")"
                            ' A Nothing symbol or note is sent as an empty string.
                            .Parameters.AddWithValue("@simbolActivitate", If(_simbolActivitate, String.Empty))
                            .Parameters.AddWithValue("@denumire", _denumire.ToString)
                            .Parameters.AddWithValue("@note", If(_note, String.Empty))
                        Else
                            ' Same positional rule as the insert: simbolActivitate, denumire and
                            ' note fill the ? markers in that order.
                            .CommandText = "UPDATE Activitate SET indexInParent =" & _
                                         _indexInParent.ToString & ", simbolActivitate = ?, codWindoc = " & _
                                         _codWindoc.ToString & ", codObiect = " & _
                                         _codObiect.ToString & ", procentIncheiat = " & _
                                         _procentIncheiat.ToString & ", denumire = ?, dataInceput =#" & _
                                         Utils.DateToString(_dataInceput) & "#, dataSfarsit =#" & _
                                         Utils.DateToString(_dataSfarsit) & "#, " & _
                                         "critica = " & _critica.ToString & "," & _
                                         " [note] = ?, " & _
                                         "nrechipe = 1, durata = " & _durata.ToString & ", " & _
                                         "durataOre = " & _durataOre.ToString & ", procentRenuntat = " & _
                                         _procentrenuntat.ToString & ", procentAdaugat = " & _
                                         _procentadaugat.ToString & ", constrangere = " & _
                                         _constrangere.ToString & ", tipCalcul = " & _
                                         CInt(_tipCalcul).ToString & ", nrMuncitori = " & _
                                         _nrMuncitori.ToString & ", nrOreMan = " & _
                                         _nrOreMan.ToString(System.Globalization.CultureInfo.InvariantCulture) & " WHERE idActivitate = " & _
                                                               _idActivitate.ToString & _
                                         " AND idSalvare = " & _idSalvare.ToString
                            .Parameters.AddWithValue("@simbolActivitate", If(_simbolActivitate, String.Empty))
                            .Parameters.AddWithValue("@denumire", _denumire.ToString)
                            .Parameters.AddWithValue("@note", If(_note, String.Empty))

                        End If
                        .ExecuteNonQuery()
                        Me.MarkOld()
                    End If

                End With 'cmd
            Catch ex As Exception
                ' The error is shown to the user and rethrown, so the child lists below
                ' are not updated.
                MsgBox(ex.ToString)
                Throw
            Finally
                cn.Close()
            End Try
            ' Runs after the connection is closed, for inserts, updates and deletes alike. The
            ' successor list is not written on this path.
            _resurse.Update(Me)
            _predecesori.Update(Me)
        End If
    End Sub

    ''' <summary>
    ''' Removes only the activity row, either from the DataSet table by key or from the database.
    ''' Child rows are not touched here.
    ''' </summary>
    Protected Overrides Sub DataPortal_Delete(ByVal Criteria As Object)

        Dim cr As Criteria = CType(Criteria, Criteria)
        If cr.FromDS Then
            Dim dr As Data.DataRow
            ' Find requires the table's key to be (idActivitate, idSalvare), in that order.
            dr = cr.DTable.Rows.Find(New Object() {cr.ID, cr.Salvare})
            dr.Delete()
        Else
            Dim cn As New OleDbConnection(DBUtils.ConnString)
            Dim cmd As New OleDbCommand
            cn.Open()
            Try
                With cmd
                    .Connection = cn
                    .CommandType = CommandType.Text
                    .CommandText = "DELETE FROM Activitate WHERE idActivitate = " & cr.ID.ToString & " AND idSalvare = " & cr.Salvare.ToString
                    .ExecuteNonQuery()
                End With
            Finally
                cn.Close()
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Carries what the DataPortal methods need: the id, the save id, whether to load resources and
    ''' precedence links, and which storage to use along with its DataTable. The table is stored as
    ''' a reference, so DataSet changes land in the caller's table.
    ''' </summary>
    <Serializable()> _
     Private Class Criteria

        Public ID As Int64
        Public Salvare As Integer
        Public FetchRes As Boolean
        Public FetchPre As Boolean
        Public FromDS As Boolean
        Public DTable As Data.DataTable


        Public Sub New(ByVal ID As Int64, ByVal fromds As Boolean, ByRef dt As Data.DataTable, ByVal salvare As Integer, ByVal fetchRes As Boolean, ByVal fetchPre As Boolean)
            Me.ID = ID
            Me.Salvare = salvare
            Me.FetchRes = fetchRes
            Me.FetchPre = fetchPre
            Me.FromDS = fromds
            Me.DTable = dt
        End Sub
    End Class
End Class
