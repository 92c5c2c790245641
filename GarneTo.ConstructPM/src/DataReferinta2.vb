''' <summary>
''' Asks for two dates, each under its own caption; DataSelectata1 and DataSelectata2 hold them
''' after OK.
''' </summary>
Public Class DataReferinta2

    Public Sub New(ByVal eticheta1 As String, ByVal eticheta2 As String)
        InitializeComponent()
        lblData1.Text = eticheta1
        lblData2.Text = eticheta2
    End Sub

    Public ReadOnly Property DataSelectata1() As Date
        Get
            Return dtpData1.Value.Date
        End Get
    End Property

    Public ReadOnly Property DataSelectata2() As Date
        Get
            Return dtpData2.Value.Date
        End Get
    End Property

End Class
