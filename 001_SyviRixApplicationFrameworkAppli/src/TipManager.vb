Imports System.Windows.Forms
Imports SyviRix.ApplicationFramework.ApplicationTips.Forms
''' <summary>
''' Manages the display of the Application Tips to the user
''' </summary>
<CLSCompliant(True)> _
Public Class TipManager
    Implements IDisposable

    ''' <summary>
    ''' Written only through the XmlTipFileName setter, and it is the path that
    ''' ShowApplicationTip saves back to.
    ''' </summary>
    Private _XmlTipFileName As String

    ''' <summary>
    ''' Loaded once in the constructor and handed to every TipsForm the manager opens; set to
    ''' Nothing on Dispose.
    ''' </summary>
    Private _Data As TipsDataSet
    ''' <summary>
    ''' Defaults to True and changes only through the property or when the dialog closes with
    ''' OK.
    ''' </summary>
    Private _ShowTipsAtStartup As Boolean = True
    Private _DisplayMethod As TipDisplayMethod = TipDisplayMethod.Normal

    Private _DisposedValue As Boolean = False

    ''' <summary>
    ''' Creates a non-random tip manager.
    ''' </summary>
    ''' <param name="tipFileName">File name of the XML file containing the application tips.</param>
    ''' <remarks>The <see cref="DisplayMethod">Display Method</see> property will be set to <see cref="TipDisplayMethod.Normal">Normal</see>.</remarks>
    Public Sub New(ByVal tipFileName As String)
        MyBase.New()

        ' Assigning through the property runs its checks first, so an empty or missing path
        ' throws before any TipsDataSet is built.
        Me.XmlTipFileName = tipFileName

        'Build the data set
        _Data = New TipsDataSet(tipFileName)
    End Sub

    ''' <summary>
    ''' Creates a new tip manager.
    ''' </summary>
    ''' <param name="tipFileName">File name of the XML file containing the application tips.</param>
    ''' <param name="displayMethod">Sets the display method that will be used to determine which tip is shown to the user when the dialog is opened.</param>
    Public Sub New(ByVal tipFileName As String, ByVal displayMethod As TipDisplayMethod)
        ' Chaining runs validation and loading first; only then is the default Normal replaced
        ' by the given display method.
        Me.New(tipFileName)

        _DisplayMethod = displayMethod
    End Sub

    ''' <summary>
    ''' Gets or sets the name of the XML file.
    ''' </summary>
    ''' <value>The file name.</value>
    Public Property XmlTipFileName() As String
        Get
            Return _XmlTipFileName
        End Get
        Set(ByVal Value As String)
            ' An empty string is rejected too and is also reported as an
            ' ArgumentNullException.
            If String.IsNullOrEmpty(Value) Then
                Throw New ArgumentNullException("value")
            End If

            ' The check runs only when the path is assigned. Setting a new path later does not
            ' reload _Data, so it keeps the first file's tips, but later saves go to the new
            ' path.
            If My.Computer.FileSystem.FileExists(Value) = False Then
                Throw New ArgumentException(String.Format("{0} does not exist on the file system.", Value))
            End If

            _XmlTipFileName = Value
        End Set
    End Property

    ''' <summary>
    ''' Gets the typed data set used to manage application tips.
    ''' </summary>
    ''' <value>A <see cref="TipsDataSet">TipsDataSet</see>.</value>
    Public ReadOnly Property TipsData() As TipsDataSet
        Get
            ' Returns the held instance rather than a copy, and returns Nothing after Dispose.
            Return _Data
        End Get
    End Property

    ''' <summary>
    ''' Gets or sets a value indicating whether the tips should be shown at startup.
    ''' </summary>
    ''' <value><c>true</c> to show the tips at startup; otherwise, <c>false</c>.</value>
    Public Property ShowTipsAtStartup() As Boolean
        Get
            Return _ShowTipsAtStartup
        End Get
        Set(ByVal Value As Boolean)
            _ShowTipsAtStartup = Value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the method on how to display tips to the user when the application starts.
    ''' </summary>
    ''' <value>One of the enumeration values that specifies the method on how to display tips.</value>
    Public Property DisplayMethod() As TipDisplayMethod
        Get
            Return _DisplayMethod
        End Get
        Set(ByVal Value As TipDisplayMethod)
            _DisplayMethod = Value
        End Set
    End Property

    ''' <summary>
    ''' Displays an <see cref="Forms.TipsForm">Application Tips dialog box</see> to the user.
    ''' </summary>
    ''' <remarks>The dialog is shown modally.</remarks>
    Public Sub ShowApplicationTip()
        Using tipsForm As New TipsForm(_Data, _DisplayMethod)
            ' Seeds the dialog with the current setting so it can show and edit that choice.
            tipsForm.ShowTipsAtStartup = _ShowTipsAtStartup

            ' Only an OK result copies the startup choice back and saves. Any other result
            ' leaves _ShowTipsAtStartup unchanged and writes nothing to the file.
            If tipsForm.ShowDialog = DialogResult.OK Then
                'If the IsDisplayed flags are all marked as displayed then reset them
                If _Data.Tips.AllTipsDisplayed Then
                    ' Resetting happens before the save below, so the file is written with the
                    ' reset dates.
                    _Data.Tips.ResetLastDisplayedDates()
                End If

                _ShowTipsAtStartup = tipsForm.ShowTipsAtStartup

                'Save the data back into the XML file
                _Data.SaveToDisc(_XmlTipFileName)
            End If
        End Using
    End Sub

#Region " IDisposable Support "

    ''' <summary>
    ''' _Data is released only when disposing is True, but _XmlTipFileName is cleared either
    ''' way. The only call shown passes True.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not Me._DisposedValue Then
            If disposing Then
                _Data = Nothing
            End If
            _XmlTipFileName = String.Empty
        End If
        ' Set outside the If, so any call after the first does nothing.
        Me._DisposedValue = True
    End Sub

    ''' <summary>
    ''' Cleans up the object and releases resources.
    ''' </summary>
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        ' The class declares no finalizer. The call keeps the usual pattern in place for
        ' derived classes.
        GC.SuppressFinalize(Me)
    End Sub

#End Region
End Class
