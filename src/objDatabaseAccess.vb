Imports System.Data.OleDb
Imports System.IO

''' <summary>
''' Thin wrapper over one OleDb connection to the user database. Each RetrieveRecords or
''' ExecuteQuery call opens the connection if needed and closes it before returning, so nothing
''' stays open between calls. Open and query failures are reported through ErrorMsg rather than
''' thrown.
''' </summary>
Public Class objDatabaseAccess

    'declare the locally scoped variables for this object
    Private objOLEDBConn As OleDbConnection         'Declare the object-level connection object
    Private objComm As OleDbCommand                 'Declare the object-level command object
    Private objDA As OleDbDataAdapter               'Data adapter
    Private objDS As DataSet                        'Dataset
    Private strState, strErrorMsg, strCurrentDB As String      'Declare the object-level state and errorMsg string variables

    Public Sub New()
        'default constructor
    End Sub

    ''' <summary>
    ''' The file is looked up in the application's startup folder. Every query call reopens through
    ''' here, and clearing strErrorMsg means ErrorMsg reflects only the latest operation.
    ''' </summary>
    Public Sub OpenDatabase()
        'Attempts to open a database connection to the XMSB_User.mdb database, assigns either "OPEN" or
        'a null string to strState, or "error" to strErrorMsg
        strErrorMsg = ""                                'Initialize error message

        'Open database connection
        Dim ConString As String = "Provider=Microsoft.Jet.OLEDB.4.0;" & _
                                  "Data Source=" & _
                                            Application.StartupPath & _
                                            "\XMSB_User.mdb;" & _
                                    "Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER"
        objOLEDBConn = New OleDbConnection(ConString)      'Establish the connection

        Try
            objOLEDBConn.Open()                         'Open the DB connection
            strState = "OPEN"                           'Change in status
            strCurrentDB = Application.StartupPath & "\XMSB_User.mdb"
        Catch ex As Exception
            strErrorMsg = "Error X0001 - There was a problem opening the database connection:" & _
                          vbNewLine & ex.Message
            ' strState keeps its previous value on failure, so callers must detect this through
            ' ErrorMsg.
            objOLEDBConn.Dispose()
        End Try                                         'Release the object from RAM

    End Sub

    ''' <summary>
    ''' Closes only after a successful open; before any, strState is Nothing, which Trim reads as
    ''' "". The connection object is disposed even when it was not open.
    ''' </summary>
    Public Sub CloseDatabase()
        'Attempts to close the database connection in an orderly fashion and releases the connection
        'object from memory, passes error message to strErrorMsg if something goes wrong, or null to
        'clear out a previously encountered error
        If Trim(CurrentState).ToUpper = "OPEN" Then      'Only close it if it is actually open

            Try
                If objOLEDBConn IsNot Nothing Then objOLEDBConn.Close()                ' Close the objectconnection
                strState = "CLOSED"                     'change in status
            Catch ex As Exception
                strErrorMsg = "Error X0003 - There was a problem closing the database connection:" & _
                              vbNewLine & ex.Message
            End Try

        End If
        If objOLEDBConn IsNot Nothing Then objOLEDBConn.Dispose()                               'Dispose of the object Data Reader from RAM

    End Sub

    Public Function RetrieveRecords(ByVal strSQL As String, ByVal ParamArray values() As Object) As DataSet
        'Attempts to retrieve the existing records from the SQL query string passed to
        'this function.
        'If the connection is already open then the query is executed; otherwise the
        'database connection is automatically established and then left open when
        'the procedure completes (application will follow up with a call to context-appropriate
        'CloseDatabase)
        'If the error message string does not == "" then exit the function/method
        If CurrentState <> "OPEN" Then OpenDatabase()  'Don't forget to close it when leaving the host procedure
        ' A failed open returns Nothing here, before the Try, so the Finally cleanup does not run
        ' on that path.
        If strErrorMsg.Trim <> "" Then Return Nothing

        Try
            strErrorMsg = ""                            'Initialize error message
            objComm = New OleDbCommand(strSQL, objOLEDBConn)    'Create new command object
            For Each value As Object In values          'Values for the ? parameters, in order
                objComm.Parameters.AddWithValue("?", value)
            Next
            objDA = New OleDbDataAdapter(objComm)       'Create new data adapter
            objDS = New DataSet                         'Create a new empty dataset

            objDA.Fill(objDS)           'Import the existing data into the new DataSet
            Return objDS                'Pass the new DataSet back as the return value of this function
        Catch ex As Exception
            strErrorMsg = "Error X0002 - The RetrieveRecords operation failed:" & vbNewLine & ex.Message
            Return Nothing
        Finally
            ' Only a successful open reaches this block, so CurrentState is "OPEN" and the
            ' connection is always closed below. The next call reopens it.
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
        If strErrorMsg.Trim <> "" Then Exit Sub

        Try
            strErrorMsg = ""                            'Initialize error message
            objComm = New OleDbCommand(strSQL, objOLEDBConn)    'Create new command object
            objComm.ExecuteNonQuery()                   'Execute the query
        Catch ex As Exception
            ' The message carries the full SQL text of the failed statement, including any login
            ' or values in it.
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
