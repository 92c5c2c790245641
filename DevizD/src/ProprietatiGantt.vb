''' <summary>
''' The Gantt chart's time span and grid width in the project window (frmPM), kept aside while
''' the chart is printed and put back afterwards.
''' </summary>
Public Class ProprietatiGantt
    Public StartTime As Date
    Public StopTime As Date
    Public LatimeGrid As Integer
End Class
