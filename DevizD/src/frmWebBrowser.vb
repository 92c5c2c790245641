' A browser window that keeps one open form per URL and falls back once to a local offline help
' page when the remote page fails to load. Callers get forms only through getInstance, which
' reuses an open form with the same URL; closing a form takes it off that shared list. Load
' navigates to the stored URL and, for the ISDP online address, records the opening time through
' ISDPOnline. ISDPOnline also reads the last publication date from a MySQL table. Option Compare
' Text makes every string comparison here case-insensitive.
Option Compare Text
Imports GarneTo.FormatareControale
Imports GarneTo.Utilitare
''' <summary>
''' Factory pt forma asta de web browser
''' </summary>
''' <remarks></remarks>
Public Class frmWebBrowser

#Region " Singleton "
    ''' <summary>
    ''' Holds only forms that are still open, because FormClosed removes each one; this list is how
    ''' a second request for the same URL finds the existing window.
    ''' </summary>
    Private Shared _listaInstante As New List(Of frmWebBrowser)
    Public Shared Function getInstance(ByVal url As String, ByVal Titlu As String) As frmWebBrowser
        For Each obj As frmWebBrowser In _listaInstante
            If obj.URL = url Then
                Return obj
            End If
        Next
        Dim objNou As New frmWebBrowser(url, Titlu)
        _listaInstante.Add(objNou)
        Return objNou


    End Function
#End Region
    ''' <summary>
    ''' Once set it is never cleared, so the offline fallback runs at most once per form, and the
    ''' offline page cannot trigger another redirect.
    ''' </summary>
    Private esuatAnteriorIncarcareSite As Boolean = False
    ''' <summary>
    ''' Private so that forms are created only through getInstance and always land in the shared
    ''' list.
    ''' </summary>
    Private Sub New(ByVal url As String, ByVal Titlu As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        cale = url
        Me.Text = Titlu
        ToolStrip1.Visible = True
        SetariFormatare.FormateazaToolStrip(ToolStrip1)

    End Sub
    Dim cale As String
    Public ReadOnly Property URL() As String
        Get
            Return cale
        End Get
    End Property
    ''' <summary>
    ''' Taking the form off the list first means the next getInstance for this URL builds a new form
    ''' instead of returning a disposed one.
    ''' </summary>
    Private Sub frmWebBrowser_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        _listaInstante.Remove(Me)
        Me.Dispose()
        GC.Collect(GC.GetGeneration(Me))
        GC.Collect()
    End Sub

    Private Sub frmWebBrowser_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Throws UriFormatException if the stored URL is not absolute, before any navigation
        ' starts.
        Dim myuri As New Uri(cale)
        


        webGhid.Navigate(myuri)

        'vreau sa fac record
        If cale = ISDPOnline.URL Then
            ISDPOnline.DataUltimeiDeschideriIsdpOnline = Now
        End If
    End Sub

    Private Sub webGhid_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles webGhid.DocumentCompleted
     
        ' Checking the page title catches both a cancelled navigation and a 404 page; either sets
        ' the flag and loads the local ISDPoffline.html from the Help folder beside the
        ' executable.
        If Not esuatAnteriorIncarcareSite Then
            'daca se termina rau, atunci le redirectez catre o pagina locala (afisez ceva in browser sa vada clientul)
            Dim titludoc As String
            titludoc = webGhid.DocumentTitle

            If titludoc = "Navigation Canceled" _
            OrElse _
            titludoc = "HTTP 404 Not Found" Then
                esuatAnteriorIncarcareSite = True
                webGhid.Stop()
                Dim myuri As New Uri("file://" & Application.StartupPath & "/Help/ISDPoffline/ISDPoffline.html")


                webGhid.Navigate(myuri)
            End If
        End If
        ' Runs on every completed document, so Back and Next follow the browser history after each
        ' page, including the fallback page.
        tsbtnBack.Enabled = webGhid.CanGoBack
        tsbtnNext.Enabled = webGhid.CanGoForward
    End Sub

    Private Sub tsbtnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnBack.Click
        webGhid.GoBack()
    End Sub

    Private Sub tsbtnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnNext.Click
        webGhid.GoForward()
    End Sub

    Private Sub tsbtnHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnHome.Click
        ' Goes back to the original URL, not the offline page; because the flag stays set, a
        ' second failure here is not redirected.
        webGhid.Navigate(cale)
    End Sub

    Private Sub tsbtnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnRefresh.Click
        webGhid.Refresh()
    End Sub
End Class
#Region " Clasa ISDPOnline  = constante "

''' <summary>
''' Contine constante folosite la afisarea internet browse cu ISDP online
''' </summary>
''' <remarks></remarks>
Public Class ISDPOnline
    Public Const URL As String = "https://www.isdp-online.example/isdp-on-line.html"
    Public Const TitluFereastra As String = "ISDP online"

    Public Shared Property DataUltimeiDeschideriIsdpOnline() As DateTime
        Get
            Try
                ' Reads the stored value "UltimaAfisare" under "\ISDPOnline"; if it cannot be
                ' converted to a date, the current time is returned instead.
                Return CDate(clsFormatareCheckBox.regKey_DevizD_Value("\ISDPOnline", "UltimaAfisare"))
            Catch ex As InvalidCastException
                Return Now
            End Try
        End Get
        Set(ByVal value As DateTime)
            clsFormatareCheckBox.regKey_DevizD_Value("\ISDPOnline", "UltimaAfisare") = value
        End Set
    End Property
    Public Shared ReadOnly Property DataUltimeiPostari() As DateTime
        Get
            Dim clex As New clsGetIt
            Dim rezultat As Object
            Dim QCheck As String
            'nu am instantiat inca nici o conexiune dar undeva trebuie sa-i aflu data ultimei postari
            'in alta sursa; deci vadca peste Access sunt conectat si la MySql;

            rezultat = DBNull.Value
            ' The connection string comes from clex.getId(1) and the query reads the first
            ' DataPublicare value through ExecuteScalar.
            Dim MySqlConnexiune As New MySql.Data.MySqlClient.MySqlConnection(clex.getId(1))
            QCheck = "SELECT DataPublicare FROM garnetodeviz_ro.ISDPOnline"
            Dim ComandaExecutata As New MySql.Data.MySqlClient.MySqlCommand(QCheck, MySqlConnexiune)
            Try
                MySqlConnexiune.Open()
                rezultat = ComandaExecutata.ExecuteScalar
                MySqlConnexiune.Close()
                Return CDate(rezultat)

            Catch myEx As MySql.Data.MySqlClient.MySqlException
                ' A MySQL error returns Nothing, which for DateTime is DateTime.MinValue; any
                ' other error, such as a failed CDate, shows the message with the raw result and
                ' the stack trace.
                Return Nothing
            Catch ex As Exception
                MessageBox.Show(ex.Message & vbCrLf & "Rezultat = '" & rezultat.ToString & "'" & vbCrLf & ex.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return Nothing
            Finally
                ' Closing again in Finally covers the paths that skipped the earlier Close; any
                ' error from it is swallowed.
                Try
                    MySqlConnexiune.Close()
                Catch
                End Try
            End Try

        End Get
    End Property

End Class
#End Region
