Imports System.Data.OleDb
Imports System.IO

''' <summary>
''' Same open-per-call wrapper as objDatabaseAccess, but for XModuleDB.mdb. Each query opens the
''' connection if needed and closes it before returning. Failures come back only through ErrorMsg.
''' </summary>
Public Class objImportDBAccess

    'declare the locally scoped variables for this object
    Private objOLEDBConn As OleDbConnection   'Declare the object-level connection Object
    Private objComm As OleDbCommand     'Declare the object-level command object
    Private objDA As OleDbDataAdapter   'Data adapter
    Private objDS As DataSet            'Dataset
    Private strState, strErrorMsg, strCurrentDB As String  'Declare the object-level state and errorMsg string variables

    Public Sub New()
        'default constructor
    End Sub

    Public Sub OpenDatabase()
        'Attempts to open a database connection to the XModuleDB.mdb database, assigns either "OPEN" or
        'a null string to strState, or "error" to strErrorMsg
        strErrorMsg = ""                                'Initialize error message

        'Open database connection
        Dim ConString As String = "Provider=Microsoft.Jet.OLEDB.4.0;" & _
                                  "Data Source=C:\Program Files\XModule\" & _
                                            "XModuleDB.mdb;" & _
                                    "Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER"
        ' The path is fixed under C:\Program Files\XModule rather than the startup folder. The
        ' file must exist there whatever the install location.
        objOLEDBConn = New OleDbConnection(ConString)      'Establish the connection

        Try
            objOLEDBConn.Open()                         'Open the DB connection
            strState = "OPEN"                           'Change in status
            strCurrentDB = "C:\Program Files\XModule\XModuleDB.mdb"
        Catch ex As Exception
            strErrorMsg = "Error X0001 - There was a problem opening the database connection:" & _
                          vbNewLine & ex.Message
            ' On failure strState keeps its old value, and ErrorMsg carries the exception text.
            objOLEDBConn.Dispose()
        End Try                                         'Release the object from RAM

    End Sub

    ''' <summary>
    ''' The Dispose call has no null check, so this must follow an OpenDatabase call. While strState
    ''' is still Nothing (no open has succeeded), Trim reads it as "" and nothing is closed.
    ''' </summary>
    Public Sub CloseDatabase()
        'Attempts to close the database connection in an orderly fashion and releases the connection
        'object from memory, passes error message to strErrorMsg if something goes wrong, or null to
        'clear out a previously encountered error
        If Trim(CurrentState).ToUpper = "OPEN" Then      'Only close it if it is actually open
            Try
                objOLEDBConn.Close()                    'Close the objectconnection
                strState = "CLOSED"                     'change in status
            Catch ex As Exception
                strErrorMsg = "Error X0003 - There was a problem closing the database connection:" & _
                              vbNewLine & ex.Message
            End Try
        End If
        objOLEDBConn.Dispose()                          'Dispose of the object Data Reader from RAM

    End Sub

    Public Function RetrieveRecords(ByVal strSQL As String) As DataSet
        'Attempts to retrieve the existing records from the SQL query string passed to
        'this function.
        'If the connection is already open then the query is executed; otherwise the
        'database connection is automatically established and then left open when
        'the procedure completes (application will follow up with a call to context-appropriate
        'CloseDatabase)
        'If the error message string does not == "" then exit the function/method
        If CurrentState <> "OPEN" Then OpenDatabase()  'Don't forget to close it when leaving the host procedure
        ' A failed open returns Nothing here, before the Try, so the Finally cleanup is skipped.
        If strErrorMsg.Trim <> "" Then Return Nothing

        Try
            strErrorMsg = ""                            'Initialize error message
            objComm = New OleDbCommand(strSQL, objOLEDBConn)    'Create new command object
            objDA = New OleDbDataAdapter(objComm)       'Create new data adapter
            objDS = New DataSet                         'Create a new empty dataset

            objDA.Fill(objDS)           'Import the existing data into the new DataSet
            Return objDS                'Pass the new DataSet back as the return value of this function
        Catch ex As Exception
            strErrorMsg = "Error X0002 - The RetrieveRecords operation failed:" & vbNewLine & ex.Message
            Return Nothing
        Finally
            ' Only a successful open gets here, so the state is "OPEN" and the connection is
            ' always closed at the end. The next call reopens it.
            objDS.Dispose()
            objDA.Dispose()
            objComm.Dispose()
            'close the database connection unless one is currently open (ie, it's
            'already open from the calling procedure), then use that;
            'The use of these kinds of tests limit the number of connections to the db
            If CurrentState <> "CLOSED" Then CloseDatabase()   'Caller is responsible for closing connection
        End Try

    End Function

    Public Sub ExecuteQuery(ByVal strSQL As String)
        'Executes a SQL query other that a SELECT
        'If the connection is already open then the query is executed; otherwise the
        'database connection is automatically established and then left open when
        'the procedure completes (application will follow up with a call to context-appropriate
        'CloseDatabase)
        'If the error message string does not == "" then exit the function/method
        If CurrentState <> "OPEN" Then OpenDatabase()  'Don't forget to close it when leaving the host procedure
        ' A bad statement never throws from here. The caller must read ErrorMsg, which includes
        ' the SQL text.
        If strErrorMsg.Trim <> "" Then Exit Sub

        Try
            strErrorMsg = ""                            'Initialize error message
            objComm = New OleDbCommand(strSQL, objOLEDBConn)    'Create new command object
            objComm.ExecuteNonQuery()                   'Execute the query
        Catch ex As Exception
            strErrorMsg = "Error X0004 - Execution of the SQL query failed:('" & strSQL & "')" & vbNewLine & ex.Message
        End Try
        objComm.Dispose()

        'close the database connection unless one is currently left open
        'The use of these kinds of tests limit the number of connections to the db
        If CurrentState <> "CLOSED" Then CloseDatabase()

    End Sub

    ''' <summary>
    ''' Holds "OPEN" or "CLOSED", or Nothing before the first successful open.
    ''' </summary>
    Private ReadOnly Property CurrentState() As String
        'exposes when the connection to the database is open or not
        Get
            Return strState
        End Get
    End Property

    ReadOnly Property ErrorMsg() As String
        'exposes the current error message to the host procedure
        Get
            Return strErrorMsg
        End Get
    End Property

    ReadOnly Property CurrentDatabaseName() As String
        'Exposes the current database path and name to the calling procedure
        Get
            Return strCurrentDB
        End Get
    End Property

End Class
