Imports Infragistics.Win.Misc

Namespace FileProcessing
''' <summary>
''' Owns one StatusForm for its whole life. The form closes itself once the last file is
''' counted, or when Dispose is called.
''' </summary>
Public Class StatusMessenger : Implements IDisposable

#Region "Member Variables"
    ''' <summary>
    ''' The form is created together with this object, so even the parameterless constructor has a
    ''' form to show and update.
    ''' </summary>
    Private m_StatusForm As New StatusForm
    ''' <summary>
    ''' Highest percentage shown so far, so the bar only ever moves forward.
    ''' </summary>
    Private m_PreviousProgress As Integer
    Private m_FilesProcessed As Integer = 0
    Private m_TotalFiles As Integer
#End Region

#Region "Constructors"

    Public Sub New()
        ' Simply construct.
    End Sub

    ''' <summary>
    ''' Sets the form caption but does not display the form; callers still need Show.
    ''' </summary>
    Public Sub New(ByVal totalFiles As Integer)
        Me.New()
        m_TotalFiles = totalFiles
        UpdateMessage("Please Wait... Processing...")
    End Sub

    Public Sub New(ByVal totalFiles As Integer, ByVal message As String)
        Me.New()
        m_TotalFiles = totalFiles
        UpdateMessage(message)
    End Sub

#End Region

#Region "Properties"

    Public Property FilesProcessed() As Integer
        Get
            Return m_FilesProcessed
        End Get
        Set(ByVal value As Integer)
            m_FilesProcessed = value
        End Set
    End Property

    Public Property TotalFiles() As Integer
        Get
            Return m_TotalFiles
        End Get
        Set(ByVal value As Integer)
            m_TotalFiles = value
        End Set
    End Property

#End Region

#Region "Methods"

    Public Sub Show()
        If m_StatusForm IsNot Nothing Then
            m_StatusForm.Show()
            m_StatusForm.Activate()
        End If
    End Sub

    ''' <summary>
    ''' Counts one more file on the internal counter, then reuses the percentage logic of the
    ''' overload.
    ''' </summary>
    Public Sub UpdateProgress()
        m_FilesProcessed += 1
        UpdateProgress(m_FilesProcessed)
    End Sub

    ''' <summary>
    ''' The argument does not update FilesProcessed. Example: 3 of 8 gives 3 / 8 * 100 = 37.5, which
    ''' CInt rounds to the even number 38.
    ''' </summary>
    Public Sub UpdateProgress(ByVal filesProcessed As Integer)
        If m_StatusForm IsNot Nothing Then
            ' A zero total skips the division and keeps the bar empty.
            If m_TotalFiles = 0 Then
                m_StatusForm.ProgressBar.Value = 0
            Else
                Dim x As Integer = CInt(filesProcessed / m_TotalFiles * 100)
                ' A lower or equal percentage, such as a repeated count, leaves the bar as it is.
                If x > m_PreviousProgress Then
                    m_StatusForm.ProgressBar.Value = x
                    m_PreviousProgress = x
                End If
                ' Reaching the total closes and disposes the form, so finishing the last file ends the
                ' progress display with no separate call.
                If filesProcessed = m_TotalFiles Then
                    Dispose()
                End If
            End If
            ' Lets the form repaint and handle messages while the caller's processing loop keeps
            ' the UI thread busy.
            Application.DoEvents()
        End If
    End Sub

    Public Sub UpdateMessage(ByVal message As String)
        If m_StatusForm IsNot Nothing Then
            m_StatusForm.Text = message
            Application.DoEvents()
        End If
    End Sub

#End Region

#Region " IDisposable Members "
    Private disposedValue As Boolean

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' The flag makes repeat calls, such as the automatic one after the last file followed by a
        ' caller's Dispose, close the form only once.
        If Not Me.disposedValue Then
            If disposing Then
                If m_StatusForm IsNot Nothing Then
                    m_StatusForm.Close()
                    m_StatusForm.Dispose()
                End If
            End If
        End If
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region

End Class
End Namespace
