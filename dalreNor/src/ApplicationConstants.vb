''' <summary>
''' Texts of the CAD form: the layer list's column headers and column names, the language file
''' used when none is chosen, and the caption of the load error message.
''' </summary>
Public Class ApplicationConstants
    Public Const defaultstr As String = "default"
    Public Const msgBoxDebugCaption As String = "Import Autocad"
    Public Const headstr1 As String = "Nume"
    Public Const headstr2 As String = "Vizibil"
    Public Const headstr3 As String = "Culoare"
    Public Const headstr4 As String = "Inghetat"
    Public Const namestr As String = "name"
    Public Const visiblestr As String = "visible"
    Public Const colorstr As String = "color"
    Public Const freezestr As String = "freeze"
End Class
