Option Strict Off
Option Explicit On

Imports SyviRix.ValbeTro.Data
Imports SyviRix.ValbeTro.Data.SongBookDBDataSetTableAdapters

Imports SyviRix.CDServices

Imports VB = Microsoft.VisualBasic

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class AddCDFromOnlineDataBaseForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Run the component cleanup inside Try so that the Finally below still hands off to
        ' the base form if disposing the container throws.
        Try
            ' Owned components are disposed only on an explicit Dispose call; when disposing
            ' is False, other managed objects must not be touched, so the container is left
            ' alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Base cleanup runs in every case, including after an exception from the component
            ' container, so the form's window handle and child controls are still released.
            MyBase.Dispose(disposing)
        End Try
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets this control and the others declared here take event handlers through
    ''' Handles clauses on the form's methods.
    ''' </summary>
    Friend WithEvents MainSongBookDataForm_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents MainSongBookDataForm_Fill_Panel_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents MainStatusBar As Infragistics.Win.UltraWinStatusBar.UltraStatusBar
    Friend WithEvents MainTabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    ''' <summary>
    ''' In an UltraTabControl, controls placed on the shared controls page show on every tab
    ''' page rather than on only one.
    ''' </summary>
    Friend WithEvents MainTabSharedControlsPage As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents DiscViewTabPageControl As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents SongViewTabPageControl As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents DiscViewGridBagLayoutPanel As Infragistics.Win.Misc.UltraGridBagLayoutPanel
    Friend WithEvents SongsByDiscGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents DiscHeaderGroupBox As Infragistics.Win.Misc.UltraGroupBox
    ''' <summary>
    ''' Lays out the disc detail labels and editors declared just below in rows and columns.
    ''' </summary>
    Friend WithEvents DiscInformationTableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents DiscNumberTextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents AlbumTextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents DateAddedTextBox As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents RemarksTextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents SongsUltraGrid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents AllSongsUltraGrid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents DiscViewGridBagLayoutPanel_Fill_Panel As System.Windows.Forms.Panel
    ''' <summary>
    ''' These four dock areas are the form edges where toolbars owned by
    ''' DiscViewUltraToolbarsManager can be docked inside the disc view panel.
    ''' </summary>
    Friend WithEvents _DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents DiscViewUltraToolbarsManager As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents DiscViewTableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' A BindingSource sits between the data and the bound controls and tracks the current row;
    ''' these four are declared separately so that each data view keeps its own position.
    ''' </summary>
    Friend WithEvents DiscsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SongsByDiscBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SongsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents GenreBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents MainUltraToolbarsManager As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    ''' <summary>
    ''' Dock areas for MainUltraToolbarsManager, one for each edge of the form itself.
    ''' </summary>
    Friend WithEvents _AddCDFromOnlineDataBaseForm_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _AddCDFromOnlineDataBaseForm_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _AddCDFromOnlineDataBaseForm_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _AddCDFromOnlineDataBaseForm_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    ''' <summary>
    ''' A HelpProvider attaches help text or help topics to individual controls, which are shown
    ''' when the user presses F1 on them.
    ''' </summary>
    Friend WithEvents HelpProvider As System.Windows.Forms.HelpProvider
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handler may update controls
    ''' directly.
    ''' </summary>
    Friend WithEvents SearchHelpTimer As System.Windows.Forms.Timer

#End Region

#Region " Declarations "

    ''' <summary>
    ''' Declared from SyviRix.CDServices; it remains Nothing until it is assigned, so any use of
    ''' it must check for that first.
    ''' </summary>
    Private m_CDDrive As CDDrive

    Private m_DataFileName As String

#End Region

End Class
