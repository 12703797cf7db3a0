Imports System.IO
Imports System.Text

Public Class EventLogger

#Region " Fields "

    Private m_EventLogPath As String
    Private m_MaximumSize As Long

    ''' <summary>
    ''' The whole log text is kept in memory; every write appends to this string and then
    ''' rewrites the entire file from it.
    ''' </summary>
    Private m_EventLogContent As String

    ' Set when an existing file could not be read at construction; its text is loaded before
    ' the next rewrite of the file.
    Private m_LoadFailed As Boolean

#End Region


#Region " Constructors "

    Public Sub New()
        ' The size is computed as a Double and converted to Long: (1024 * 1024) * 0.1 =
        ' 104857.6, which rounds to 104858 bytes.
        Me.New(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\KPBlog.txt", (1024 * 1024) * 0.1)
    End Sub

    Public Sub New(ByVal eventLogPath As String, ByVal maxSize As Long)
        m_EventLogPath = eventLogPath
        m_MaximumSize = maxSize

        ' The size limit is checked only here, at construction: a file over the limit is
        ' emptied before loading, and the log may grow past the limit during the run.
        If My.Computer.FileSystem.FileExists(eventLogPath) Then
            Try
                If My.Computer.FileSystem.GetFileInfo(eventLogPath).Length > m_MaximumSize Then
                    My.Computer.FileSystem.WriteAllText(eventLogPath, String.Empty, False)
                End If

                ' If the file is missing or reading fails, the content stays Nothing;
                ' writeEntry then starts from an empty builder and ToString returns Nothing
                ' until the first write.
                m_EventLogContent = My.Computer.FileSystem.ReadAllText(eventLogPath)
            Catch ex As Exception
                m_LoadFailed = True
            End Try

        End If

    End Sub

#End Region


#Region " Properties "

    ''' <summary>
    ''' Changing the path does not reload the content, so the next write copies the text already
    ''' in memory into the new file.
    ''' </summary>
    Public Property EventLogPath() As String
        Get
            Return m_EventLogPath
        End Get
        Set(ByVal value As String)
            m_EventLogPath = value
        End Set
    End Property

#End Region


#Region " Methods "

    Public Sub AddEntry(ByVal entry As String)
        Dim sb As New StringBuilder

        ' The "T" format is the current culture's long time pattern, so entries carry a time
        ' but no date.
        sb.Append(Now.ToString("T"))
        sb.Append(": ")
        sb.Append(entry)

        writeEntry(sb.ToString)

    End Sub

    ''' <summary>
    ''' The last separator line has no line break of its own; writeEntry's AppendLine ends it.
    ''' </summary>
    Public Sub AddApplicationHeaderInfo()
        Dim sb As New StringBuilder

        sb.Append("="c, 100)
        sb.AppendLine()

        sb.Append("Loading:        ")
        sb.Append(My.Application.Info.ProductName)
        sb.Append(" - Version: ")
        sb.AppendLine(My.Application.Info.Version.ToString)

        sb.Append("Date/Time:      ")
        sb.AppendLine(Now.ToString("MM/dd/yyyy - hh:mm:ss tt"))

        sb.Append(Me.GetSystemInformationString)

        sb.Append("="c, 100)

        writeEntry(sb.ToString)
    End Sub

    ''' <summary>
    ''' Same block as the overload without parameters, with the customer name and email placed
    ''' between the date and the system information.
    ''' </summary>
    Public Sub AddApplicationHeaderInfo(ByVal name As String, ByVal email As String)
        Dim sb As New StringBuilder

        sb.Append("="c, 100)
        sb.AppendLine()


        sb.Append("Loading:        ")
        sb.Append(My.Application.Info.ProductName)
        sb.Append(" - Version: ")
        sb.AppendLine(My.Application.Info.Version.ToString)


        sb.Append("Date/Time:      ")
        sb.AppendLine(Now.ToString("MM/dd/yyyy - hh:mm:ss tt"))

        sb.AppendLine("Customer Name:  " & name)
        sb.AppendLine("Customer Email: " & email)

        sb.Append(Me.GetSystemInformationString)

        sb.Append("="c, 100)

        writeEntry(sb.ToString)
    End Sub

    Public Sub AddUserInfo(ByVal name As String, ByVal email As String)
        Dim sb As New StringBuilder
        sb.Append("-"c, 100)
        sb.AppendLine()

        sb.AppendLine("Customer Name:  " & name)
        sb.AppendLine("Customer Email: " & email)
        sb.Append("-"c, 100)

        writeEntry(sb.ToString)
    End Sub

    ''' <summary>
    ''' This block already ends with a line break, so writeEntry's AppendLine leaves a blank
    ''' line after it.
    ''' </summary>
    Public Sub AddApplicationExitInfo()
        Dim sb As New StringBuilder
        sb.Append("="c, 100)
        sb.AppendLine()
        sb.AppendLine("Application Exiting at " & Now.ToString("MM/dd/yyyy - hh:mm:ss tt") & "...")
        sb.Append("="c, 100)
        sb.AppendLine()

        writeEntry(sb.ToString)
    End Sub

    ''' <summary>
    ''' ex must not be Nothing; only the first level of inner exception is recorded, and an
    ''' empty specialMessage omits its line.
    ''' </summary>
    Public Sub AddExceptionInformation(ByVal ex As Exception, ByVal specialMessage As String)
        Dim sb As New StringBuilder
        sb.Append("*"c, 100)
        sb.AppendLine()

        sb.AppendLine("THE FOLLOWING EXCEPTION HAS OCCURED:")
        sb.AppendLine()

        sb.AppendLine(String.Format("EXCEPTION TYPE:    {0}", ex.GetType().ToString))
        sb.AppendLine(String.Format("EXCEPTION MESSAGE: '{0}'", ex.Message))

        If Not String.IsNullOrEmpty(specialMessage) Then sb.AppendLine(String.Format("SPECIAL MESSAGE:   '{0}'", specialMessage))
        If ex.InnerException IsNot Nothing Then sb.AppendLine(String.Format("INNER EXCEPTION:   '{0}'", ex.InnerException.Message))


        sb.AppendLine(String.Format("SOURCE:            {0}", ex.Source))

        sb.AppendLine("STACK TRACE:")
        sb.AppendLine(ex.StackTrace)

        sb.AppendLine()
        sb.Append("*"c, 100)

        ' The system information string begins with a line break, which ends the star line
        ' above it.
        sb.Append(Me.GetSystemInformationString)

        writeEntry(sb.ToString)
    End Sub

    ''' <summary>
    ''' Unlike writeEntry, this write is not wrapped in a Try, so file errors reach the caller.
    ''' </summary>
    Public Sub Clear()
        m_EventLogContent = ""
        File.WriteAllText(Me.EventLogPath, m_EventLogContent)
    End Sub

    Public Overrides Function ToString() As String
        Return m_EventLogContent
    End Function

    Private Function GetSystemInformationString() As String
        Dim sb As New StringBuilder

        sb.AppendLine()
        sb.AppendLine("SYSTEM INFORMATION:")
        sb.AppendLine()

        Try
            ' OSFullName can throw ManagementException; the fallback keeps the other OS values
            ' and prints "Not Available" for the name.
            sb.AppendLine(String.Format("OS: {1}{0}Version: {2}{0}OS Platform: {3}", ControlChars.Tab, My.Computer.Info.OSFullName, My.Computer.Info.OSVersion, My.Computer.Info.OSPlatform))
        Catch ex As System.Management.ManagementException
            sb.AppendLine(String.Format("OS: {1}{0}Version: {2}{0}OS Platform: {3}", ControlChars.Tab, "Not Available", My.Computer.Info.OSVersion, My.Computer.Info.OSPlatform))
        End Try

        ' Bytes divided by 1024 ^ 2 gives megabytes as a Double; "#,#" rounds and groups, so
        ' 8589934592 bytes prints "8,192 MB", and a value under 0.5 prints no digits at all.
        sb.AppendLine(String.Format("Total Physical Memory: {0}{1:#,#} MB", ControlChars.Tab, My.Computer.Info.TotalPhysicalMemory / 1024 ^ 2))
        sb.AppendLine(String.Format("Total Virtual Memory: {0}{1:#,#} MB", ControlChars.Tab, My.Computer.Info.TotalVirtualMemory / 1024 ^ 2))

        sb.AppendLine(String.Format("Avail Physical Memory: {0}{1:#,#} MB", ControlChars.Tab, My.Computer.Info.AvailablePhysicalMemory / 1024 ^ 2))
        sb.AppendLine(String.Format("Avail Virtual Memory: {0}{1:#,#} MB", ControlChars.Tab, My.Computer.Info.AvailableVirtualMemory / 1024 ^ 2))

        If My.Computer.Network.IsAvailable Then
            sb.AppendLine("Netowrk IS AVAILABLE")
        Else
            sb.AppendLine("Netowrk IS NOT AVAILABLE")
        End If

        Return sb.ToString
    End Function

#End Region

#Region " Helper Methods "

    ''' <summary>
    ''' Each call grows the in-memory text and rewrites the whole file, so the cost grows with
    ''' log size.
    ''' </summary>
    Private Sub writeEntry(ByVal entry As String)
        Dim sb As New StringBuilder(m_EventLogContent)
        sb.AppendLine(entry)
        m_EventLogContent = sb.ToString

        ' Write failures are swallowed, so the in-memory text can hold entries the file lacks;
        ' a later successful write restores them, since it writes the full text.
        Try
            If m_LoadFailed AndAlso File.Exists(Me.EventLogPath) Then m_EventLogContent = File.ReadAllText(Me.EventLogPath) & m_EventLogContent
            m_LoadFailed = False
            File.WriteAllText(Me.EventLogPath, m_EventLogContent)
        Catch ex As Exception
            'ignore...
        End Try

    End Sub

#End Region

End Class
