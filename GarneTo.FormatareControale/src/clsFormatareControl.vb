' Keeps application-wide state in Shared fields behind Shared properties: setup and activation
' flags, demo, alfa and beta flags, version strings, a temporary INI path, two fixed kit-source
' values and two values fetched from clsGetIt. Every caller sees the same values for the life of
' the process, and the last writer wins. Nothing here validates or stores them elsewhere.
Imports System.Drawing.Drawing2D
Imports System.ComponentModel
Imports System.Data.SqlClient

Public Class clsFormatareControl

    Private Shared _IPhost As String
    Private Shared _dinSetup As Boolean
    Private Shared _activareApp As Boolean = False
    
    Private Shared _varianta As String = ""
    Private Shared _variantaString As String = ""
    Private Shared _released As String = ""
    ''' <summary>
    ''' Starts as True, so any code that reads Demo before some caller sets it sees a demo install.
    ''' </summary>
    Private Shared _demo As Boolean = True
    Private Shared _alfa As Boolean = False
    Private Shared _beta As Boolean = False
    ''' <summary>
    ''' These two values have no setter, so they keep these initial values for the whole run.
    ''' </summary>
    Private Shared _sursaKIT As String = "Internet"
    Private Shared _codSursaKIT As String = 4
    Private Shared _caleTempIni As String = ""


    Public Shared Property DinSetup() As Boolean
        Get
            Return _dinSetup
        End Get
        Set(ByVal value As Boolean)
            _dinSetup = value
        End Set
    End Property

    Public Shared Property CaleTempIni As String
        Get
            Return _caleTempIni
        End Get
        Set(ByVal value As String)
            _caleTempIni = value
        End Set
    End Property
    Public Shared Property ActivareAplicatie() As Boolean
        Get
            Return _activareApp
        End Get
        Set(ByVal value As Boolean)
            _activareApp = value
        End Set
    End Property

    Public Shared Property Demo() As Boolean
        Get
            Return _demo
        End Get
        Set(ByVal value As Boolean)
            _demo = value
        End Set
    End Property

    Public Shared Property Alfa() As Boolean
        Get
            Return _alfa
        End Get
        Set(ByVal value As Boolean)
            _alfa = value
        End Set
    End Property

    Public Shared Property Beta() As Boolean
        Get
            Return _beta
        End Get
        Set(ByVal value As Boolean)
            _beta = value
        End Set
    End Property

    Public Shared Property Varianta() As String
        Get
            Return _varianta
        End Get
        Set(ByVal value As String)
            _varianta = value
        End Set
    End Property

    Public Shared Property VariantaString() As String
        Get
            Return _variantaString
        End Get
        Set(ByVal value As String)
            _variantaString = value
        End Set
    End Property

    Public Shared Property Released() As String
        Get
            Return _released
        End Get
        Set(ByVal value As String)
            _released = value
        End Set
    End Property

    Public Shared ReadOnly Property sursaKIT() As String
        Get
            Return _sursaKIT
        End Get
    End Property

    Public Shared ReadOnly Property codSursaKIT() As String
        Get
            Return _codSursaKIT
        End Get
    End Property

    ''' <summary>
    ''' A new clsGetIt is created on every read and nothing is cached, so each access calls getId
    ''' again.
    ''' </summary>
    Public Shared ReadOnly Property passRijndaelINI() As String
        Get
            Dim getPassRijndael As New clsGetIt
            Return getPassRijndael.getId(8)
        End Get
    End Property

    Public Shared ReadOnly Property passRijndaelDLL() As String
        Get
            Dim getPassRijndael As New clsGetIt
            Return getPassRijndael.getId(9)
        End Get
    End Property

End Class
