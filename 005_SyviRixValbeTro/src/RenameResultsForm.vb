''' <summary>
''' Dialog that shows a list of ProcessedFile entries in a grid. The constructor binds the list and
''' chooses the help topic. Load then applies the captions and column visibility for the current
''' Purpose.
''' </summary>
Friend Class RenameResultsForm

    ''' <summary>
    ''' SimultatedResults shows a confirmation preview with Proceed and Cancel. ActualResults shows
    ''' a report with OK only and a visible WasSuccessful column.
    ''' </summary>
    Friend Enum FormPurposeType
        SimultatedResults
        ActualResults
    End Enum

    ''' <summary>
    ''' The caller's list is bound directly through the binding source, so the grid shows whatever
    ''' entries the list holds.
    ''' </summary>
    Private _ProcessedFiles As List(Of SyviRix.FileProcessing.ProcessedFile)
    Private _Purpose As FormPurposeType

    ''' <summary>
    ''' InitializeComponent must run first, because SetDataSources uses the binding source it
    ''' creates.
    ''' </summary>
    Public Sub New(ByVal formPurpose As FormPurposeType, ByVal processedFiles As List(Of FileProcessing.ProcessedFile))

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _Purpose = formPurpose
        _ProcessedFiles = processedFiles

        SetDataSources()
        InitializeHelpProvider()

    End Sub

    ''' <summary>
    ''' Setting Purpose reconfigures the visible form at once, but the help keyword keeps the value
    ''' chosen in the constructor.
    ''' </summary>
    Public Property Purpose() As FormPurposeType
        Get
            Return _Purpose
        End Get
        Set(ByVal value As FormPurposeType)
            _Purpose = value
            ConfigureForm(_Purpose)
        End Set
    End Property

    Private Sub InitializeHelpProvider()
        With HelpProvider
            ' This replaces the designer's help keyword with a topic picked from the purpose
            ' passed to the constructor, looked up in the help file in the application folder.
            .HelpNamespace = System.IO.Path.Combine(My.Application.Info.DirectoryPath, My.Settings.HelpFileName)
            If _Purpose = FormPurposeType.SimultatedResults Then
                .SetHelpKeyword(Me, "processing_step3.htm")
            Else
                .SetHelpKeyword(Me, "processing_step4.htm")
            End If
        End With
    End Sub

    ''' <summary>
    ''' Called both from Load and from the Purpose setter, so it must work before and after the form
    ''' is shown. It looks up the grid column by its key, "WasSuccessful".
    ''' </summary>
    Private Sub ConfigureForm(ByVal purpose As FormPurposeType)
        If purpose = FormPurposeType.SimultatedResults Then
            Me.Text = "Confirm Results Before Processing"
            ProcessedFilesUltraGrid.DisplayLayout.Bands(0).Columns("WasSuccessful").Hidden = True
            processButton.Text = "&Proceed"
            resultsGroupBox.Text = "CONFIRM the New File Names are Correct:"
            CancelResultsButton.Enabled = True
        Else
            Me.Text = "File Processing Report"
            ProcessedFilesUltraGrid.DisplayLayout.Bands(0).Columns("WasSuccessful").Hidden = False
            processButton.Text = "&OK"
            resultsGroupBox.Text = "File Rename Results:"
            ' In report mode only OK can close the dialog through a button.
            CancelResultsButton.Enabled = False
        End If

    End Sub
    Private Sub SetDataSources()
        ProcessedFileBindingSource.DataSource = _ProcessedFiles
    End Sub
    ''' <summary>
    ''' The form stays open afterwards, so the preview list is still available if the user unlocks.
    ''' </summary>
    Private Sub ShowTrialVersionTeaserMessage()

        MessageBox.Show(GetTrialVersionTeaserMessage(), _
            String.Format("{0} Trial Version", My.Application.Info.ProductName), _
            MessageBoxButtons.OK, _
            MessageBoxIcon.Information)

        g_RegistrationInformation.ShowTrialVersionMessage()
    End Sub

    Private Function GetTrialVersionTeaserMessage() As String
        Dim displayMessage As New System.Text.StringBuilder()

        displayMessage.AppendFormat( _
            "{0} is operating in Trial Version mode.  The trial version is intended to show you how your files can be sychronized (renamed) using this preview, but the actual processing of your files is disabled.  Purchasing and applying an unlock code will remove this restriction.", _
                                     Utilities.GetResolvedApplicationName())
        displayMessage.AppendLine()
        displayMessage.AppendLine()
        displayMessage.AppendLine("Note: For your convenience, you can purchase a license, receive it instantly via email, unlock the software, and proceed with this processing without losing your work.")

        Return displayMessage.ToString()
    End Function

    ''' <summary>
    ''' Brings this dialog back to the front after a successful unlock. A second press of Proceed
    ''' then passes the trial check in processButton_Click.
    ''' </summary>
    Public Sub Unlocked(ByVal sender As Object, ByVal e As EventArgs)
        Me.Activate()
    End Sub
    ''' <summary>
    ''' Handlers attached here stay subscribed to the global SuccessfulUnlock event, because this
    ''' form never removes them.
    ''' </summary>
    Private Sub RenameResultsForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ConfigureForm(_Purpose)

        Me.Icon = My.Resources.ALTAVO_ApplicationIcon

        'Need to create an event handler to re-activate this form when the program is unlocked
        'Since you can leave the form open and process additional folders, etc.
        AddHandler g_RegistrationInformation.SuccessfulUnlock, AddressOf Unlocked

        'load grid settings
        Utilities.LoadUltraGridLayout(Me.ProcessedFilesUltraGrid)
    End Sub

    Private Sub RenameResultsForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        'save grid settings
        Utilities.SaveUltraGridLayout(Me.ProcessedFilesUltraGrid)
    End Sub

    Private Sub processButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles processButton.Click
        ' The trial check applies only to the preview. For example, a trial user in
        ' SimultatedResults mode gets a log entry and the teaser, and the dialog stays open with
        ' no DialogResult set. In ActualResults mode, OK always closes the dialog.
        If _Purpose = FormPurposeType.SimultatedResults AndAlso g_RegistrationInformation.ApplicationUser.IsInTrial Then
            ' No processing to be done from trial version
            g_EventLogger.AddEntry("File processing attempted from Trial Version.")
            Call ShowTrialVersionTeaserMessage()
        Else
            ' if it is the results screen or not in trial
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelResultsButton.Click
        ' The caller reads Cancel from the dialog result and must not run the renames.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
