''' <summary>
''' Declares a public class with no members, adding no state or behaviour here.
''' </summary>
Public Class frmImportDeviz

End Class
