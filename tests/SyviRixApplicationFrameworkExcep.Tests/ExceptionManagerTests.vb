' Tests ExceptionManager from the outside. Windows Forms timers answer the dialogs that
' ShowMessage opens modally. OnEachForm posts an action once to each form that comes on top, and
' Thrown gives an exception that was really thrown; ReportSender uses both as well. The theory
' reads the event log file and the dialog's text and caption for each display type. The report
' test starts an aiosmtpd process on a free port and writes a configuration file that points the
' mail settings at it. It then runs ReportSender in a second application domain that reads this
' file, and checks the server's printed output.
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports System.Windows.Forms
Imports System.Xml.Linq
Imports SyviRix.ApplicationFramework.ExceptionManagement

Public Class ExceptionManagerTests

    ''' <summary>
    ''' Acts once on each form that comes on top, from the message loop, so that an action which
    ''' opens a modal dialog doesn't keep that dialog from being handled.
    ''' </summary>
    Friend Shared Function OnEachForm(ByVal act As Action(Of Form)) As Windows.Forms.Timer
        ' handled holds the forms already acted on. HashSet.Add returns False for a form seen
        ' before, so a form that stays on top across many ticks gets the action only once.
        Dim handled As New HashSet(Of Form)
        Dim t As New Windows.Forms.Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               If Application.OpenForms.Count = 0 Then Return
                               ' The last entry of Application.OpenForms is taken as the top form;
                               ' a dialog opened later is listed after the form that opened it.
                               Dim top As Form = Application.OpenForms(Application.OpenForms.Count - 1)
                               ' A form that isn't visible yet is neither acted on nor recorded,
                               ' so it is handled at the first tick after it shows. BeginInvoke
                               ' lets the tick handler return before the action runs.
                               If top.Visible AndAlso handled.Add(top) Then top.BeginInvoke(act, top)
                           End Sub
        t.Start()
        ' The caller owns the timer; disposing it, as the Using blocks do, ends the polling.
        Return t
    End Function

    ''' <summary>
    ''' An exception as the program meets one: thrown, with a stack trace.
    ''' </summary>
    Friend Shared Function Thrown() As Exception
        Try
            ' Throwing the exception, rather than only creating it, fills in StackTrace. The trace
            ' then names this method, which the Detailed case checks with Contains("Thrown").
            Throw New IOException("disk full")
        Catch ex As IOException
            Return ex
        End Try
    End Function

    <Theory>
    <InlineData(ExceptionManager.DisplayType.Detailed)>
    <InlineData(ExceptionManager.DisplayType.Simple)>
    <InlineData(ExceptionManager.DisplayType.ShowExceptionMessage)>
    Public Sub ShowMessageLogsTheExceptionAndShowsTheMessageForItsType(ByVal type As ExceptionManager.DisplayType)
        ' A new log file for each case keeps the log assertions to this one exception.
        Dim logFile As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".txt")
        Dim manager As ExceptionManager
        ' The Detailed constructor gets no message and no caption. The other two types pass
        ' "Saving failed." and "Save Problem", which the asserts below look for.
        If type = ExceptionManager.DisplayType.Detailed Then
            manager = New ExceptionManager(Thrown(), New EventLogger(logFile, 100000), type, "Jane Doe", "jane@localhost")
        Else
            manager = New ExceptionManager(Thrown(), New EventLogger(logFile, 100000), type, "Jane Doe", "jane@localhost", "Saving failed.", "Save Problem")
        End If

        Dim shown As String = Nothing
        Dim caption As String = Nothing
        ' The action copies the dialog's text and caption and then closes it. Closing ends
        ' ShowMessage's modal wait, so execution leaves the Using block and the timer is disposed.
        Using OnEachForm(Sub(f)
                             shown = CType(f, ExceptionForm).ErrorMessageTextBox.Text.Trim()
                             caption = f.Text
                             f.Close()
                         End Sub)
            manager.ShowMessage()
        End Using

        ' The log is read only after ShowMessage has returned.
        Dim log As String = File.ReadAllText(logFile)
        Assert.Contains("EXCEPTION MESSAGE: 'disk full'", log)
        ' Detailed: the text starts the way Exception.ToString starts, "System.IO.IOException:
        ' disk full", it holds the stack trace, the caption is "Error!", and the log has no
        ' special message. Simple: just the custom message and caption. ShowExceptionMessage: the
        ' custom message first and the exception message last.
        Select Case type
            Case ExceptionManager.DisplayType.Detailed
                Assert.DoesNotContain("SPECIAL MESSAGE", log)
                Assert.StartsWith("System.IO.IOException: disk full", shown)
                Assert.Contains("Thrown", shown)
                Assert.Equal("Error!", caption)
            Case ExceptionManager.DisplayType.Simple
                Assert.Contains("SPECIAL MESSAGE:   'Saving failed.'", log)
                Assert.Equal("Saving failed.", shown)
                Assert.Equal("Save Problem", caption)
            Case ExceptionManager.DisplayType.ShowExceptionMessage
                Assert.StartsWith("Saving failed.", shown)
                Assert.EndsWith("disk full", shown)
        End Select
    End Sub

    ''' <summary>
    ''' Report Problem from the error dialog, with the SMTP server of the program's configuration
    ''' on this machine (python3-aiosmtpd on a free port, printing what it receives).
    ''' </summary>
    <Fact>
    Public Sub ReportArrivesWithAttachmentsAndRaisesBothEvents()
        ' Binding to port 0 lets the system choose a free port. The listener is stopped at once so
        ' that the SMTP server can bind that port.
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim port As Integer = CType(listener.LocalEndpoint, IPEndPoint).Port
        listener.Stop()

        Dim received As New Text.StringBuilder
        Dim server As New Process()
        ' -u makes Python's output unbuffered, so each line reaches OutputDataReceived as it is
        ' printed. -n stops aiosmtpd from trying setuid, and -l sets its listen address.
        server.StartInfo = New ProcessStartInfo("/usr/bin/python3", "-u -m aiosmtpd -n -l 127.0.0.1:" & port) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        ' OutputDataReceived runs on another thread, so appends to the shared StringBuilder are
        ' taken under its lock.
        AddHandler server.OutputDataReceived, Sub(s, e)
                                                  SyncLock received
                                                      received.AppendLine(e.Data)
                                                  End SyncLock
                                              End Sub
        server.Start()
        server.BeginOutputReadLine()

        ' The program's configuration: this test's own, with the mail settings pointing at the
        ' server, for a domain of its own (a running domain keeps the configuration it read).
        Dim config As XDocument = XDocument.Load(AppDomain.CurrentDomain.SetupInformation.ConfigurationFile)
        ' The added system.net mailSettings element gives SmtpClient in the new domain its default
        ' sender and its host and port.
        config.Root.Add(XElement.Parse(String.Format("<system.net><mailSettings><smtp from=""valbetro@localhost""><network host=""127.0.0.1"" port=""{0}"" /></smtp></mailSettings></system.net>", port)))
        Dim configFile As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".config")
        config.Save(configFile)
        Dim dataFile As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".sbz")
        File.WriteAllText(dataFile, "song book")

        ' The new domain shares this domain's base directory, so the same assemblies load, but it
        ' reads the temp configuration file.
        Dim domain As AppDomain = AppDomain.CreateDomain("report", Nothing, New AppDomainSetup With {.ApplicationBase = AppDomain.CurrentDomain.BaseDirectory, .ConfigurationFile = configFile})
        Try
            ' The server process may still be starting, so sending waits until a connection to the
            ' port succeeds.
            WaitForPort(port)
            ' ReportSender derives from MarshalByRefObject, so CreateInstanceAndUnwrap returns a
            ' proxy and Send runs inside the new domain. "started,complete" means both events were
            ' raised, in that order.
            Dim sender As ReportSender = CType(domain.CreateInstanceAndUnwrap(GetType(ReportSender).Assembly.FullName, GetType(ReportSender).FullName), ReportSender)
            Assert.Equal("started,complete", sender.Send(dataFile))

            ' The send can finish before the server has printed everything. The loop waits up to
            ' 10 s for the END MESSAGE line that aiosmtpd prints after a message.
            Dim until As Date = Now.AddSeconds(10)
            Do Until received.ToString().Contains("END MESSAGE") OrElse Now > until
                Thread.Sleep(100)
            Loop
        Finally
            ' This runs even when Send or an assertion throws, so the domain is unloaded and no
            ' server is left holding the port.
            AppDomain.Unload(domain)
            server.Kill()
        End Try

        ' Checks the recipient, the configured sender, the description typed into the report form,
        ' and the names of the three attachments: event log, form image and data file.
        Dim mail As String = received.ToString()
        Assert.Contains("To: support@localhost", mail)
        Assert.Contains("From: valbetro@localhost", mail)
        Assert.Contains("I pressed Save.", mail)
        Assert.Contains("EventLog.txt", mail)
        Assert.Contains("FormImage.png", mail)
        Assert.Contains(Path.GetFileName(dataFile), mail)
    End Sub

    Private Shared Sub WaitForPort(ByVal port As Integer)
        ' Retries every 200 ms. After 15 s the last SocketException is rethrown and fails the
        ' test.
        Dim until As Date = Now.AddSeconds(15)
        Do
            Try
                ' A successful connection alone shows that the server is listening; the client is
                ' closed at once.
                Using client As New TcpClient("127.0.0.1", port)
                    Return
                End Using
            Catch ex As SocketException
                If Now > until Then Throw
                Thread.Sleep(200)
            End Try
        Loop
    End Sub

End Class

''' <summary>
''' Shows an error the way the program does and sends its report from the dialogs; lives in the
''' domain whose configuration holds the mail settings.
''' </summary>
Public Class ReportSender
    Inherits MarshalByRefObject

    ''' <summary>
    ''' Returns the transmission events in the order they were raised.
    ''' </summary>
    Public Function Send(ByVal dataFile As String) As String
        ' The handlers add to events in the order the manager raises them.
        Dim events As New List(Of String)
        Dim manager As New ExceptionManager(ExceptionManagerTests.Thrown(), New EventLogger(Path.GetTempFileName(), 100000), ExceptionManager.DisplayType.Detailed, "Jane Doe", "jane@localhost")
        manager.OptionalAttachment = New Attachment(dataFile, "Current song book data file.")
        AddHandler manager.ProblemReportTransmissionStarted, Sub(s, e) events.Add("started")
        AddHandler manager.ProplemReportTransmissionComplete, Sub(s, e) events.Add("complete")

        ' The first form handled is the ExceptionForm: its image is stored for the report, and
        ' Report Problem opens ReportProblemForm. That form comes on top and is handled at a later
        ' tick, where the description is filled in and Send is clicked.
        Using ExceptionManagerTests.OnEachForm(Sub(f)
                                                   If TypeOf f Is ExceptionForm Then
                                                       manager.FormImage = Utilities.GetFormImage(f)
                                                       CType(f, ExceptionForm).ReportProblemButton.PerformClick()
                                                   Else
                                                       Dim report As ReportProblemForm = CType(f, ReportProblemForm)
                                                       report.DescriptionTextBox.Text = "I pressed Save."
                                                       report.SendButton.PerformClick()
                                                   End If
                                               End Sub)
            manager.ShowMessage()
        End Using

        ' Both events may not have been raised by the time ShowMessage returns. DoEvents lets
        ' queued messages on this thread run while waiting, for up to 20 s.
        Dim until As Date = Now.AddSeconds(20)
        Do While events.Count < 2 AndAlso Now < until
            Application.DoEvents()
            Thread.Sleep(50)
        Loop
        ' The events come back as one plain string such as "started,complete", which crosses the
        ' domain boundary by value.
        Return String.Join(",", events)
    End Function

End Class
