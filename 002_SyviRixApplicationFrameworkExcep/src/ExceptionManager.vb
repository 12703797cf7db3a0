''' <summary>
''' Carries one exception to the user: ShowMessage writes it to the event log and shows
''' ExceptionForm, whose Report Problem button hands this manager to ReportProblemForm. The two
''' transmission events tell the host program when a problem report is being sent.
''' </summary>
Public Class ExceptionManager

#Region " Enums "

    ''' <summary>
    ''' How ExceptionForm words the problem: Detailed shows the exception's full text when no
    ''' message is given, Simple shows the given message only, ShowExceptionMessage adds the
    ''' exception's message after it.
    ''' </summary>
    Public Enum DisplayType
        Detailed
        Simple
        ShowExceptionMessage
    End Enum

#End Region


#Region " Fields "

    Private m_ExceptionObject As Exception
    Private m_EventLogger As EventLogger
    Private m_Type As DisplayType
    Private m_UserName As String
    Private m_UserEmail As String
    Private m_SpecialMessage As String
    Private m_Title As String
    Private m_FormImage As Image
    Private m_OptionalAttachment As Attachment

#End Region


#Region " Events "

    Public Event ProblemReportTransmissionStarted As EventHandler
    Public Event ProplemReportTransmissionComplete As EventHandler

#End Region


#Region " Constructors "

    Public Sub New(ByVal ex As Exception, ByVal logger As EventLogger, ByVal type As DisplayType, ByVal userName As String, ByVal userEmail As String)
        Me.New(ex, logger, type, userName, userEmail, Nothing, Nothing)
    End Sub

    Public Sub New(ByVal ex As Exception, ByVal logger As EventLogger, ByVal type As DisplayType, ByVal userName As String, ByVal userEmail As String, ByVal message As String, ByVal title As String)
        m_ExceptionObject = ex
        m_EventLogger = logger
        m_Type = type
        m_UserName = userName
        m_UserEmail = userEmail
        m_SpecialMessage = message
        m_Title = title
    End Sub

#End Region


#Region " Properties "

    ''' <summary>
    ''' The message shown first in ExceptionForm; a Detailed manager without one shows the
    ''' exception's type, message and stack trace.
    ''' </summary>
    Public ReadOnly Property SpecialMessage() As String
        Get
            If String.IsNullOrEmpty(m_SpecialMessage) AndAlso m_Type = DisplayType.Detailed AndAlso m_ExceptionObject IsNot Nothing Then
                Return m_ExceptionObject.ToString
            End If
            Return m_SpecialMessage
        End Get
    End Property

    Public ReadOnly Property Title() As String
        Get
            Return m_Title
        End Get
    End Property

    Public ReadOnly Property Type() As DisplayType
        Get
            Return m_Type
        End Get
    End Property

    Public ReadOnly Property ExceptionObject() As Exception
        Get
            Return m_ExceptionObject
        End Get
    End Property

    ''' <summary>
    ''' An image of the form where the problem happened, sent with the problem report.
    ''' </summary>
    Public Property FormImage() As Image
        Get
            Return m_FormImage
        End Get
        Set(ByVal value As Image)
            m_FormImage = value
        End Set
    End Property

    ''' <summary>
    ''' A file sent with the problem report, such as the data file in use.
    ''' </summary>
    Public Property OptionalAttachment() As Attachment
        Get
            Return m_OptionalAttachment
        End Get
        Set(ByVal value As Attachment)
            m_OptionalAttachment = value
        End Set
    End Property

    Friend ReadOnly Property EventLogger() As EventLogger
        Get
            Return m_EventLogger
        End Get
    End Property

    Friend ReadOnly Property UserName() As String
        Get
            Return m_UserName
        End Get
    End Property

    Friend ReadOnly Property UserEmail() As String
        Get
            Return m_UserEmail
        End Get
    End Property

#End Region


#Region " Methods "

    ''' <summary>
    ''' Logs the exception with the caller's message, then shows ExceptionForm modally.
    ''' </summary>
    Public Sub ShowMessage()
        m_EventLogger.AddExceptionInformation(m_ExceptionObject, m_SpecialMessage)

        Using frm As New ExceptionForm(Me)
            frm.ShowDialog()
        End Using
    End Sub

    Friend Sub OnProblemReportTransmissionStarted()
        RaiseEvent ProblemReportTransmissionStarted(Me, EventArgs.Empty)
    End Sub

    Friend Sub OnProblemReportTransmissionComplete()
        RaiseEvent ProplemReportTransmissionComplete(Me, EventArgs.Empty)
    End Sub

#End Region

End Class
