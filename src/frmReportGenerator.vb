' Builds a Crystal Reports report from the Access user database next to the executable when the
' form loads. It exports the report as a PDF into a per-login folder, opens that file and closes
' the form. The caller must set strRpt, strLogin and, for "Playlist", playlistObj before the form
' is shown. strRpt picks the report class and the tables copied into the shared DataSet. That
' DataSet is bound as the report's source, and the report's parameters are set from the login and
' playlist.
Imports System.Data.OleDb
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Public Class frmReportGenerator

    Private crtableLogoninfo As TableLogOnInfo
    Private crConnectionInfo As New ConnectionInfo
    Private crTables As Tables
    Private crTable As Table

    ''' <summary>
    ''' Starts as an empty ReportDocument and is replaced by the chosen report class; if strRpt
    ''' matches neither case, this empty document is what gets shown and exported.
    ''' </summary>
    Private objRpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument()
    Private CrExportOptions As ExportOptions
    Private CrDiskFileDestinationOptions As New _
                DiskFileDestinationOptions()
    Private CrFormatTypeOptions As New PdfRtfWordFormatOptions()


    Private objConn As OleDbConnection
    Private dAdapter As OleDbDataAdapter
    ''' <summary>
    ''' Each Fill adds a DataTable under the name it is given, so by the time SetDataSource runs,
    ''' this DataSet holds every table the chosen report needs.
    ''' </summary>
    Private ds As New DataSet
    Public strLogin As String = ""
    ''' <summary>
    ''' Set by the caller to "Playlist", "Memory_Selections" or "Notify_Me_Selections".
    ''' </summary>
    Public strRpt As String = ""

    ''' <summary>
    ''' Read only for the "Playlist" report, for the PDF file name and the ArchiveID parameter.
    ''' </summary>
    Public playlistObj As objPlaylist
    Private strConnection As String
    Private strSQL As String

    Private Sub frmReportGenerator_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim di As DirectoryInfo = Nothing

        Dim strFileName As String = ""
        ' This local shadows the public field, so the field is read below through Me and this
        ' variable holds the trimmed result.
        Dim strLogin As String = ""
        Dim strReportItem As String = ""

        strConnection = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _
                           Application.StartupPath & _
                           "\XMSB_User.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD"

        objConn = New OleDbConnection(strConnection)
        ' The connection is opened before the Try, so a failure here propagates out of Load
        ' without reaching the handlers below.
        objConn.Open()

        Try
            ' Keeps the text before the "@", e.g. "dj@host" gives "dj"; a name without an "@" is
            ' kept whole.
            strLogin = Mid(Me.strLogin, 1, InStr(Me.strLogin & "@", "@") - 1)
            strLogin = strLogin.Trim

            Select Case Me.strRpt
                Case "Playlist"
                    objRpt = New rptPlaylistItems
                    ' Each query reads a whole table with no WHERE clause; the only narrowing
                    ' passed from here is the ArchiveID parameter.
                    strSQL = "SELECT * FROM xmodPlaylistArchive"
                    dAdapter = New OleDbDataAdapter(strSQL, objConn)
                    dAdapter.Fill(ds, "xmodPlaylistArchive")

                    strSQL = "SELECT * FROM xmodPlaylistItems"
                    dAdapter = New OleDbDataAdapter(strSQL, objConn)
                    dAdapter.Fill(ds, "xmodPlaylistItems")

                    strSQL = "SELECT * FROM xmodChannels"
                    dAdapter = New OleDbDataAdapter(strSQL, objConn)
                    dAdapter.Fill(ds, "xmodChannels")
                    ' For a playlist named "Friday" this gives "Friday Playlist.pdf".
                    strFileName = Me.playlistObj.PlaylistName & " Playlist.pdf"

                    objRpt.SetDataSource(ds)
                    objRpt.SetParameterValue("ArchiveID", Me.playlistObj.ArchiveID)

                ' Both selection reports use the same report class and differ only in file name
                ' and SelectionType parameter.
                Case "Memory_Selections", "Notify_Me_Selections"
                    objRpt = New rptMusicSelectionsByLoginAndType
                    strSQL = "SELECT * FROM xmodUserSelections"
                    dAdapter = New OleDbDataAdapter(strSQL, objConn)
                    dAdapter.Fill(ds, "xmodUserSelections")

                    strSQL = "SELECT * FROM xmodSelectionTypes"
                    dAdapter = New OleDbDataAdapter(strSQL, objConn)
                    dAdapter.Fill(ds, "xmodSelectionTypes")
                    If Me.strRpt = "Memory_Selections" Then
                        strFileName = "My Memory Selections.pdf"
                    Else
                        strFileName = "My NotifyMe Selections.pdf"
                    End If

                    objRpt.SetDataSource(ds)
                    objRpt.SetParameterValue("LoginID", strLogin)
                    If Me.strRpt = "Memory_Selections" Then
                        objRpt.SetParameterValue("SelectionType", "Memory")
                    Else
                        objRpt.SetParameterValue("SelectionType", "Notify_Me")
                    End If

            End Select

            CrystalReportViewer1.ReportSource = objRpt
            ' With the startup folder "C:\App" and login "dj", this gives "C:\App\Playlists\dj\My
            ' Memory Selections.pdf".
            strReportItem = Application.StartupPath & "\Playlists\" & strLogin & "\" & strFileName
            di = New DirectoryInfo(Application.StartupPath & "\Playlists\" & strLogin)
            ' The folder is created if missing so that the export has somewhere to write.
            If Not di.Exists() Then
                ' Create the directory.
                di.Create()
            End If


            CrDiskFileDestinationOptions.DiskFileName = strReportItem
            CrExportOptions = objRpt.ExportOptions


            With CrExportOptions
                .ExportDestinationType = ExportDestinationType.DiskFile
                .ExportFormatType = ExportFormatType.PortableDocFormat
                .DestinationOptions = CrDiskFileDestinationOptions
                .FormatOptions = CrFormatTypeOptions
            End With

            Try
                objRpt.Export()

                ' Opens the exported PDF with whatever program the shell associates with the file.
                System.Diagnostics.Process.Start(strReportItem)

                ' If Export or Start throws, these steps are skipped and the form stays open after
                ' the message.
                If CrystalReportViewer1 IsNot Nothing Then
                    CrystalReportViewer1.Dispose()
                End If

                If objRpt IsNot Nothing Then
                    objRpt.Dispose()
                End If

                Me.Close()

            Catch ex As Exception
                MessageBox.Show("There was a problem printing the requested report. " & ex.ToString, "Report Generation Notification", MessageBoxButtons.OK)
            End Try

            objConn.Close()

        Catch myEnterpriseLogonException As CrystalDecisions.ReportSource.EnterpriseLogonException

            ' Only this exception type is caught here; any other exception is passed up after the
            ' Finally block closes the connection.
            MessageBox.Show(myEnterpriseLogonException.Message, "crap")
        Finally
            objConn.Close()
        End Try

    End Sub
End Class
