' Stand-in for the Jet OLE DB provider, which Mono does not implement (System.Data.OleDb throws
' NotImplementedException). These classes sit in the root namespace, so the program's
' "Imports System.Data.OleDb" files bind to them; they hand the work to SQLite (Mono.Data.Sqlite)
' and do to the Jet SQL as written what Jet did: UCase() and CStr(), "+" joining text, IsNull(x),
' and a derived table's inner aliases used outside it. Text compares without case in the schema.
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Public Class OleDbConnection
    Implements IDisposable

    Friend ReadOnly Connection As SqliteConnection
    Private ReadOnly strFile As String

    ' Data Source names the file: the file of that very name where System.IO finds one (under Mono
    ' "C:\Program Files\XModule\XModuleDB.mdb" is one file of that name in the working folder),
    ' else the name with its backslashes as "/", as Mono maps it when a file is opened under
    ' MONO_IOMAP=all. The password part is ignored.
    Public Sub New(ByVal connectionString As String)
        strFile = Regex.Match(connectionString, "Data Source=([^;]*)", RegexOptions.IgnoreCase).Groups(1).Value.Trim
        If Not File.Exists(strFile) Then strFile = strFile.Replace("\"c, "/"c)
        Connection = New SqliteConnection("Data Source=" & strFile & ";FailIfMissing=True")
    End Sub

    ' A missing file is an error, unless a .sql script of the same name stands beside it: then the
    ' database is created from that script first.
    Public Sub Open()
        Dim strScript As String = Path.ChangeExtension(strFile, ".sql")
        If Not File.Exists(strFile) AndAlso File.Exists(strScript) Then
            Using conn As New SqliteConnection("Data Source=" & strFile)
                conn.Open()
                Using cmd As New SqliteCommand(File.ReadAllText(strScript), conn)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        End If
        Connection.Open()
    End Sub

    Public Sub Close()
        Connection.Close()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Connection.Dispose()
    End Sub

End Class

Public Class OleDbCommand
    Implements IDisposable

    Friend ReadOnly Command As SqliteCommand
    Public ReadOnly Parameters As OleDbParameterCollection

    Public Sub New(ByVal strSQL As String, ByVal conn As OleDbConnection)
        Command = New SqliteCommand(JetSql.Translate(strSQL), conn.Connection)
        Parameters = New OleDbParameterCollection With {.Command = Command}
    End Sub

    Public Function ExecuteNonQuery() As Integer
        Return Command.ExecuteNonQuery()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Command.Dispose()
    End Sub

End Class

' Jet's parameters are "?" in the SQL, bound in order whatever their names: so are SQLite's
' unnamed ones.
Public Class OleDbParameterCollection

    Friend Command As SqliteCommand

    Public Sub AddWithValue(ByVal name As String, ByVal value As Object)
        Command.Parameters.Add(New SqliteParameter With {.Value = value})
    End Sub

End Class

Public Class OleDbDataAdapter
    Implements IDisposable

    Private ReadOnly Adapter As SqliteDataAdapter

    Public Sub New(ByVal cmd As OleDbCommand)
        Adapter = New SqliteDataAdapter(cmd.Command)
    End Sub

    Public Sub New(ByVal strSQL As String, ByVal conn As OleDbConnection)
        Me.New(New OleDbCommand(strSQL, conn))
    End Sub

    Public Function Fill(ByVal ds As DataSet) As Integer
        Return Adapter.Fill(ds)
    End Function

    Public Function Fill(ByVal ds As DataSet, ByVal tableName As String) As Integer
        Return Adapter.Fill(ds, tableName)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Adapter.Dispose()
    End Sub

End Class

' What Jet did with the program's SQL, done for SQLite.
Friend Module JetSql

    Sub New()
        SqliteFunction.RegisterFunction(GetType(UCaseFunction))
        SqliteFunction.RegisterFunction(GetType(CStrFunction))
    End Sub

    Public Function Translate(ByVal strSQL As String) As String
        Dim sb As New StringBuilder
        Dim inText As Boolean = False
        For i As Integer = 0 To strSQL.Length - 1
            Dim ch As Char = strSQL(i)
            If ch = "'"c Then inText = Not inText
            ' "+" beside a text literal joins text, as in 'XM ' + CStr(a.Channel_ID) + ' - '.
            If ch = "+"c AndAlso Not inText AndAlso _
               (strSQL.Substring(0, i).TrimEnd().EndsWith("'") OrElse strSQL.Substring(i + 1).TrimStart().StartsWith("'")) Then
                sb.Append("||")
            Else
                sb.Append(ch)
            End If
        Next
        strSQL = Regex.Replace(sb.ToString(), "\bIsNull\(([^()]*)\)", "(($1) IS NULL)", RegexOptions.IgnoreCase)
        ' (SELECT b.*, c.* FROM ...) d: outside the brackets, b. and c. stand for d.
        Dim m As Match = Regex.Match(strSQL, "\(SELECT\s+(\w+)\.\*\s*,\s*(\w+)\.\*", RegexOptions.IgnoreCase)
        If m.Success Then
            Dim depth As Integer = 0, close As Integer = m.Index
            Do
                If strSQL(close) = "("c Then depth += 1
                If strSQL(close) = ")"c Then depth -= 1
                close += 1
            Loop Until depth = 0
            Dim strAlias As String = Regex.Match(strSQL.Substring(close), "^\s*(\w+)").Groups(1).Value
            Dim inner As String = "\b(" & m.Groups(1).Value & "|" & m.Groups(2).Value & ")\."
            strSQL = Regex.Replace(strSQL.Substring(0, m.Index), inner, strAlias & ".") & _
                     strSQL.Substring(m.Index, close - m.Index) & _
                     Regex.Replace(strSQL.Substring(close), inner, strAlias & ".")
        End If
        Return strSQL
    End Function

    <SqliteFunction(Name:="UCase", Arguments:=1, FuncType:=FunctionType.Scalar)> _
    Private Class UCaseFunction
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If IsDBNull(args(0)) OrElse args(0) Is Nothing Then Return args(0)
            Return args(0).ToString().ToUpper()
        End Function
    End Class

    <SqliteFunction(Name:="CStr", Arguments:=1, FuncType:=FunctionType.Scalar)> _
    Private Class CStrFunction
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If IsDBNull(args(0)) OrElse args(0) Is Nothing Then Return args(0)
            Return args(0).ToString()
        End Function
    End Class

End Module
