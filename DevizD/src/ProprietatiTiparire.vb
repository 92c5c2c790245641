''' <summary>
''' The printing state of the project window (frmPM): the first and last date of the tasks
''' (discaler, dsscaler), the time span a page shows, and whether a print is running. A value
''' held in the form's field, as the form never creates one.
''' </summary>
Public Structure ProprietatiTiparire
    Public discaler As Date
    Public dsscaler As Date
    Public PrintScaler As TimeSpan
    Public PrimaPagina As Boolean
    Public Antet As Boolean
    Public Printing As Boolean
End Structure
