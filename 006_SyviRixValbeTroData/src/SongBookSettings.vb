Partial Class SongBookSettings

#Region "Properties"

#End Region

#Region "Methods"

    ''' <summary>
    ''' Runs the parameterless constructor first, so the Settings table, with its Key and Value text
    ''' columns and its unique Key, exists before any rows are read into it.
    ''' </summary>
    Public Sub New(ByVal filePath As String)
        Me.New()
        Try
            ' IgnoreSchema skips the schema stored in the file and loads its rows into the table
            ' already built.
            Me.ReadXml(filePath, System.Data.XmlReadMode.IgnoreSchema)
            ' Marks every loaded row as unchanged.
            Me.AcceptChanges()
            Return
        Catch ex As Exception
            ' A missing or unreadable file reaches the caller as the original exception, and no
            ' object is returned.
            Throw
        End Try
    End Sub

    Public Sub ToFile(ByVal filePath As String)
        Try
            ' The schema is written ahead of the rows, but the loading constructor ignores it.
            Me.WriteXml(filePath, System.Data.XmlWriteMode.WriteSchema)
        Catch ex As Exception
            ' A failed write reaches the caller as the original exception.
            Throw
        End Try
    End Sub

    Partial Class SettingsDataTable


#Region "Properties"

#End Region

#Region "Methods"

        ''' <summary>
        ''' Returns a boolean value from the database
        ''' </summary>
        ''' <param name="setting">Key of the setting to be retrieved</param>
        ''' <param name="defaultValue">Returns this value if row does not exist</param>
        Public Function GetSettingValue(ByVal setting As String, ByVal defaultValue As Boolean) As Boolean
            Dim objSettingRow As SettingsRow
            ' FindByKey looks the key up through the table's unique Key column, so at most one row
            ' can match.
            objSettingRow = Me.FindByKey(setting)
            If Not objSettingRow Is Nothing Then
                ' A row whose Value is DBNull makes the Value getter throw StrongTypingException.
                Dim objValue As String = objSettingRow.Value.ToString
                Dim bResult As Boolean = defaultValue
                ' TryParse accepts "True" or "false" in any letter case and sets bResult to False
                ' when it fails. That is why the default is restored on the next line: a stored
                ' "yes" with a default of True returns True and rewrites the row as "True".
                If Not Boolean.TryParse(objValue, bResult) Then
                    bResult = defaultValue
                    objSettingRow.Value = defaultValue.ToString
                    ' AcceptChanges commits every pending change in the table, including edits
                    ' made earlier by SaveSetting, not only this row.
                    Me.AcceptChanges()
                End If
                Return bResult
            Else
                ' The key is absent here, so adding the row cannot break the unique Key
                ' constraint, and the default is stored as text for the next read.
                Dim negSetting As SongBookSettings.SettingsRow = Me.NewSettingsRow
                negSetting.Key = setting
                negSetting.Value = defaultValue.ToString
                Me.AddSettingsRow(negSetting)
                Me.AcceptChanges()
                Return defaultValue
            End If
        End Function
        ''' <summary>
        ''' Returns an integer value from the database
        ''' </summary>
        ''' <param name="setting">Key of the setting to be retrieved</param>
        ''' <param name="defaultValue">Returns this value if row does not exist</param>
        Public Function GetSettingValue(ByVal setting As String, ByVal defaultValue As Integer) As Integer
            Dim objSettingRow As SettingsRow
            objSettingRow = Me.FindByKey(setting)
            If Not objSettingRow Is Nothing Then
                Dim objValue As String = objSettingRow.Value.ToString
                Dim nResult As Integer = defaultValue
                ' TryParse follows the current culture. "12" gives 12, but "12.5" fails, leaves 0,
                ' and is replaced by the default.
                If Not Integer.TryParse(objValue, nResult) Then
                    nResult = defaultValue
                    objSettingRow.Value = defaultValue.ToString
                    Me.AcceptChanges()
                End If
                Return nResult
            Else
                Dim negSetting As SongBookSettings.SettingsRow = Me.NewSettingsRow
                negSetting.Key = setting
                negSetting.Value = defaultValue.ToString
                Me.AddSettingsRow(negSetting)
                Me.AcceptChanges()
                Return defaultValue
            End If
        End Function
        ''' <summary>
        ''' Returns a date value from the database
        ''' </summary>
        ''' <param name="setting">Key of the setting to be retrieved</param>
        ''' <param name="defaultValue">Returns this value if row does not exist</param>
        Public Function GetSettingValue(ByVal setting As String, ByVal defaultValue As Date) As Date
            Dim objSettingRow As SettingsRow
            objSettingRow = Me.FindByKey(setting)
            If Not objSettingRow Is Nothing Then
                Dim objValue As String = objSettingRow.Value.ToString
                Dim dResult As Date = defaultValue
                ' The default is stored with the current culture's date format. A value saved
                ' under one culture may fail to parse under another and is then overwritten with
                ' the default.
                If Not Date.TryParse(objValue, dResult) Then
                    dResult = defaultValue
                    objSettingRow.Value = defaultValue.ToString
                    Me.AcceptChanges()
                End If
                Return dResult
            Else
                Dim negSetting As SongBookSettings.SettingsRow = Me.NewSettingsRow
                negSetting.Key = setting
                negSetting.Value = defaultValue.ToString
                Me.AddSettingsRow(negSetting)
                Me.AcceptChanges()
                Return defaultValue
            End If
        End Function
        ''' <summary>
        ''' Returns a string value from the database
        ''' </summary>
        ''' <param name="setting">Key of the setting to be retrieved</param>
        ''' <param name="defaultValue">Returns this value if row does not exist</param>
        Public Function GetSettingValue(ByVal setting As String, ByVal defaultValue As String) As String
            Dim objSettingRow As SettingsRow
            objSettingRow = Me.FindByKey(setting)
            If Not objSettingRow Is Nothing Then
                Dim objResult As String = objSettingRow.Value.ToString
                ' An empty stored value counts as missing, so this getter can never return an
                ' empty string while the default is non-empty.
                If String.IsNullOrEmpty(objResult) Then
                    objResult = defaultValue
                    objSettingRow.Value = objResult
                    Me.AcceptChanges()
                End If
                Return objResult
            Else
                Dim negSetting As SongBookSettings.SettingsRow = Me.NewSettingsRow
                negSetting.Key = setting
                negSetting.Value = defaultValue.ToString
                Me.AddSettingsRow(negSetting)
                Me.AcceptChanges()
                Return defaultValue
            End If
        End Function

        ''' <summary>
        ''' Writes or overwrites the value without AcceptChanges, so the change stays pending until
        ''' a GetSettingValue call commits the table.
        ''' </summary>
        Public Sub SaveSetting(ByVal key As String, ByVal value As String)
            Dim objSettingRow As SettingsRow
            objSettingRow = Me.FindByKey(key)
            If Not objSettingRow Is Nothing Then
                objSettingRow.Value = value
            Else
                Dim negSetting As SongBookSettings.SettingsRow = Me.NewSettingsRow
                negSetting.Key = key
                negSetting.Value = value
                Me.AddSettingsRow(negSetting)
            End If
        End Sub

        Public Function RetrieveSetting(ByVal key As String) As String
            ' Scans every row in order, unlike FindByKey. A missing key returns Nothing and,
            ' unlike GetSettingValue, adds no row.
            For Each row As DataRow In Me
                If row.Item("Key") = key Then
                    Dim result As String = CStr(row.Item("Value"))
                    Return result
                End If
            Next
            Return Nothing
        End Function

#End Region

    End Class

#End Region

End Class
