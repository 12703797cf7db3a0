Imports System.Collections.Generic
Imports System.Net
Imports System.Text

Namespace Freedb

  ''' <summary>
  ''' A CDDB (freedb) client over HTTP. Each command is sent to http://site/~cddb/cddb.cgi with the
  ''' cmd, hello and proto parameters, and the server's three-digit code is handed back to the
  ''' caller. Connection and HTTP errors surface as System.Net.WebException.
  ''' </summary>
  Public Class FreedbHelper

#Region " Constants "

    Private Const DefaultSiteAddress As String = "freedb.freedb.org"
    Private Const CgiPath As String = "/~cddb/cddb.cgi"
    ''' <summary>
    ''' Level 6: UTF-8 text, with the DYEAR and DGENRE lines in read answers.
    ''' </summary>
    Private Const ProtocolLevel As Integer = 6

#End Region

#Region " Class Variables "

    Private _MainSite As New Site(DefaultSiteAddress)
    Private _UserName As String = String.Empty
    Private _Hostname As String = String.Empty
    Private _ClientName As String = String.Empty
    Private _Version As String = String.Empty

#End Region

#Region " Properties "

    ''' <summary>
    ''' The server every command goes to, e.g. "freedb.freedb.org" or "127.0.0.1:8880".
    ''' </summary>
    Public ReadOnly Property MainSite() As Site
      Get
        Return Me._MainSite
      End Get
    End Property

    ''' <summary>
    ''' The four words of the hello parameter: user, host, client name and client version.
    ''' </summary>
    Public Property UserName() As String
      Get
        Return Me._UserName
      End Get
      Set(ByVal value As String)
        Me._UserName = value
      End Set
    End Property

    Public Property Hostname() As String
      Get
        Return Me._Hostname
      End Get
      Set(ByVal value As String)
        Me._Hostname = value
      End Set
    End Property

    Public Property ClientName() As String
      Get
        Return Me._ClientName
      End Get
      Set(ByVal value As String)
        Me._ClientName = value
      End Set
    End Property

    Public Property Version() As String
      Get
        Return Me._Version
      End Get
      Set(ByVal value As String)
        Me._Version = value
      End Set
    End Property

#End Region

#Region " Public Methods "

    Public Sub SetDefaultSiteAddress(ByVal siteAddress As String)
      Me._MainSite = New Site(siteAddress)
    End Sub

    ''' <summary>
    ''' Sends "cddb query" with the drive's query string ("discid ntracks offsets... seconds").
    ''' Code 200 (one exact match) fills queryResult; 210 (several exact matches) and 211 (inexact
    ''' matches) fill queryResultsColl; any other code (202: no match) fills neither.
    ''' </summary>
    Public Function Query(ByVal querystring As String, ByRef queryResult As QueryResult, _
                          ByRef queryResultsColl As QueryResultCollection) As String
      Dim lines As List(Of String) = Me.SendCommand("cddb query " & querystring)
      Dim code As String = GetCode(lines(0))

      queryResult = Nothing
      queryResultsColl = Nothing
      Select Case code
        Case "200"
          queryResult = New QueryResult(code, lines(0).Substring(4))
        Case "210", "211"
          queryResultsColl = New QueryResultCollection
          For i As Integer = 1 To lines.Count - 1
            queryResultsColl.Add(New QueryResult(code, lines(i)))
          Next
      End Select

      Return code
    End Function

    ''' <summary>
    ''' Sends "cddb read" for the match's category and disc id. Code 210 fills cdEntry from the
    ''' xmcd record that follows; any other code (401: no such entry) leaves it Nothing.
    ''' </summary>
    Public Function Read(ByVal queryResult As QueryResult, ByRef cdEntry As CDEntry) As String
      Dim lines As List(Of String) = Me.SendCommand(String.Format("cddb read {0} {1}", queryResult.Category, queryResult.Discid))
      Dim code As String = GetCode(lines(0))

      cdEntry = Nothing
      If code = "210" Then
        cdEntry = New CDEntry(lines.GetRange(1, lines.Count - 1))
      End If

      Return code
    End Function

#End Region

#Region " Private Methods "

    ''' <summary>
    ''' Sends one command and returns the answer's lines: the status line first, then the data
    ''' lines of a multi-line answer without the terminating ".".
    ''' </summary>
    Private Function SendCommand(ByVal command As String) As List(Of String)
      Dim hello As String = String.Join(" ", New String() {HelloWord(Me._UserName), HelloWord(Me._Hostname), _
                                                          HelloWord(Me._ClientName), HelloWord(Me._Version)})
      Dim url As String = String.Format("http://{0}{1}?cmd={2}&hello={3}&proto={4}", _
                                        Me._MainSite.SiteAddress, CgiPath, Encode(command), Encode(hello), ProtocolLevel)
      Dim answer As String
      Using client As New WebClient
        client.Encoding = Encoding.UTF8
        answer = client.DownloadString(url)
      End Using

      Dim lines As New List(Of String)
      For Each line As String In answer.Replace(vbCr, String.Empty).Split(ControlChars.Lf)
        If line = "." Then Exit For
        lines.Add(line)
      Next
      Return lines
    End Function

    ''' <summary>
    ''' The hello parameter needs four words, so an empty one is sent as "unknown".
    ''' </summary>
    Private Shared Function HelloWord(ByVal value As String) As String
      If String.IsNullOrEmpty(value) Then Return "unknown"
      Return value
    End Function

    ''' <summary>
    ''' URL-encodes a parameter, with its spaces as "+" as the protocol writes them.
    ''' </summary>
    Private Shared Function Encode(ByVal value As String) As String
      Return Uri.EscapeDataString(value).Replace("%20", "+")
    End Function

    Private Shared Function GetCode(ByVal statusLine As String) As String
      Return statusLine.Trim.Split(" "c)(0)
    End Function

#End Region

  End Class

End Namespace
