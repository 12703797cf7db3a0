Imports SyviRix.ValbeTro.Data
Imports System.Text

''' <summary>
''' Reads a Siglos XML export on a background worker, converts it to this song book's data set
''' and merges it in, then raises SiglosImportComplete if that succeeded.
''' </summary>
<CLSCompliant(True)> _
Public Class SiglosImporter
    Implements IDisposable

    Friend Sub New(ByVal songBookData As SongBookDBDataSet)
        _SongBookData = songBookData
        ' The handlers are wired once per instance, and every BeginImportProcess call reuses
        ' the same worker.
        AddHandler _Worker.DoWork, AddressOf SiglosImporterBackgroundWorker_DoWork
        AddHandler _Worker.RunWorkerCompleted, AddressOf SiglosImporterBackgroundWorker_RunWorkerCompleted
    End Sub

    Private _SongBookData As SongBookDBDataSet
    Private _Disposed As Boolean = False
    Private _Worker As New ComponentModel.BackgroundWorker

    Friend Sub BeginImportProcess()
        Using importForm As New SiglosDataFileImportForm

            If importForm.ShowDialog() = DialogResult.OK Then
                ' The chosen file name becomes the worker's argument. RunWorkerAsync throws
                ' InvalidOperationException if an earlier import on this instance is still
                ' running.
                _Worker.RunWorkerAsync(importForm.SiglosDataFileName)
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Rewrites the file in place, removing every character from 0x00 to 0x08, from 0x0B to
    ''' 0x1F, and 0x7F. Tab and line feed survive, but carriage return (0x0D) falls in the
    ''' second range, so CRLF line ends become LF.
    ''' </summary>
    Public Shared Sub CheckAndFixInvalidCharactersInXmlFile(ByVal filename As String)
        Try
            Dim XmlString As New StringBuilder(My.Computer.FileSystem.ReadAllText(filename))
            Dim Reg As New System.Text.RegularExpressions.Regex("[\x00-\x08\x0B-\x1F\x7F]") 'The regular expression to find invalid characters

            Dim FixedXmlString As String = Reg.Replace(XmlString.ToString, String.Empty)
            My.Computer.FileSystem.WriteAllText(filename, FixedXmlString, False)
        Catch ex As Exception
            'Can ignore, invalid (or no) xml characters probably weren't found, or worse, an exception occured in my code
        End Try
    End Sub

    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me._Disposed Then
        End If
        Me._Disposed = True
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Overridable to these methods.
    ' Put cleanup code in Dispose(ByVal disposing As Boolean).
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

    ''' <summary>
    ''' Raised only after a successful merge, from the completion handler.
    ''' </summary>
    Public Event SiglosImportComplete(ByVal sender As Object, ByVal e As EventArgs)
    Private Sub OnSiglosImportComplete()
        Dim args As New EventArgs()
        RaiseEvent SiglosImportComplete(Me, args)
    End Sub

    ''' <summary>
    ''' Runs on a worker thread; any exception thrown here reaches RunWorkerCompleted as e.Error
    ''' instead of propagating.
    ''' </summary>
    Private Sub SiglosImporterBackgroundWorker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        Dim songDatabase As SiglosSongDatabase = New SiglosSongDatabase
        Try
            If My.Settings.CheckForInvalidCharactersDuringSiglosImport = True Then CheckAndFixInvalidCharactersInXmlFile(e.Argument.ToString)
            songDatabase.ReadXml(e.Argument.ToString, XmlReadMode.InferTypedSchema)

        Catch ex As System.Xml.XmlException
            ' The two known cases are recognised by message text and wrapped in
            ' InvalidOperationException, so the completion handler shows a plain message box
            ' instead of an exception report.
            If ex.Message.Contains("root level is invalid") Then
                Throw New InvalidOperationException("File was not a valid Siglos Karaoke Professional XML file.  You can ONLY import a valid XML file created when exporting song data from Siglos Karaoke Professional using this feature.", ex)
            ElseIf ex.Message.ToLower.Contains("invalid character") Then
                Throw New InvalidOperationException("This Siglos Professional XML file contains one ore more invalid characters which are preventing a successful import.  Try again selecting the option to check for invalid characters.", ex)
            Else
                Throw
            End If
        End Try
        ' Reached only when ReadXml succeeded.
        e.Result = songDatabase
    End Sub

    Private Sub SiglosImporterBackgroundWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
        If e.Error Is Nothing Then

            ' The result is converted to the song book schema with ids past the song book's
            ' highest, then DataSet.Merge adds it to the live song book.
            Dim siglosSongBook As SiglosSongDatabase = DirectCast(e.Result, SiglosSongDatabase)
            _SongBookData.Merge(siglosSongBook.ToSongBookDBDataSet(_SongBookData.Discs.GetMaxDiscID + 1, _SongBookData.Songs.GetMaxSongID + 1))
            OnSiglosImportComplete()
        Else
            ' The wait cursor is reset only on this error path.
            Application.UseWaitCursor = False
            If TypeOf e.Error Is InvalidOperationException Then
                MessageBox.Show(e.Error.Message, GetResolvedApplicationName(), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                Utilities.ReportException(e.Error)
            End If
        End If
    End Sub
End Class
