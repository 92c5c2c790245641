Option Compare Text
Option Infer Off
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.Exceptii
Imports TreeListView
Imports FormatareControale
Imports System
Imports Utilitare
Imports System.Collections
Imports System.Resources.ResourceManager
Imports Microsoft.VisualBasic
Imports System.Math
Imports System.Collections.Generic
Imports DevizD.ImportExportDoclib


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmImportDocLib
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only on an explicit Dispose call are the designer components released here; from the
        ' finalizer path other managed objects may already be gone. The container is Nothing when
        ' the designer created no component that needs it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call must run in every case, since it releases the window handle and the child
        ' controls.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer


    ''' <summary>
    ''' This is 0 until assigned, like the Long fields below.
    ''' </summary>
    Private _codStructura As Long
    Private _tipImport As tipImportDoclib

    'Variabile care sa salveze raspunsul cand se intalneste o problema la import Doclib
    Private _numeSitPlata As String
    Private _tipFisierO60 As tipFisierO60
    Private _tipSetarePret As tipSetarePret
    Private _tipValResDinLista As tipValoareResursaDinLista
    'Tipul de resursa care este considerata material marunt in import
    '(Asta pentru a skipui aprovizionarea star materialele minute la import si exact cum este in Doclib

    'Variabila care ne ajuta sa vedem daca utilizatorul a cerut anularea importului
    'Setam variabila publica sa o putem vedea si din frmProgresImport


    'Tabla de resurse adaugate in manoperele din deviz
    'Utilizat la importul Doclib din C2004



    ''' <summary>
    ''' Option Compare Text applies to this whole file, so comparing a value with these type names
    ''' using = ignores case.
    ''' </summary>
    Private Const _tipMaterial As String = "Material"
    Private Const _tipManopera As String = "Manopera"
    Private Const _tipUtilaj As String = "Utilaj"
    Private Const _tipTransport As String = "Transport"
    Private Const _tipArticol As String = "Articol"
    Private Const _tipLista As String = "Lista"
    Private Const _tipNormaCompusa As String = "NormaCompusa"

    ''' <summary>
    ''' These location names are also compared without regard to case, because of Option Compare
    ''' Text.
    ''' </summary>
    Private Const _locHeader As String = "LocatieHeader"
    Private Const _locContinut As String = "LocatieContinut"
    Private Const _locFooter As String = "LocatieFooter"

    'Hashtable cu investitiile importate

    Dim _frmImpExp As frmImportExportNew2

End Class
