''' <summary>
''' Asks the user how items should be matched when taking over prices, and whether only the current
''' supplier applies, then returns that choice. getEchivalare maps the checked radio button onto
''' enum_CriteriuEchivalare and copies the checkbox into a RezultatReturn, or returns Nothing if the
''' dialog does not end with OK.
''' </summary>
Public Class frmPreluarePret
#Region "event handlers"
#End Region

#Region "Properties"
    Public Shared Function getEchivalare() As RezultatReturn
        Using frm As New frmPreluarePret
        ' Any result other than OK yields Nothing, so callers must test for it; Using disposes the
        ' form on both return paths.
        If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim retValue As New RezultatReturn
            retValue.DoarFurnizorulCurent = frm.cbDoarFurnizor.Checked
            ' Select Case True takes the first checked button in this order, and Simbol is the
            ' fallback when none is checked.
            Select Case True
                Case frm.rbSimbolDenumireUM.Checked
                    retValue.Echivalare = enum_CriteriuEchivalare.SimbolDenumireUm
                Case frm.rbSimbolUM.Checked
                    retValue.Echivalare = enum_CriteriuEchivalare.SimbolUm
                Case frm.rbSimbol.Checked
                    retValue.Echivalare = enum_CriteriuEchivalare.Simbol
                Case Else
                    retValue.Echivalare = enum_CriteriuEchivalare.Simbol
            End Select
            Return retValue
        Else
            Return Nothing
        End If
        End Using
    End Function

    Public Enum enum_CriteriuEchivalare
        ''' <summary>
        ''' The values rise with the number of fields compared: Simbol alone, then adding UM, then
        ''' adding the name as well.
        ''' </summary>
        Simbol = 0
        SimbolUm = 1
        SimbolDenumireUm = 2
    End Enum

    Public Class RezultatReturn
        Public Echivalare As enum_CriteriuEchivalare
        Public DoarFurnizorulCurent As Boolean
    End Class
#End Region

#Region "functions"
#End Region

#Region "constructor-destructor"
    Private Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.BackColor = GarneTo.Utilitare.SetariFormatare.CuloareFundalFereastraAplicatie
    End Sub
#End Region

#Region "implementation"
#End Region

End Class
