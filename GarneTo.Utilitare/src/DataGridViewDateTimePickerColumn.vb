' A DataGridView column whose cells hold DateTime values and are edited with a date picker. The
' column installs a DataGridViewDateTimePickerCell as its template. The cell reports
' CalendarEditingControl as its EditType, so the grid creates that control, and
' InitializeEditingControl loads the cell's value into it. While editing, each value change in the
' picker marks the current cell dirty, and the grid reads the result back as a short date string.
Option Strict On

Public Class DataGridViewDateTimePickerColumn
    Inherits DataGridViewColumn
    Public Sub New()
        MyBase.New(New DataGridViewDateTimePickerCell)
    End Sub
    Public Overrides Property CellTemplate() As DataGridViewCell
        Get
            Return MyBase.CellTemplate
        End Get
        Set(ByVal value As DataGridViewCell)
            ' Nothing is accepted; any other template whose type is not assignable from
            ' DataGridViewDateTimePickerCell throws InvalidCastException.
            If Not value Is Nothing AndAlso Not value.GetType.IsAssignableFrom( _
            GetType(DataGridViewDateTimePickerCell)) Then
                Throw New InvalidCastException("Must be a CalendarCell")
            End If
            MyBase.CellTemplate = value
        End Set
    End Property
End Class
Public Class DataGridViewDateTimePickerCell
    Inherits DataGridViewTextBoxCell

    Public Sub New()
        ' Format "d" shows the short date, so the time part of a stored value is not displayed.
        Me.Style.Format = "d"
    End Sub

    Public Overrides Sub InitializeEditingControl( _
    ByVal rowIndex As Integer, _
    ByVal initialFormattedValue As Object, _
    ByVal dataGridViewCellStyle As DataGridViewCellStyle)
        ' Set the value of the editing control to the current cell value.
        MyBase.InitializeEditingControl(rowIndex, initialFormattedValue, dataGridViewCellStyle)
        Dim ctl As CalendarEditingControl = _
            CType(DataGridView.EditingControl, CalendarEditingControl)
        ' Use default value if Value is DBNull.
        If Me.Value Is Nothing OrElse IsDBNull(Me.Value) Then
            ctl.Value = DateTime.Today
        Else
            ctl.Value = CDate(Me.Value)
        End If
    End Sub

    Public Overrides ReadOnly Property EditType() As Type
        Get
            ' Return the type of the editing contol that CalendarCell uses.
            Return GetType(CalendarEditingControl)
        End Get
    End Property

    Public Overrides ReadOnly Property ValueType() As Type
        Get
            ' Return the type of the value that CalendarCell contains.
            Return GetType(DateTime)
        End Get
    End Property

    ''' <summary>
    ''' Unlike the Today fallback used when editing, a new row starts with the current date and
    ''' time, though only the date is shown.
    ''' </summary>
    Public Overrides ReadOnly Property DefaultNewRowValue() As Object
        Get
            ' Use the current date and time as the default value.
            Return DateTime.Now
        End Get
    End Property

End Class

Friend Class CalendarEditingControl
    Inherits DateTimePicker
    Implements IDataGridViewEditingControl
    ''' <summary>
    ''' State that the grid sets and reads through the IDataGridViewEditingControl members below.
    ''' </summary>
    Private dataGridViewControl As DataGridView
    Private valueIsChanged As Boolean = False
    Private rowIndexNum As Integer

    Public Sub New()
        Me.Format = DateTimePickerFormat.Short
    End Sub

    Public Property EditingControlFormattedValue() As Object Implements IDataGridViewEditingControl.EditingControlFormattedValue
        Get
            ' Returned as a short date string in the current culture, the same form the setter
            ' parses back.
            Return Me.Value.ToShortDateString()
        End Get
        Set(ByVal value As Object)
            ' Only strings are applied; other types are ignored, and text that DateTime.Parse
            ' cannot read throws FormatException.
            If TypeOf value Is [String] Then
                Me.Value = DateTime.Parse(CStr(value))
            End If
        End Set
    End Property

    Public Function GetEditingControlFormattedValue(ByVal context As DataGridViewDataErrorContexts) As Object Implements IDataGridViewEditingControl.GetEditingControlFormattedValue
        Return Value.ToShortDateString()
    End Function


    Public Sub ApplyCellStyleToEditingControl(ByVal dataGridViewCellStyle As DataGridViewCellStyle) Implements IDataGridViewEditingControl.ApplyCellStyleToEditingControl
        Me.Font = dataGridViewCellStyle.Font
        Me.CalendarForeColor = dataGridViewCellStyle.ForeColor
        Me.CalendarMonthBackground = dataGridViewCellStyle.BackColor
    End Sub

    Public Property EditingControlRowIndex() As Integer Implements IDataGridViewEditingControl.EditingControlRowIndex
        Get
            Return rowIndexNum
        End Get
        Set(ByVal value As Integer)
            rowIndexNum = value
        End Set
    End Property

    Public Function EditingControlWantsInputKey(ByVal key As Keys, ByVal dataGridViewWantsInputKey As Boolean) As Boolean Implements IDataGridViewEditingControl.EditingControlWantsInputKey
        ' Masking with Keys.KeyCode drops modifiers, so Shift+Left also matches; the picker keeps
        ' the arrow and paging keys, and every other key is left to the grid regardless of
        ' dataGridViewWantsInputKey.
        Select Case key And Keys.KeyCode
            Case Keys.Left, Keys.Up, Keys.Right, Keys.Down, Keys.Home, Keys.End, Keys.PageDown, Keys.PageUp
                Return True
            Case Else
                Return False
        End Select
    End Function

    Public Sub PrepareEditingControlForEdit(ByVal selectAll As Boolean) Implements IDataGridViewEditingControl.PrepareEditingControlForEdit
    End Sub

    Public ReadOnly Property RepositionEditingControlOnValueChange() As Boolean Implements IDataGridViewEditingControl.RepositionEditingControlOnValueChange
        Get
            ' The control's size does not depend on its value, so the grid need not reposition it.
            Return False
        End Get
    End Property

    Public Property EditingControlDataGridView() As DataGridView Implements IDataGridViewEditingControl.EditingControlDataGridView
        Get
            Return dataGridViewControl
        End Get
        Set(ByVal value As DataGridView)
            dataGridViewControl = value
        End Set
    End Property

    Public Property EditingControlValueChanged() As Boolean Implements IDataGridViewEditingControl.EditingControlValueChanged
        Get
            Return valueIsChanged
        End Get
        Set(ByVal value As Boolean)
            valueIsChanged = value
        End Set
    End Property

    Public ReadOnly Property EditingPanelCursor() As Cursor Implements IDataGridViewEditingControl.EditingPanelCursor
        Get
            Return MyBase.Cursor
        End Get
    End Property

    ''' <summary>
    ''' Requires EditingControlDataGridView to be set, as the grid does while hosting the control;
    ''' marking the cell dirty lets the grid commit the new date.
    ''' </summary>
    Protected Overloads Overrides Sub OnValueChanged(ByVal eventargs As EventArgs)
        valueIsChanged = True
        Me.EditingControlDataGridView.NotifyCurrentCellDirty(True)
        MyBase.OnValueChanged(eventargs)
    End Sub

End Class
