' A single shared progress-bar window. GetInstance builds it on the first call and then returns
' the same form until ClearInstance drops the shared reference. Set MaxSize before Pas, because
' Pas writes straight into the bar. Setting Pas or Eveniment shows the wait cursor and repaints at
' once.
Imports GarneTo.Utilitare


Public Class msgProgresSimplu
    Private Shared m_Instance As msgProgresSimplu
    Private Max As Integer
    Private PasCur As Integer
    Private WidthFereastra As Integer
    Private NumeEveniment As String

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
    End Sub

    Public Shared Function GetInstance() As msgProgresSimplu
        If m_Instance Is Nothing Then
            m_Instance = New msgProgresSimplu
        End If
        Return m_Instance
    End Function

    ''' <summary>
    ''' Only clears the shared reference and does not close or dispose the form. The next
    ''' GetInstance builds a new one.
    ''' </summary>
    Public Sub ClearInstance()
        If Not IsNothing(m_Instance) Then
            m_Instance = Nothing
        End If
    End Sub

    Public Property Pas() As Integer
        Get
            Return PasCur
        End Get
        Set(ByVal Value As Integer)
            PasCur = Value
            ' The bar's Value must lie between its Minimum and Maximum. With MaxSize 10, setting
            ' Pas to 11 throws.
            pgbStadiu.Value = PasCur
            Me.Cursor = Cursors.WaitCursor
            Me.Refresh()
        End Set
    End Property

    Public Property MaxSize() As Integer
        Get
            Return Max
        End Get
        Set(ByVal Value As Integer)
            Max = Value
            pgbStadiu.Maximum = Max
        End Set
    End Property

    Public Property LatimeFereastra() As Integer
        Get
            Return WidthFereastra
        End Get
        Set(ByVal Value As Integer)
            ' The getter returns the last value set here, not the form's current Width.
            WidthFereastra = Value
            Me.Width = Value
        End Set
    End Property

    Public Property Eveniment() As String
        Get
            Return NumeEveniment
        End Get
        Set(ByVal Value As String)
            NumeEveniment = Value
            ' An Eveniment of "Salvare" shows "Salvare...".
            lblEveniment.Text = NumeEveniment & "..."
            Me.Refresh()
            Me.Cursor = Cursors.WaitCursor
        End Set
    End Property

End Class
