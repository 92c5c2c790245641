' A typed wrapper around a Crystal Reports ReportClass for the log report. The resource properties
' name the embedded .rpt the engine loads. The three parameter properties return its parameter
' fields by position. The setters discard their values, so these names stay fixed.
Option Strict Off
Option Explicit On

Imports System

''' <summary>
''' Report of the log file as frmSendEroare.PrintLogEroare prints it: the log, the version and the
''' system information, as parameters.
''' </summary>
Public Class RaportLog
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    ''' <summary>
    ''' Only the base constructor runs; loading is driven by the resource names below.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub

    Public Overrides Property ResourceName() As String
        Get
            Return "RaportLog.rpt"
        End Get
        Set(ByVal value As String)
            'Do nothing
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return true
        End Get
        Set(ByVal value As Boolean)
            'Do nothing
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            ' Must equal the manifest name of the embedded .rpt, namespace included.
            Return "GarneTo.ErrorReporting.RaportLog.rpt"
        End Get
        Set(ByVal value As String)
            'Do nothing
        End Set
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
     System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property Parameter_log() As CrystalDecisions.Shared.IParameterField
        Get
            ' Looked up by index: the log parameter must stay first in the .rpt, or each property
            ' returns the wrong field.
            Return Me.DataDefinition.ParameterFields(0)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
     System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property Parameter_versiune() As CrystalDecisions.Shared.IParameterField
        Get
            ' Position 1, the version.
            Return Me.DataDefinition.ParameterFields(1)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
     System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property Parameter_infosistem() As CrystalDecisions.Shared.IParameterField
        Get
            ' Position 2, the system information.
            Return Me.DataDefinition.ParameterFields(2)
        End Get
    End Property
End Class
