Public Class frmExportExcelTest

    Private Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Shared _minstance As frmExportExcelTest
    ''' <summary>
    ''' Returns the one shared window, making a new one only once the previous has been closed and
    ''' disposed; the private constructor leaves this as the only way in.
    ''' </summary>
    Public Shared Function getinstance() As frmExportExcelTest
        If _minstance Is Nothing OrElse _minstance.IsDisposed Then
            _minstance = New frmExportExcelTest
        End If
        Return _minstance
    End Function

    Public Sub resetGrid(ByRef dgv As DataGridView)
        dgv.Rows.Clear()
        dgv.Columns.Clear()
    End Sub

    Public Sub afiseaza(ByVal afisare As Boolean)
        If afisare = True Then
            Me.Show()
            Me.BringToFront()
        End If

    End Sub
End Class
