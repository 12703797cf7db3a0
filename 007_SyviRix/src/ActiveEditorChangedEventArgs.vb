''' <summary>
''' Event data naming the file name mask editor that has just become active in an
''' ImportFileNameMaskEditor.
''' </summary>
<CLSCompliant(True)> _
Public Class ActiveEditorChangedEventArgs
    Inherits EventArgs

    Private m_NewActiveEditor As IImportFileNameMaskEditor

#Region "Constructors"
    Public Sub New(ByVal newActiveEditor As IImportFileNameMaskEditor)
        m_NewActiveEditor = newActiveEditor
    End Sub
#End Region

#Region "Properties"
    ''' <summary>
    ''' The editor on the newly selected tab.
    ''' </summary>
    Public ReadOnly Property NewActiveEditor() As IImportFileNameMaskEditor
        Get
            Return m_NewActiveEditor
        End Get
    End Property
#End Region
End Class
