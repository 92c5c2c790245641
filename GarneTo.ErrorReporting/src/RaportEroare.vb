' A typed wrapper around a Crystal Reports ReportClass for one error report. The three resource
' properties tell the engine which embedded .rpt to load. The five parameter properties hand
' callers the report's parameter fields by position, so values can be set on them before the
' report is used. Every setter ignores its value, so the resource names cannot be changed from
' outside.
Option Strict Off
Option Explicit On

Imports System

''' <summary>
''' Report of one error as frmSendEroare prints it: the error, its description, the version, the
''' contact and the system information, as parameters.
''' </summary>
Public Class RaportEroare
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    ''' <summary>
    ''' Only the base constructor runs; the report definition comes from the resource named by the
    ''' properties below.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub

    Public Overrides Property ResourceName() As String
        Get
            Return "RaportEroare.rpt"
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
            ' The root namespace joined to ResourceName; it has to match the manifest name of the
            ' embedded .rpt or the report cannot be loaded.
            Return "GarneTo.ErrorReporting.RaportEroare.rpt"
        End Get
        Set(ByVal value As String)
            'Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Hidden from designer serialization and the property grid, because the field exists only at
    ''' run time.
    ''' </summary>
    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
     System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property Parameter_eroare() As CrystalDecisions.Shared.IParameterField
        Get
            ' Fields are taken by position, not by name: index 0 must be the error parameter in
            ' the .rpt, and reordering the report's parameters shifts every property.
            Return Me.DataDefinition.ParameterFields(0)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
     System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property Parameter_descriere() As CrystalDecisions.Shared.IParameterField
        Get
            ' Position 1, the description.
            Return Me.DataDefinition.ParameterFields(1)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
     System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property Parameter_versiune() As CrystalDecisions.Shared.IParameterField
        Get
            ' Position 2, the version.
            Return Me.DataDefinition.ParameterFields(2)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
     System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property Parameter_infocontact() As CrystalDecisions.Shared.IParameterField
        Get
            ' Position 3, the contact information.
            Return Me.DataDefinition.ParameterFields(3)
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
     System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property Parameter_infosistem() As CrystalDecisions.Shared.IParameterField
        Get
            ' Position 4, the last parameter, the system information.
            Return Me.DataDefinition.ParameterFields(4)
        End Get
    End Property
End Class
