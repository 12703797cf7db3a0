Option Strict On
Option Explicit On

Imports System.ComponentModel
Imports SyviRix.ValbeTro.Data
Imports SyviRix.ApplicationFramework.ApplicationTips
Imports SyviRix.ApplicationFramework.ExceptionManagement
Imports SyviRix.ApplicationFramework.Misc
Imports SyviRix.ApplicationFramework.Registration
Imports Infragistics.Win.UltraWinToolbars
Imports SyviRix.CDServices
Imports SyviRix.Freedb
Imports SyviRix.FileProcessing
Imports SyviRix.ValbeTro.Win.Misc
Imports Microsoft.Reporting.WinForms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainSongBookDataForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ErrorProvider As System.Windows.Forms.ErrorProvider

    ''' <summary>
    ''' Neither the dataset nor the most-recently-used manager is created here, so both are Nothing
    ''' until something assigns them. Reading either one before that raises a
    ''' NullReferenceException.
    ''' </summary>
    Private _SongBookData As SyviRix.ValbeTro.Data.SongBookDBDataSet
    Private _MruManager As SyviRix.ApplicationFramework.Misc.MostRecentlyUsedManager

    ''' <summary>
    ''' All four flags start False, so a freshly built form begins with none of these states set
    ''' until code assigns them.
    ''' </summary>
    Private _DataFileIsOpen As Boolean = False
    Private _DataFileHasChanges As Boolean = False
    Private _DataFileNameAndPath As String = String.Empty
    Private _DataFileHasUnsavedCommittedChanges As Boolean = False
    Private _MainFormIsLoading As Boolean = False

    ''' <summary>
    ''' This list is created with the form and starts empty, so items can be added without a Nothing
    ''' check.
    ''' </summary>
    Private _HelpIndexSearchStrings As New List(Of String)

    ''' <summary>
    ''' The value starts at -1, the same value BindingSource.Position reports when no item is
    ''' current.
    ''' </summary>
    Private _CurrentDiscBindingSourcePosition As Integer = -1


    'Find and Relace variables and Form 
    Private _FindReplaceForm As FindAndReplaceForm
    ''' <summary>
    ''' These fields are Friend rather than Private, so any code in the assembly can read or replace
    ''' them. The two lists are Nothing until assigned, and _LastSearchedString starts as
    ''' String.Empty.
    ''' </summary>
    Friend _FindStrings As List(Of String)
    Friend _ReplaceStrings As List(Of String)
    Friend _LastSearchedString As String = String.Empty

    ''' <summary>
    ''' InitializeComponent must run before anything touches the fields above, because it is what
    ''' creates, wires and lays out those controls and components.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even if disposing the components throws, so
        ' the form's own window handle and resources are still released.
        Try
            ' Components are disposed only on an explicit Dispose call, not from the finalizer,
            ' where managed objects may already have been finalized. The Nothing check covers a
            ' form whose container was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
