Imports System.IO
Imports System.Text
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports SyviRix.ApplicationFramework.ApplicationTips
Imports SyviRix.ApplicationFramework.ExceptionManagement
Imports SyviRix.ApplicationFramework.Misc.ApplicationUpdater
Imports SyviRix.ApplicationFramework.Registration
Imports SyviRix.FileProcessing

''' <summary>
''' Shared helpers used across the application's forms and startup. Registration and update checking
''' keep their state in ApplicationGlobals. g_CheckingForUpdates blocks overlapping update checks,
''' and g_SendingEmail is switched by the problem-report transmission handlers that ReportException
''' wires up. Data files are always read from the user's application data folder, and
''' GetResolvedDataFilePath seeds that copy from the installation folder on first use. The extension
''' and file-dialog helpers all read DefaultExtensions.csv through that method. Grid layouts are
''' kept per grid name as XML files in the same folder, and layout failures are logged rather than
''' raised.
''' </summary>
Public NotInheritable Class Utilities

#Region "Shared Methods"

    ''' <summary>
    ''' Returns a string that is used for the application name.  If there
    ''' is a value in g_BetaVersionString then the beta information is
    ''' added to the About information.
    ''' </summary>
    ''' <returns>The resolved application name to use.</returns>
    ''' <remarks></remarks>
    Friend Shared Function GetResolvedApplicationName() As String
        ' An empty or Nothing beta string gives the bare product name. A beta string of "Beta 2"
        ' gives "<ProductName> (Beta 2)", and ReportException's fallback message text uses the
        ' same result.
        If String.IsNullOrEmpty(ApplicationGlobals.g_BetaVersionString) Then
            Return My.Application.Info.ProductName
        Else
            'if beta information is added to the About information in the product information area.
            Return My.Application.Info.ProductName & " (" & ApplicationGlobals.g_BetaVersionString & ")"
        End If
    End Function

    ''' <summary>
    ''' Gets the office 2007 skin from the application settings and applies the skin to the application.
    ''' </summary>
    ''' <remarks>All forms use these skin settings as opposed to using the default office 2007
    ''' color scheme provided by the control set.</remarks>
    Friend Shared Sub ApplySkinFromSettings()
        ' ColorScheme is a shared property of Office2007ColorTable, so this one assignment covers
        ' every control at once. A changed setting has no effect until this method runs again.
        Office2007ColorTable.ColorScheme = My.Settings.Office2007ColorScheme
    End Sub

    ''' <summary>
    ''' Loads information into the global registration manager for this product.
    ''' items.
    ''' </summary>
    ''' <remarks></remarks>
    Friend Shared Sub LoadRegistrationInformation()
        'create some bullet points to display on the about screen.  These will only display
        'if there is no current registration information.  They are other additional items that will
        'display once registration information is present.  The List(Of String) is sent to the 
        'registration manager.

        'create the registration manager here.  It is created only once during the startup
        'of the application using a single method.  If additional registration information is
        'required like bullet points, etc.. it is included here.  Shared methods located in
        'this class only are used to create and return the proper instance of the registration
        'manager class.
        Dim bulletPoints As New Generic.List(Of String)
        ' The list keeps this order when it is handed to the RegistrationManager below, so add or
        ' reorder lines here to change the unregistered bullet list.
        bulletPoints.Add("This message appears on startup and occasionally during use.")
        bulletPoints.Add("Saving, exporting, and synchronizing is disabled.")
        bulletPoints.Add("A trial version message will be placed on the bottom of every song book page.")

        'load the buy now Url.
        Dim buyNowUrl As String = My.Resources.ALTAVO_BuyNowUrl

        'create the registration information for the product.
        ApplicationGlobals.g_RegistrationInformation = New ApplicationFramework.Registration.RegistrationManager(
            "SolriTix",
            "ьΐ|èXdI5Oἓ",
            buyNowUrl,
            bulletPoints)
    End Sub

    ''' <summary>
    ''' Checks for a newer release using the version-file and setup URLs held in resources. The type
    ''' decides error handling: a Manual check reports failures to the user, and any other type
    ''' fails silently. A call made while the g_CheckingForUpdates flag is set does nothing.
    ''' </summary>
    Friend Shared Sub CheckForApplicationUpdates(type As ApplicationFramework.Misc.ApplicationUpdater.UpdateType)
        Try
            'read the resource values for the update information.
            Dim versionFileUrl As String = My.Resources.ALTAVO_VersionFileUrl
            ' Both resource reads sit inside the outer Try, so any failure here takes the same
            ' Manual-only reporting path as a failed check.
            Dim setupProgramUrl As String = My.Resources.ALTAVO_SetupProgramUrl

            'Create an application updater and check for an update.
            If Not ApplicationGlobals.g_CheckingForUpdates Then
                ' The flag is raised before the updater is built, so a call that arrives while
                ' this check is still running skips the check instead of starting a second
                ' updater.
                ApplicationGlobals.g_CheckingForUpdates = True
                Try
                    Dim updater As New ApplicationFramework.Misc.ApplicationUpdater(versionFileUrl, setupProgramUrl, type)
                    updater.CheckForUpdate()
                Finally
                    ' Finally clears the flag even when CheckForUpdate throws. Without it, one
                    ' failed check would block every later check for the rest of the session.
                    ApplicationGlobals.g_CheckingForUpdates = False
                End Try
            End If
        Catch ex As Exception
            'only display this message if the user specifically checked for updates, otherwise, the automatic check will
            'fail silently.
            If type = UpdateType.Manual Then
                ' This uses the Simple-display overload, so the user sees this message and title
                ' rather than the detailed exception view.
                ReportException(ex, "An error occurred while performing the application update.  If this problem persists you can update the application manually by downloading and installing the update from the vendor's web site.", "Application Update Problem.")
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Detailed-display overload. It shows the exception through ExceptionManager with the
    ''' registered user's name and email, an optional image of frm, and the data file attached if it
    ''' exists. Any failure while building or showing the report drops to a plain message box
    ''' instead of being raised to the caller.
    ''' </summary>
    Friend Shared Sub ReportException(ex As Exception, Optional frm As Form = Nothing, Optional dataFileNameAndPath As String = "")
        Try
            'create the exception manager using one of the various constructors.
            Dim manager As New ExceptionManager(ex, ApplicationGlobals.g_EventLogger, ExceptionManager.DisplayType.Detailed, ApplicationGlobals.g_RegistrationInformation.ApplicationUser.Name, ApplicationGlobals.g_RegistrationInformation.ApplicationUser.UserEmail)

            'if a valid form is sent to this method then get the diagnostic image for it.
            If Not frm Is Nothing Then
                ' GetFormImage captures frm so the report carries an image of the form at the time
                ' of the error. Passing Nothing simply leaves the image out.
                manager.FormImage = ApplicationFramework.ExceptionManagement.Utilities.GetFormImage(frm)
            End If

            'if a valid data filename and path has been specified then set the optional attachment to the exception manager.
            If Not String.IsNullOrEmpty(dataFileNameAndPath) Then
                ' A path that is given but does not exist is skipped quietly rather than failing
                ' the whole report.
                If My.Computer.FileSystem.FileExists(dataFileNameAndPath) Then
                    manager.OptionalAttachment = New Attachment(dataFileNameAndPath, "Current song book data file.")
                End If
            End If

            'add handlers for the email transmission events, these will be used to determine whether
            'the user can close the application or not.
            AddHandler manager.ProblemReportTransmissionStarted, AddressOf OnProblemReportTransmitting
            ' These handlers keep g_SendingEmail true while the report is sent. A new manager is
            ' created on every call, so each report gets its own pair of handlers.
            AddHandler manager.ProplemReportTransmissionComplete, AddressOf OnProblemReportTransmitted

            'show the exception information.
            manager.ShowMessage()
        Catch unhandledException As Exception
            'ignore errors when sending the bug report and display a modal message to the user.
            Dim sb As New StringBuilder
            ' The text carries only the Message of the reporting failure, not the original ex, so
            ' the user sees why the report could not be sent.
            sb.AppendLine("A problem has occured in " & Utilities.GetResolvedApplicationName() & " and an attempt to report the problem to " & My.Application.Info.CompanyName & " has failed.")
            sb.AppendLine()
            sb.AppendLine("The following is a brief description of the problem:")
            sb.AppendLine(unhandledException.Message)
            sb.AppendLine()
            sb.AppendLine("Please report this to " & My.Application.Info.CompanyName & " if this problem persists.")
            MessageBox.Show(sb.ToString(), "Unreportable Problem Occurred.", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Simple-display overload. It follows the same flow as the overload above, but the caller's
    ''' message and title go to ExceptionManager. The image, attachment, transmission handlers and
    ''' message-box fallback are identical, so a change to one overload usually belongs in both.
    ''' </summary>
    Friend Shared Sub ReportException(ex As Exception, message As String, title As String, Optional frm As Form = Nothing, Optional dataFileNameAndPath As String = "")
        Try
            'create the exception manager using one of the various constructors.
            Dim manager As New ExceptionManager(ex, ApplicationGlobals.g_EventLogger, ExceptionManager.DisplayType.Simple, ApplicationGlobals.g_RegistrationInformation.ApplicationUser.Name, ApplicationGlobals.g_RegistrationInformation.ApplicationUser.UserEmail, message, title)

            'if a valid form is sent to this method then get the diagnostic image for it.
            If Not frm Is Nothing Then
                manager.FormImage = ApplicationFramework.ExceptionManagement.Utilities.GetFormImage(frm)
            End If

            'if a valid data filename and path has been specified then set the optional attachment to the exception manager.
            If Not String.IsNullOrEmpty(dataFileNameAndPath) Then
                If My.Computer.FileSystem.FileExists(dataFileNameAndPath) Then
                    manager.OptionalAttachment = New Attachment(dataFileNameAndPath, "Current song book data file.")
                End If
            End If

            'add handlers for the email transmission events, these will be used to determine whether
            'the user can close the application or not.
            AddHandler manager.ProblemReportTransmissionStarted, AddressOf OnProblemReportTransmitting
            AddHandler manager.ProplemReportTransmissionComplete, AddressOf OnProblemReportTransmitted

            'show the exception information.
            manager.ShowMessage()
        Catch unhandledException As Exception
            'ignore errors when sending the bug report and display a modal message to the user.
            Dim sb As New StringBuilder
            sb.AppendLine("A problem has occured in " & Utilities.GetResolvedApplicationName() & " and an attempt to report the problem to " & My.Application.Info.CompanyName & " has failed.")
            sb.AppendLine()
            sb.AppendLine("The following is a brief description of the problem:")
            sb.AppendLine(unhandledException.Message)
            sb.AppendLine()
            sb.AppendLine("Please report this to " & My.Application.Info.CompanyName & " if this problem persists.")
            MessageBox.Show(sb.ToString(), "Unreportable Problem Occurred.", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Writes one event-log entry for each failed rename, with the old name, new name and status. A
    ''' single success entry is written only when no file failed, and an empty list counts as fully
    ''' successful.
    ''' </summary>
    Friend Shared Sub AddResultsToEventLog(ByVal results As List(Of ProcessedFile))
        Dim allSuccessful As Boolean = True

        For Each file As ProcessedFile In results
            If Not file.WasSuccessful Then
                ApplicationGlobals.g_EventLogger.AddEntry("RENAME UNSUCCESSFUL: FROM " & file.OldFileName & " TO " & file.NewFileName & " - REASON: " & file.Status)
                allSuccessful = False
            End If
        Next

        If allSuccessful Then
            ApplicationGlobals.g_EventLogger.AddEntry("File synchronization successful!")
        End If
    End Sub

    ''' <summary>
    ''' Returns the per-user copy of a data file in the application data folder, copying it from the
    ''' installation's DefaultDataFileFolderName folder the first time it is requested. An existing
    ''' user copy is always returned as is, so later changes to the installation file never replace
    ''' it.
    ''' </summary>
    Friend Shared Function GetResolvedDataFilePath(dataFilename As String) As String
        'create the user data file path in the app data directory for this file.
        Dim userDataFilePath As String = Path.Combine(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData, dataFilename)

        'create the installation location data file path for this file.
        Dim installationDataFilePath As String =
            Path.Combine(My.Application.Info.DirectoryPath & System.IO.Path.DirectorySeparatorChar & My.Settings.DefaultDataFileFolderName, dataFilename)

        'check to see if the user data file path exists, if so return it.
        If My.Computer.FileSystem.FileExists(userDataFilePath) Then
            Return userDataFilePath
        Else
            'the user data file does not exist, so copy the installation data file to the
            'user data file path.  The installation data file will always exist.
            My.Computer.FileSystem.CopyFile(installationDataFilePath, userDataFilePath, False)

            'return the user data file location.
            Return userDataFilePath
        End If
    End Function

    ''' <summary>
    ''' Shows the tips at startup.
    ''' </summary>
    ''' <remarks></remarks>
    Friend Shared Sub ShowTipsAtStartup(Optional forceTipDisplay As Boolean = False)
        'check to see if the show tips option is turned on.
        If (My.Settings.ShowTipsAtStartup OrElse forceTipDisplay) Then
            'create the tip manager.
            Using tipManager As New TipManager(GetResolvedDataFilePath(My.Settings.TipsFileName), TipDisplayMethod.Random)

                'set the manager to show the tips at startup.
                tipManager.ShowTipsAtStartup = My.Settings.ShowTipsAtStartup

                'show the next application tip.
                tipManager.ShowApplicationTip()

                'retrieve the settings.
                My.Settings.ShowTipsAtStartup = tipManager.ShowTipsAtStartup
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Saves the grid's current DisplayLayout to its per-grid XML file. A write failure is logged
    ''' and swallowed, so the caller never sees it.
    ''' </summary>
    Friend Shared Sub SaveUltraGridLayout(grid As UltraGrid)
        'create the file path to the layout file.
        Dim layoutFilePath As String = GetUltraGridLayoutFilePath(grid)

        Try
            grid.DisplayLayout.SaveAsXml(layoutFilePath)
        Catch ex As Exception
            ApplicationGlobals.g_EventLogger.AddExceptionInformation(ex, String.Format("An error occured while trying to save the layout for the '{0}' UltraGrid.)", grid.Name))
        End Try
    End Sub

    ''' <summary>
    ''' Restores a layout written by SaveUltraGridLayout. With no saved file the grid keeps its
    ''' current layout, and a load error is logged rather than raised.
    ''' </summary>
    Friend Shared Sub LoadUltraGridLayout(grid As UltraGrid)
        'create the file path to the layout file.
        Dim layoutFilePath As String = GetUltraGridLayoutFilePath(grid)

        Try
            If My.Computer.FileSystem.FileExists(layoutFilePath) Then
                grid.DisplayLayout.LoadFromXml(layoutFilePath)
            End If
        Catch ex As Exception
            ApplicationGlobals.g_EventLogger.AddExceptionInformation(ex, String.Format("An error occured while trying to load the layout for the '{0}' UltraGrid.)", grid.Name))
        End Try
    End Sub

    ''' <summary>
    ''' Builds "&lt;grid.Name&gt;.Layout.xml" in the user application data folder; for example, a
    ''' grid named SongsGrid maps to SongsGrid.Layout.xml. Grids that share a Name therefore share
    ''' one layout file.
    ''' </summary>
    Private Shared Function GetUltraGridLayoutFilePath(grid As UltraGrid) As String
        'get the layout filename.
        Dim layoutFilename As String = String.Format("{0}.Layout.xml", grid.Name)
        Dim fileName As String = System.IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData, layoutFilename)

        'return the filename.
        Return fileName
    End Function

    ''' <summary>
    ''' Sends every saved layout file to the Recycle Bin, so each grid keeps its current layout the
    ''' next time LoadUltraGridLayout runs. Grids already open are not changed. The *.Layout.xml
    ''' pattern matches the names written above.
    ''' </summary>
    Friend Shared Sub ResetUltraGridLayouts()
        For Each layoutFile As String In My.Computer.FileSystem.GetFiles(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData, FileIO.SearchOption.SearchTopLevelOnly, "*.Layout.xml")
            FileIO.FileSystem.DeleteFile(layoutFile, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)
        Next
    End Sub

    ''' <summary>
    ''' Returns the extensions to search from DefaultExtensions.csv, limited to the categories
    ''' switched on in settings.
    ''' </summary>
    Friend Shared Function GetResolvedFileExtensions() As String()
        'load the file extensions instance.
        Dim extensions As FileExtensions = FileExtensions.LoadFromCsv(GetResolvedDataFilePath("DefaultExtensions.csv"))

        'build the list of categories to search from the settings.
        Dim categories As New List(Of FileExtensionCategoryType)
        ' For example, with only SearchMusicFiles and SearchVideoFiles on, categories becomes {A,
        ' V} and only the extensions of those two categories are returned.
        If My.Settings.SearchKaraokeFiles Then categories.Add(FileExtensionCategoryType.Karaoke)
        If My.Settings.SearchMusicFiles Then categories.Add(FileExtensionCategoryType.Music)
        If My.Settings.SearchVideoFiles Then categories.Add(FileExtensionCategoryType.Video)
        If My.Settings.SearchOtherFiles Then categories.Add(FileExtensionCategoryType.Other)

        'if no categories were allowed then setup with default karaoke
        If categories.Count = 0 Then categories.Add(FileExtensionCategoryType.Karaoke)

        'get the file extensions based on the categories sent.
        Dim extensionCategories As FileExtensionCategoryType() = categories.ToArray
        ' The K fallback above means ToStringArray always receives at least one category, even
        ' when every search setting is off.
        Dim resolvedExtensions As String() = extensions.ToStringArray(extensionCategories)
        Return resolvedExtensions
    End Function

    ''' <summary>
    ''' Ignores the search settings and returns the extensions of all four categories, for callers
    ''' that must recognise any listed file type.
    ''' </summary>
    Friend Shared Function GetAllFileExtensions() As String()
        'load the file extensions instance.
        Dim extensions As FileExtensions = FileExtensions.LoadFromCsv(GetResolvedDataFilePath("DefaultExtensions.csv"))

        'get the file extensions based on the categories sent.
        Dim extensionCategories As FileExtensionCategoryType() =
            New FileExtensionCategoryType() {FileExtensionCategoryType.Karaoke, FileExtensionCategoryType.Music,
                                             FileExtensionCategoryType.Video, FileExtensionCategoryType.Other}
        Dim resolvedExtensions As String() = extensions.ToStringArray(extensionCategories)
        Return resolvedExtensions
    End Function

    ''' <summary>
    ''' Builds an open-file dialog filter with one entry for each non-empty category among K, A and
    ''' V, joined by |, followed by an All files entry. O gets no entry of its own. For example, if
    ''' A has no extensions but K and V do, the result is "K files|...|V files|...|All files|*.*".
    ''' </summary>
    Friend Shared Function GetFileDialogFilter() As String
        Dim sb As New StringBuilder
        Dim categories As FileExtensionCategoryType() =
            {FileExtensionCategoryType.Karaoke, FileExtensionCategoryType.Music, FileExtensionCategoryType.Video}
        For Each category As FileExtensionCategoryType In categories
            Dim resolvedFilter As String = GetFileDialogFilterByCategory(category)
            If String.IsNullOrEmpty(resolvedFilter) Then
                Continue For
            End If
            ' The separator goes only between entries, so the first non-empty category starts the
            ' string without a leading |.
            If sb.ToString().Length <> 0 Then
                sb.Append("|")
            End If
            sb.Append(resolvedFilter)
        Next
        ' The All files entry is appended unconditionally and always ends the filter.
        sb.Append("|All files|*.*")
        Return sb.ToString()
    End Function

    ''' <summary>
    ''' Returns one filter pair such as "A files|*.aaa; *.bbb", or an empty string when the category
    ''' has no extensions. It reloads DefaultExtensions.csv on every call, so GetFileDialogFilter
    ''' reads the file three times.
    ''' </summary>
    Private Shared Function GetFileDialogFilterByCategory(category As FileExtensionCategoryType) As String
        'get the filter for the category specified.
        'load the file extensions instance.
        Dim extensions As FileExtensions = FileExtensions.LoadFromCsv(GetResolvedDataFilePath("DefaultExtensions.csv"))

        'get the file extensions based on the category.
        Dim resolvedExtensions As String() = extensions.ToStringArray(category)

        If resolvedExtensions Is Nothing OrElse resolvedExtensions.Length = 0 Then
            Return String.Empty
        End If

        'create the string.
        Dim sb As New StringBuilder
        ' The label uses the enum member's name exactly as it stands.
        sb.AppendFormat("{0} files|", category.ToString())
        For Each fileExtension As String In resolvedExtensions
            ' Each extension is prefixed with "*." and followed by "; ". For example, with
            ' extensions aaa and bbb the builder holds "A files|*.aaa; *.bbb; ".
            sb.AppendFormat("*.{0}; ", fileExtension)
        Next

        'remove last semicolon.
        Dim rf As String = sb.ToString()
        ' Dropping the last two characters removes the trailing "; ", giving "A files|*.aaa;
        ' *.bbb". The empty check above guarantees at least one extension was written, so the
        ' string is always long enough to trim.
        Return rf.Substring(0, rf.Length - 2)
    End Function

    ''' <summary>
    ''' Raised when ExceptionManager starts sending a report. g_SendingEmail stays true until the
    ''' matching completion handler runs.
    ''' </summary>
    Friend Shared Sub OnProblemReportTransmitting(sender As Object, e As EventArgs)
        'the email is sending.
        ApplicationGlobals.g_SendingEmail = True
    End Sub

    ''' <summary>
    ''' Clears g_SendingEmail once the report has been sent, so code that checks the flag sees that
    ''' no report is in progress.
    ''' </summary>
    Friend Shared Sub OnProblemReportTransmitted(sender As Object, e As EventArgs)
        'the email is done sending.
        ApplicationGlobals.g_SendingEmail = False
    End Sub

#End Region

End Class
