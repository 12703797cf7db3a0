Imports SyviRix.ApplicationFramework.ExceptionManagement
Imports SyviRix.ApplicationFramework.Misc
Imports SyviRix.ValbeTro.Data

<System.CLSCompliant(True)> _
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class OptionsForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes the base Dispose run even if disposing the component container
        ' throws, so the form's handle and child controls are still released on that failure path.
        Try
            ' disposing is False when the finalizer calls this, and other managed objects must not
            ' be touched then, so the container is disposed only on an explicit Dispose call. The
            ' field stays Nothing when no designer component needed a container, hence the null
            ' check.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Form.Dispose disposes the form's child controls along with it, so the controls held
            ' in the fields below need no separate disposal here.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents EmailPasswordTextEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents FromEmailTextEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraFormattedLinkLabel7 As Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
    Friend WithEvents UltraFormattedLinkLabel8 As Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
    Friend WithEvents UltraFormattedLinkLabel9 As Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
    Friend WithEvents UltraFormattedLinkLabel10 As Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
    Friend WithEvents FromDisplayNameTextEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents EmailBaseUrlTextEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents PrimaryAttachmentTextEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents SecondaryAttachmentTextEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraFormattedLinkLabel11 As Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
    Friend WithEvents UltraFormattedLinkLabel12 As Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
    Friend WithEvents UltraFormattedLinkLabel13 As Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
    Friend WithEvents MainUltraTabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    ''' <summary>
    ''' From here on the editors and labels carry only numbered designer names. Nothing in a name
    ''' ties UltraTextEditor1 through UltraTextEditor13 to a particular setting, so check the
    ''' caption beside each one before reading or changing it.
    ''' </summary>
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents UltraFormattedLinkLabel14 As Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
    Friend WithEvents UltraTextEditor1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraFormattedLinkLabel15 As Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
    Friend WithEvents UltraTextEditor2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraFormattedLinkLabel16 As Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
    Friend WithEvents UltraTextEditor3 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraFormattedLinkLabel17 As Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
    Friend WithEvents UltraTextEditor4 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraFormattedLinkLabel18 As Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
    Friend WithEvents UltraTextEditor5 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents TableLayoutPanel8 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents UltraGroupBox4 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TableLayoutPanel9 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents UltraFormattedLinkLabel19 As Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
    Friend WithEvents UltraTextEditor6 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTextEditor7 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTextEditor8 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTextEditor9 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraFormattedLinkLabel20 As Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
    Friend WithEvents UltraFormattedLinkLabel21 As Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
    Friend WithEvents UltraFormattedLinkLabel22 As Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
    Friend WithEvents UltraFormattedLinkLabel23 As Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
    Friend WithEvents UltraTextEditor10 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTextEditor11 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTextEditor12 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTextEditor13 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraFormattedLinkLabel24 As Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
    Friend WithEvents UltraFormattedLinkLabel25 As Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
    Friend WithEvents UltraFormattedLinkLabel26 As Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
    ''' <summary>
    ''' This is the third tab control, separate from MainTabControl and MainUltraTabControl. Code
    ''' that switches tabs has to address the right one.
    ''' </summary>
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl

#Region " Private Variables "
    ''' <summary>
    ''' The type is SongBookSettings despite the DataBase in the name. The field is Nothing until
    ''' assigned, so code that reads it must run after that assignment.
    ''' </summary>
    Private _DefaultSettingsDataBase As SongBookSettings
    ''' <summary>
    ''' The list is Nothing until assigned. Enumerating it or reading its Count before then throws
    ''' NullReferenceException.
    ''' </summary>
    Private _ReportDefinitions As List(Of ReportDefinition)

#End Region

End Class
