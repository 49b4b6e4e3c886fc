Imports System.Data
Imports System.Data.OleDb
Imports System.io

''' <summary>
''' Holds one channel's details, loaded from the user database, and runs the per-user preset and
''' blocked-channel operations. Each method creates its own objDatabaseAccess. Logins are matched
''' case-insensitively by upper-casing both sides.
''' </summary>
Public Class objChannel
    'Declare module level variables
    Dim intChannel As Integer           'Contains the Channel_ID value
    ''' <summary>
    ''' Shared by RetrieveChannelDetails, DetermineChannelFilteringStatus and DetermineNameDesc. The
    ''' other methods declare a local strSQL that hides this one.
    ''' </summary>
    Dim strSQL As String                'Contains the SQL string to be used with the corresponding object
    Dim strName As String               'Contains the Channel Name value
    Dim strCategory As String           'Contains the Category Name value
    Dim strDescription As String        'Contains the program description (if any) for this channel
    Dim blnExplicit As Boolean          'Contains the XL Channel value
    Dim blnBlocked As Boolean           'Contains the Blocked Channel (True/False) status
    Dim strEmail As String              'Contains the channel's email address (if any)
    ''' <summary>
    ''' The delete, reposition and lookup methods overwrite this with the helper's ErrorMsg, so it
    ''' holds only the latest of those results.
    ''' </summary>
    Dim strErrorMsg As String           'Container for error messages

    'overload the constructor to either accept or not accept a numeric value representing the channel ID
    Public Sub New()
        'default constructor
    End Sub

    ''' <summary>
    ''' Loads the channel at once. A database error shows a message box from inside the constructor
    ''' and leaves every property at its default.
    ''' </summary>
    Public Sub New(ByVal intCh As Integer)
        'constructor with supplied ChannelID
        Call RetrieveChannelDetails(intCh)
    End Sub

    Public Function AddToPresets(ByVal intCh As Integer, ByVal strLogin As String) As Integer
        'accepts the channel ID and login ID of the record to be added, writes to the database
        'and returns success (0) or one of three possible failures (109 (full), 104 (already a preset)
        'or 103 (sql error))
        Dim objDBA As New objDatabaseAccess      'Local database object
        Dim ds As DataSet           'Declare the local result set
        Dim intPositions As Integer 'Number of total presets stored for this user
        Dim strSQL As String        'Contains the current SQL string being executed

        strSQL = "SELECT MAX(Preset_Position) AS maxpreset" & _
                 " FROM xmodUserPresets" & _
                 " WHERE UCase(Login_ID)='" & strLogin.ToUpper.Replace("'", "''") & "'"
        ' RetrieveRecords and ExecuteQuery close the connection after every call, so only the
        ' first query uses this connection. Each later query reopens its own.
        objDBA.OpenDatabase()                           'Open the database connection
        ds = objDBA.RetrieveRecords(strSQL)             'Call the RetrieveRecords function

        If ds.Tables(0).Rows.Count > 0 Then
            ' MAX over no rows still returns one row holding a null, and its ToString is "". So a
            ' user with no presets counts as 0.
            If ds.Tables(0).Rows(0).Item("maxpreset").ToString.Trim = "" Then
                intPositions = 0
            Else
                intPositions = CInt(ds.Tables(0).Rows(0).Item("maxpreset").ToString)
            End If

        Else
            intPositions = 0
        End If

        ' Fullness is judged from the highest position in use, not the number of rows. A highest
        ' position of 30 still allows an add. A highest of 31 returns 109 even if lower positions
        ' are free.
        If intPositions > 30 Then                       'List full
            AddToPresets = 109
        Else                                            'Space is available to add record
            'First, determine if record to be added is already a preset for this user
            strSQL = "SELECT COUNT(Login_ID) FROM xmodUserPresets" & _
                     " WHERE UCase(Login_ID)='" & strLogin.ToUpper.Replace("'", "''") & "'" & _
                     "       AND Channel_ID=" & intCh.ToString

            ds.Clear()                              'Clear the contents of the current data set
            ds = objDBA.RetrieveRecords(strSQL)     'Re-create the new set
            ' COUNT always yields exactly one row, so Rows(0) exists. Any count other than "0"
            ' means this channel is already stored for this user.
            If ds.Tables(0).Rows(0)(0).ToString <> "0" Then 'Record is already a preset for this user
                ds.Dispose()
                Return 104
            End If

            'Get the lowest available presets number
            Dim intTmp As Integer = 0
            ' Zero means no position has been chosen yet, since positions start at 1.
            Dim intPrsts As Integer = 0
            strSQL = "SELECT Preset_Position FROM xmodUserPresets" & _
                     " WHERE UCase(Login_ID)='" & strLogin.ToUpper.Replace("'", "''") & "'" & _
                     " ORDER BY Preset_Position"
            ds.Clear()                              'Clear the contents of the current data set
            ds = objDBA.RetrieveRecords(strSQL)     'Re-create the new set
            If ds.Tables(0).Rows.Count = 0 Then
                intPrsts = 1
            Else
                ' Rows arrive in ascending order, and intTmp tracks the unbroken run 1, 2, 3 and
                ' so on. Example: positions 1, 2, 3 leave intTmp at 3 and intPrsts at 0, so the
                ' new preset gets 4.
                For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                    If CInt(ds.Tables(0).Rows(i).Item("Preset_Position").ToString) = intTmp + 1 Then
                        intTmp = CInt(ds.Tables(0).Rows(i).Item("Preset_Position").ToString)
                    Else
                        intPrsts = intTmp + 1
                        Exit For
                    End If
                Next
                If intPrsts = 0 Then intPrsts = intTmp + 1
            End If

            'item does not exist, so now we can add it
            strSQL = "INSERT INTO xmodUserPresets (Login_ID, Channel_ID, Preset_Position)" & _
                     " VALUES ('" & strLogin.Replace("'", "''") & "'," & _
                                intCh.ToString & "," & _
                                intPrsts & ")"
            ' The login is stored in the case it was given. Lookups upper-case both sides, so
            ' later calls in a different case still find the row. ExecuteQuery reports failure
            ' only through ErrorMsg, never by exception, so the test below is the only check.
            objDBA.ExecuteQuery(strSQL)             'Add the record to the table
            'Confirm record addition
            If objDBA.ErrorMsg.Length > 0 Then      'An error has occured
                ds.Dispose()
                Return 103
            Else                                    'Add operation successful!
                AddToPresets = 0
            End If
        End If

        'Release all resources from RAM before exiting
        ds.Dispose()
        objDBA = Nothing

    End Function

    Public Function DeleteFromPresets(ByVal intPos As Integer, ByVal strLogin As String) As Integer
        'Accepts the preset position and login ID of the record to be deleted, deletes from the database
        'and returns success (0) or failure (200)
        Dim objDBA As New objDatabaseAccess     'Local DB access object
        Dim strSQL As String        'Contains the current SQL string being executed

        objDBA.OpenDatabase()
        strSQL = "DELETE FROM xmodUserPresets" & _
                 " WHERE Preset_Position=" & intPos.ToString & _
                 " AND UCase(Login_ID)='" & strLogin.ToUpper.Replace("'", "''") & "'"

        ' A position with no matching row deletes nothing and still returns 0. Only a database
        ' error gives 200.
        objDBA.ExecuteQuery(strSQL)             'Delete the record from the table
        strErrorMsg = objDBA.ErrorMsg           'Test for existence of an error flag
        If strErrorMsg.Length > 0 Then          'An error has occured
            objDBA = Nothing                    'Release object from RAM
            Return 200                          'Let's get the heck outta here!
        Else
            DeleteFromPresets = 0               'Delete operation successful!
        End If
        objDBA = Nothing                        'Release object

    End Function

    Public Function RepositionPreset(ByVal intOld As Integer, ByVal intNew As Integer, ByVal strLogin As String) As Integer
        'Accepts the Preset_Position of the record to be moved and the requested new position,
        'determines if a record already exists at the new position, and if not, changes the position.
        'Returns success (0) or failure (170 - position taken, 171 - SQL error)
        Dim objDBA As New objDatabaseAccess     'Local database object
        Dim ds As DataSet           'Declare the local result set
        Dim strSQL As String = ""   'Contains the current SQL string being executed
        Dim intReturn As Integer    'Container for the number to be returned by this function

        objDBA.OpenDatabase()
        strSQL = "SELECT COUNT(Preset_Position) As thisCount" & _
                 "   FROM xmodUserPresets" & _
                 "   WHERE UCase(Login_ID)='" & strLogin.ToUpper.Replace("'", "''") & "'" & _
                 "       AND Preset_Position=" & intNew.ToString
        ds = objDBA.RetrieveRecords(strSQL)
        If ds.Tables(0).Rows.Count > 0 Then
            ' The target is checked before moving. If intNew equals intOld, the position counts as
            ' taken and 170 is returned. If intOld has no row, nothing is updated and 0 is
            ' returned.
            If CInt(ds.Tables(0).Rows(0).Item("thisCount").ToString) = 0 Then
                strSQL = "UPDATE xmodUserPresets" & _
                         " SET Preset_Position=" & intNew.ToString & _
                         " WHERE Preset_Position=" & intOld.ToString & _
                         " AND UCase(Login_ID)='" & strLogin.ToUpper.Replace("'", "''") & "'"
                objDBA.ExecuteQuery(strSQL)
                strErrorMsg = objDBA.ErrorMsg           'Test for existence of an error flag
                If strErrorMsg.Length > 0 Then          'An error has occured
                    objDBA = Nothing                    'Release object from RAM
                    intReturn = 171
                Else
                    intReturn = 0
                End If
            Else
                intReturn = 170
            End If

        End If

        If ds IsNot Nothing Then ds.Dispose()
        objDBA = Nothing

        Return intReturn

    End Function

    Private Sub RetrieveChannelDetails(ByVal intCh As Integer)
        'Accepts the channel ID of the record to be reviewed, and populates the correct properties
        'based on the information returned by the SQL query
        Dim objDBA As New objDatabaseAccess     'Local database access object
        Dim ds As DataSet           'Declare the local result set

        ' The inner join drops channels whose Category_ID has no match in xmodCategories. Rows(0)
        ' is read below without a count check, so the channel must exist and have a matching
        ' category.
        strSQL = "SELECT a.Channel_Name, b.Category_Name, a.Channel_Description, a.XL_Channel, a.Email_Address" & _
                 " FROM xmodChannels a" & _
                 " INNER JOIN xmodCategories b" & _
                 " ON a.Category_ID = b.Category_ID" & _
                 " WHERE a.Channel_ID=" & intCh.ToString

        objDBA.OpenDatabase()                           'Open the database connection
        ds = objDBA.RetrieveRecords(strSQL)             'Call the RetrieveRecords function
        strErrorMsg = objDBA.ErrorMsg
        ' On error the properties, ChannelID included, keep the values of the last successful
        ' load.
        If strErrorMsg <> "" Then                       'Exception noted
            MessageBox.Show("Error: " & strErrorMsg, "Class Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' intChannel is set only after a successful query, so ChannelID reports the last channel
        ' actually loaded.
        intChannel = intCh                              'Then set the properties for thos processed values
        strName = ds.Tables(0).Rows(0).Item("Channel_Name").ToString
        ' Double quotes in the stored name become single quotes, so ChannelName never contains a
        ' double quote.
        strName = strName.Replace("""", "'")
        strCategory = ds.Tables(0).Rows(0).Item("Category_Name").ToString
        strDescription = ds.Tables(0).Rows(0).Item("Channel_Description").ToString
        ' XL_Channel must hold a number, because a null reads as "" and CInt then fails. Only 1
        ' marks the channel explicit; any other value does not.
        If CInt(ds.Tables(0).Rows(0).Item("XL_Channel").ToString) = 1 Then   'Explicit content channel
            blnExplicit = True
        Else
            blnExplicit = False
        End If

        ' A null address reads as "" through ToString, so for a loaded channel EmailAddress is ""
        ' rather than Nothing.
        strEmail = IIf(ds.Tables(0).Rows(0).Item("Email_Address").ToString.Length > 0, _
                                ds.Tables(0).Rows(0).Item("Email_Address").ToString, "").ToString

        'Release all objects from RAM before exiting
        ds.Dispose()
        objDBA = Nothing

    End Sub

    Public Sub RefreshChannelData(ByVal intCh As Integer)
        'Provides a method to refresh the values retrieved by the instantiation of this object using an
        'existing object
        Call RetrieveChannelDetails(intCh)
    End Sub

    Private Sub DetermineChannelFilteringStatus(ByVal intCh As Integer, ByVal strlogin As String)
        'Accepts the channel ID and login and determines whether the channel has been blocked for this
        'particular user.
        Dim objDBA As New objDatabaseAccess     'Local database access object
        Dim ds As DataSet = Nothing       'Declare the local result set

        strSQL = "SELECT Channel_ID FROM xmodBlockedChannels" & _
                 " WHERE UCase(Login_ID)='" & strlogin.ToUpper.Replace("'", "''") & "'" & _
                 "       AND Channel_ID=" & intCh.ToString

        objDBA.OpenDatabase()                           'Open the database connection
        ds = objDBA.RetrieveRecords(strSQL)             'Call the RetrieveRecords function
        strErrorMsg = objDBA.ErrorMsg
        If strErrorMsg <> "" Then                       'Exception noted
            MessageBox.Show("Error: " & strErrorMsg, "Class Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        ' The channel counts as blocked when at least one row exists for this user and channel.
        If ds.Tables(0).Rows.Count > 0 Then
            blnBlocked = True
        Else
            blnBlocked = False
        End If

        ds.Dispose()
        objDBA = Nothing                                'Free up the object from RAM

    End Sub

    Public Function AddToBlockedChannelsList(ByVal intCh As Integer, ByVal strLogin As String) As Integer
        'Accepts the channel ID and the login ID of the current user, attempts to add the record to the
        'database, and returns success (0) or failure (151 - already exists, 150 - SQL error)
        Dim objDBA As New objDatabaseAccess     'Local database object
        Dim ds As DataSet         'Declare the local result set
        Dim strSQL As String      'Contains the current SQL string being executed

        objDBA.OpenDatabase()                        'Open the database connection
        'First, test for existence of record
        strSQL = "SELECT Channel_ID FROM xmodBlockedChannels" & _
                 " WHERE UCase(Login_ID)='" & strLogin.ToUpper.Replace("'", "''") & "'" & _
                 "       AND Channel_ID=" & intCh.ToString
        ds = objDBA.RetrieveRecords(strSQL)

        ' The existence check keeps this method from writing a second row for the same user and
        ' channel. A repeat returns 151 without writing.
        If ds.Tables(0).Rows.Count > 0 Then          'Record exists
            ds.Dispose()                             'Release result set from RAM
            Return 151                               'Stop right here...call the skyhook, beam me outta here!
        End If                                       'Nothing else to see, etcy-bitsy

        'Record does not exist, so we can add it, if we want to that is ;)
        strSQL = "INSERT INTO xmodBlockedChannels (Login_ID, Channel_ID)" & _
                 " VALUES ('" & strLogin.Replace("'", "''") & "'," & intCh.ToString & ")"
        ' ExecuteQuery catches its own exceptions, so ErrorMsg is the only sign of a failed
        ' insert.
        objDBA.ExecuteQuery(strSQL)             'Add the record to the table
        'Confirm record addition
        If objDBA.ErrorMsg.Length > 0 Then      'An error has occured
            ds.Dispose()
            Return 150
        Else                                    'Add operation successful!
            AddToBlockedChannelsList = 0
        End If

        'Release all resources from RAM before exiting
        ds.Dispose()
        objDBA = Nothing

    End Function

    Public Function DeleteFromBlockedChannels(ByVal strChannelIDs As String, ByVal strLogin As String) As Integer
        'Accepts a string of comma delimited Channel_ID values, reads each and deletes from the database
        'and returns success (0) or failure (160 flag)
        Dim objDBA As New objDatabaseAccess     'Local DB access object
        Dim strSQL As String      'Contains the current SQL string being executed
        Dim intChID As Integer
        Dim intPos1 As Integer    'Starting point (position) in strChannelIDs
        Dim intPos2 As Integer    'Ending point (position) in strChannelIDs

        objDBA.OpenDatabase()

        ' Only items followed by a comma are processed, so the list must end with one. Example:
        ' "5,12," deletes 5 and 12, but "5,12" deletes only 5. An empty or non-numeric item makes
        ' CInt throw.
        intPos1 = 0                     'Initialize the start point at the first character in the string
        intPos2 = InStr(intPos1 + 1, strChannelIDs, ",")  'Find the first comma

        While intPos2 > 0
            ' intPos1 is the previous comma, or 0 at the start. The item runs from the next
            ' character up to the current comma. For "5,12," the second pass has commas at 2 and 5
            ' and reads Mid(strChannelIDs, 3, 2) = "12".
            intChID = CInt(Mid(strChannelIDs, intPos1 + 1, intPos2 - intPos1 - 1))  'pull substring from string
            strSQL = "DELETE FROM xmodBlockedChannels" & _
                     " WHERE Channel_ID=" & intChID & _
                     " AND UCase(Login_ID)='" & strLogin.ToUpper.Replace("'", "''") & "'"

            objDBA.ExecuteQuery(strSQL)             'Delete the record from the table
            strErrorMsg = objDBA.ErrorMsg           'Test for existence of an error flag
            ' Deletes done before a failure stay done. The method returns 160 at the first failing
            ' ID.
            If strErrorMsg.Length > 0 Then          'An error has occured
                objDBA = Nothing                    'Release object from RAM
                Return 160                          'Let's get the heck outta here!
            End If
            intPos1 = intPos2                       'Set the new position at the current comma location
            intPos2 = InStr(intPos1 + 1, strChannelIDs, ",")   'Find the next comma
        End While

        DeleteFromBlockedChannels = 0               'Delete operation successful!
        objDBA = Nothing                            'Release object

    End Function

    Public Function DetermineNameDesc(ByVal intCh As Integer) As DataSet
        'Supplimentary function to retrieve the channel name and description only for
        'my code in frmBrowse. Should be used sparingly!
        Dim objDBA As New objDatabaseAccess     'Local database access object
        Dim ds As DataSet           'Declare the local result set

        strSQL = "SELECT Channel_Name, Channel_Description" & _
                 " FROM xmodChannels" & _
                 " WHERE Channel_ID=" & intCh.ToString

        objDBA.OpenDatabase()                           'Open the database connection
        ds = objDBA.RetrieveRecords(strSQL)             'Call the RetrieveRecords function

        strErrorMsg = objDBA.ErrorMsg
        If strErrorMsg <> "" Then                       'Exception noted
            MessageBox.Show("Error: " & strErrorMsg, "Class Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Returns Nothing after a database error, so callers must test the result before
            ' reading Tables.
            DetermineNameDesc = Nothing
        Else
            DetermineNameDesc = ds

            'Release all objects from RAM before exiting
            ds.Dispose()
            objDBA = Nothing
        End If

    End Function

    'Expose public properties of this object
    ReadOnly Property ChannelName() As String
        'returns the name of the channel for display purposes
        Get
            ' This and the other read-only values come from the last successful load. After the
            ' default constructor they are Nothing, or False for the flags.
            Return strName
        End Get
    End Property

    ReadOnly Property ChannelDescription() As String
        'returns the text description of the program on the channel for display purposes
        Get
            Return strDescription
        End Get
    End Property

    ReadOnly Property CategoryName() As String
        'returns the text name of the category to which this channel belongs
        Get
            Return strCategory
        End Get
    End Property

    ReadOnly Property EmailAddress() As String
        'returns the text version of the channel's email address (if any)
        Get
            Return strEmail
        End Get
    End Property

    ReadOnly Property IsExplicit() As Boolean
        'returns a boolean (True/False) to determine whether the channel is an XL channel or not
        Get
            Return blnExplicit
        End Get
    End Property

    ReadOnly Property IsBlocked() As Boolean
        'Returns true or false to determine whether or not the channel is filtered for this user
        Get
            ' False until DetermineChannelFilteringStatus has run for this object.
            Return blnBlocked
        End Get
    End Property

    Property ChannelID() As Integer
        'Allows to get or set the ID of the channel
        Get
            Return intChannel
        End Get
        Set(ByVal Value As Integer)
            ' Setting the ID reloads every channel property. On a database error the ID and
            ' properties stay as they were.
            Call RetrieveChannelDetails(Value)
        End Set
    End Property

End Class
