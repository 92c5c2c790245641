' Lets the Crystal Reports cache create and manage crr7_rot reports through ICachedReport.
' CreateReport returns a new instance of the ReportClass defined in crr7_rot.vb and passes it this
' component's Site. The cache settings are constants: getters return fixed values and setters drop
' whatever they receive.
Option Compare Text

Imports Microsoft.VisualBasic
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

<ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")> _
Public Class Cachedcrr7_rot
   Inherits System.ComponentModel.Component
   Implements ICachedReport


   Public Overridable Function CreateReport() As ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt As crr7_rot = New crr7_rot
        ' Copying the Site places the report in the same container as this component; Nothing is
        ' copied when the component has no site.
        rpt.Site = Site
        Return rpt
   End Function

   Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
      Dim key As String
      ' The default cache Key is based upon a string representation of the
      ' parameter fields and the logon information.

      key = Nothing  ' default
      Return key

   End Function

   ''' <summary>
   ''' Cacheability is fixed at True; the setter has no body, so assignment has no effect.
   ''' </summary>
   Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
      Get
            Return CType(True, Boolean)
      End Get
      Set(ByVal Value As Boolean)
      End Set
   End Property

   Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
      Get
            Return CType(False, Boolean)
      End Get
      Set(ByVal Value As Boolean)
      End Set
   End Property

   Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
      Get
         ' The timeout is read from the shared constant, so changing DEFAULT_TIMEOUT affects this
         ' class and every other class that reads it.
         Return CachedReportConstants.DEFAULT_TIMEOUT
      End Get
      Set(ByVal Value As TimeSpan)
      End Set
   End Property

End Class
