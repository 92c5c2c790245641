Imports System.Xml

''' <summary>
''' Reads and edits the add elements of the appSettings section in an XML file. Changes stay in
''' memory until Salveaza writes them.
''' </summary>
Public Class Optiuni
    Private doc As XmlDocument
    Private cale As String = ""
    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <param name="caleDoc">Calea catre fisier</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal caleDoc As String)
        cale = caleDoc
        ' With an empty path nothing is loaded yet. The first Get, Set or Remove loads the file
        ' from the path current at that moment.
        If cale <> "" Then loadConfigDocument()
    End Sub

    ''' <summary>
    ''' Changing the path does not reload an already loaded document. Salveaza then writes that
    ''' document to the new path.
    ''' </summary>
    Public WriteOnly Property CaleOptiuni() As String
        Set(ByVal value As String)
            cale = value
        End Set
    End Property

    ''' <summary>
    ''' Intoarce optiunea specificata prin Key din fisierul Config
    ''' </summary>
    Public Function GetOptiune(ByVal key As String) As String
        ' load config document for current assembly
        If doc Is Nothing Then loadConfigDocument()

        ' retrieve appSettings node
        Dim node As XmlNode = doc.SelectSingleNode("//appSettings")

        If node Is Nothing Then Throw New Exception("Nu am gasit sectiunea <appSettings> in fisierul '" & cale & "'")

        ' select the 'add' element that contains the key
        Dim elem As XmlElement = gasesteAdd(node, key)

        ' A missing key and a key with an empty value both return "".
        If elem Is Nothing Then Return ""

        Return elem.GetAttribute("value")
    End Function

    Public Sub SetOptiune(ByVal key As String, ByVal value As String)
        ' load config document for current assembly
        If doc Is Nothing Then loadConfigDocument()

        ' retrieve appSettings node
        Dim node As XmlNode = doc.SelectSingleNode("//appSettings")
        If node Is Nothing Then Throw New Exception("Nu am gasit sectiunea <appSettings> in fisierul '" & cale & "'")

        ' select the 'add' element that contains the key
        Dim elem As XmlElement = gasesteAdd(node, key)

        ' add value for key
        If elem IsNot Nothing Then
            elem.SetAttribute("value", value)
        Else
            ' A key not yet present is appended as a new add element at the end of appSettings.
            elem = doc.CreateElement("add")
            elem.SetAttribute("key", key)
            elem.SetAttribute("value", value)
            node.AppendChild(elem)
        End If
    End Sub

    Public Sub RemoveOptiune(ByVal key As String)
        ' load config document for current assembly
        If doc Is Nothing Then loadConfigDocument()

        ' retrieve appSettings node
        Dim node As XmlNode = doc.SelectSingleNode("//appSettings")
        If node Is Nothing Then Throw New Exception("Nu am gasit sectiunea <appSettings> in fisierul '" & cale & "'")

        Dim elem As XmlNode = gasesteAdd(node, key)
        If elem IsNot Nothing Then node.RemoveChild(elem)
    End Sub

    Private Function gasesteAdd(ByVal node As XmlNode, ByVal key As String) As XmlElement
        For Each child As XmlNode In node.ChildNodes
            Dim e As XmlElement = TryCast(child, XmlElement)
            If e IsNot Nothing AndAlso e.LocalName = "add" AndAlso e.NamespaceURI = "" AndAlso e.HasAttribute("key") AndAlso e.GetAttribute("key") = key Then Return e
        Next
        Return Nothing
    End Function

    Private Sub loadConfigDocument()
        doc = New XmlDocument()
        ' External DTDs and entities referenced by the file are not fetched.
        doc.XmlResolver = Nothing
        Try
            doc.Load(cale)
        Catch e As Exception
            ' Any load failure is reported as a missing file, including malformed XML or denied
            ' access.
            Throw New Exception("Fisierul '" & cale & "' lipseste!")
        End Try
    End Sub

    Public Sub Salveaza()
        ' The document must already be loaded, otherwise doc is Nothing.
        doc.Save(cale)
    End Sub
End Class
