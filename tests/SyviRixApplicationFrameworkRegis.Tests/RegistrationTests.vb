' Tests RegistrationManager and RegistrationUtilities for a user who was never registered. Each
' manager gets an application key made unique with a GUID. The manager opens dialogs modally: the
' trial notice while it is being constructed, and the unlock form with its refusal message.
' OnEachForm answers these with a Windows Forms timer that posts one action to each new top form.
' NewManager wraps construction, so each test starts from a manager whose notice has been closed,
' and it can optionally read the notice before closing it.
Imports System.Windows.Forms
Imports SyviRix.ApplicationFramework.Registration

Public Class RegistrationTests

    ''' <summary>
    ''' The trial notice shows these limitations; the first test expects Limitations(0) in
    ''' Restriction1Label.
    ''' </summary>
    Private Shared ReadOnly Limitations As New List(Of String) From {"Saving is disabled.", "Exporting is disabled.", "A trial footer is printed."}

    ''' <summary>
    ''' Acts once on each form that comes on top (message boxes included), from the message loop,
    ''' so that an action which opens a modal box doesn't keep that box from being handled.
    ''' </summary>
    Private Shared Function OnEachForm(ByVal act As Action(Of Form)) As Timer
        ' The same polling as OnEachForm in the exception tests, kept private here. It handles
        ' each visible top form once and posts the action, so the timer keeps running inside a
        ' modal box that the action opens.
        Dim handled As New HashSet(Of Form)
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               If Application.OpenForms.Count = 0 Then Return
                               Dim top As Form = Application.OpenForms(Application.OpenForms.Count - 1)
                               If top.Visible AndAlso handled.Add(top) Then top.BeginInvoke(act, top)
                           End Sub
        t.Start()
        Return t
    End Function

    ''' <summary>
    ''' A manager for a user that nothing was ever registered for; its trial notice is closed.
    ''' </summary>
    Private Shared Function NewManager(Optional ByVal notice As Action(Of Form) = Nothing) As RegistrationManager
        ' The timer has to be running before the constructor, because the notice is shown while
        ' the constructor runs. The optional notice action reads the form before it is closed.
        Using OnEachForm(Sub(f)
                             If notice IsNot Nothing Then notice(f)
                             f.Close()
                         End Sub)
            ' A new GUID in the key gives every call a user with no registration.
            Return New RegistrationManager("SyviRixRegistrationTests\" & Guid.NewGuid().ToString(), "test code", "http://127.0.0.1/buy", Limitations)
        End Using
    End Function

    <Fact>
    Public Sub FreshUserIsInTrialAndSeesTheTrialNotice()
        Dim shown As String = Nothing
        ' The action casts the form to TrialMessageForm, so the notice must be the only form that
        ' comes on top here.
        Dim manager As RegistrationManager = NewManager(Sub(f) shown = CType(f, TrialMessageForm).Restriction1Label.Text)

        Assert.Equal(Limitations(0), shown)
        Assert.True(manager.ApplicationUser.IsInTrial)
        Assert.False(manager.ApplicationUser.IsRegistered)
    End Sub

    <Fact>
    Public Sub IsValidRegistrationRefusesWrongSerialEmptyNameAndEmptySerial()
        ' No manager is built here, so no trial notice appears. The global is set directly so that
        ' IsValidRegistration has application information to check against.
        AssemblyDeclarations.g_MyApplicationInformation = New ApplicationInformation("SyviRixRegistrationTests\" & Guid.NewGuid().ToString(), "test code", "", Limitations)

        ' A well-formed serial that doesn't fit the name is refused, as are an empty name and an
        ' empty serial.
        Assert.False(RegistrationUtilities.IsValidRegistration("Jane Doe", "0123-4567-89AB-CDEF"))
        Assert.False(RegistrationUtilities.IsValidRegistration("", "0123-4567-89AB-CDEF"))
        Assert.False(RegistrationUtilities.IsValidRegistration("Jane Doe", ""))
    End Sub

    <Fact>
    Public Sub UnlockFormRefusesWrongCodeAndUserStaysInTrial()
        Dim manager As RegistrationManager = NewManager()
        Dim captions As New List(Of String)
        Dim codeLeft As String = Nothing

        Using OnEachForm(Sub(f)
                             Dim unlock As UnlockForm = TryCast(f, UnlockForm)
                             ' Any form other than UnlockForm, here the refusal message box, only
                             ' has its caption noted before it is closed.
                             If unlock Is Nothing Then
                                 captions.Add(f.Text)
                             Else
                                 unlock.NameTextBox.Text = "Jane Doe"
                                 unlock.UnlockCodeTextBox.Text = "0123-4567-89AB-CDEF"
                                 ' The action was posted, so PerformClick can return after a later
                                 ' tick has closed the refusal box. The code box is read only
                                 ' then, and it is expected to be empty.
                                 unlock.UnlockButton.PerformClick()
                                 codeLeft = unlock.UnlockCodeTextBox.Text
                             End If
                             f.Close()
                         End Sub)
            manager.ShowUnlockForm()
        End Using

        Assert.Contains("Invalid Registration Information", captions)
        Assert.Equal("", codeLeft)
        Assert.True(manager.ApplicationUser.IsInTrial)
        Assert.False(manager.ApplicationUser.IsRegistered)
    End Sub

    <Fact>
    Public Sub UpdateUserEmailRefusesAddressWithoutAt()
        Dim manager As RegistrationManager = NewManager()

        ' The address has no '@', so ArgumentException is expected.
        Assert.Throws(Of ArgumentException)(Sub() manager.UpdateUserEmail("jane.example.com"))
    End Sub

End Class
