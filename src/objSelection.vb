Imports System
Imports System.Web
Imports System.Data
Imports System.Data.OleDb

Public Class objSelection
    'Purpose: Objects of this type house an User Selection from the User Preferences Database
    '         including the associated Artist, Song & Album titles (the Selection itself has
    '         no name or title) 

    '*************************************************************************************************
    ' 	Properties Within this Class are:
    '       strLogin (this.LoginAccountID in other classes - a Login account's ID)
    '       strSQL
    '       strErrorMsg
    '		strAName	    Artist Name for a selection
    '    	strSTitle		Song Title for a selection (may be empty)
    '       strATitle       Album Title for the associated song (may be empty)

    '*************************************************************************************************
    ' 	Public Methods Within this Class are:
    '			AddSelection			Adds a selection to the database
    '           DeleteSelection         Deletes a selection from the database

    '*************************************************************************************************
    ' 	SubClasses Referenced in this Class are: 
    '       objDatabaseAccess

    Private strLogin As String   'current user's login ID
    Private strSQL As String
    Private strErrorMsg As String

    Private strAName As String      'Associated artist Name for the selection
    Private strSTitle As String     'Associated song Title for the selection
    Private strATitle As String     'Associated album Title for the selection

    Public Sub New()
        'default constructor

    End Sub

    Private Function DetermineSelectionTypeID(ByVal strTypeName As String) As Integer

        'Purpose: Return the Selection_Type_ID given the selection type name
        Dim strSType As String
        Dim rsST As New objDatabaseAccess
        Dim dsST As DataSet
        Dim intSelectionTypeID As Integer

        rsST.OpenDatabase()
        strSType = "SELECT Selection_Type_ID FROM xmodSelectionTypes WHERE UCase(Selection_Type_Name)='" & _
                    Replace(strTypeName.Trim.ToUpper, "'", "''") & "'"

        dsST = rsST.RetrieveRecords(strSType)

        If Not dsST Is Nothing Then
            If dsST.Tables(0).Rows.Count > 0 Then
                If IsNumeric(dsST.Tables(0).Rows(0).Item("Selection_Type_ID").ToString) Then
                    intSelectionTypeID = dsST.Tables(0).Rows(0).Item("Selection_Type_ID").ToString
                Else
                    intSelectionTypeID = 0            'invalid selection type
                End If
            End If
        End If

        If Not dsST Is Nothing Then dsST.Dispose()
        rsST = Nothing

        Return intSelectionTypeID

    End Function

    Public Function AddSelection(ByVal strLogin As String, ByVal strSelectionType As String, _
                                 ByVal strArtist As String, Optional ByVal strSong As String = "", _
                                 Optional ByVal strAlbum As String = "", Optional ByVal strVariation1 As String = "", Optional ByVal strVariation2 As String = "") As Integer


        'Purpose: Adds selection to the database
        Dim strSelect As String
        Dim strCheck As String
        Dim strInsert As String
        Dim dsCheck As DataSet = Nothing
        Dim intTotalCount As Integer
        Dim intDupeCount As Integer
        Dim intResult As Integer
        Dim rsAdd As New objDatabaseAccess
        Dim intTypeID As Integer
        Dim intLimit As Integer = 0
        Dim strCriteria As String = ""
        Dim blnGO As Boolean = True

        Select Case strSelectionType.ToUpper
            Case "NOTIFY_ME"
                intLimit = 50
                strCriteria = " AND UCase(Song_Title)='" & Replace(strSong.ToUpper, "'", """") & "'"
            Case "FEATURED_ARTIST"
                intLimit = 30
                strCriteria = ""
            Case "MEMORY"
                intLimit = 50
                strCriteria = " AND UCase(Song_Title)='" & Replace(strSong.ToUpper, "'", """") & "' AND UCase(Album_Title)='" & Replace(strAlbum.ToUpper, "'", """") & "'"
        End Select
        


        intTypeID = DetermineSelectionTypeID(strSelectionType)

        strSelect = "SELECT COUNT(Login_ID) AS totalcount FROM xmodUserSelections WHERE UCase(Login_ID)='" & _
                   Replace(strLogin.ToUpper, "'", "''") & "' AND Selection_Type_ID =" & intTypeID.ToString
        strCheck = "SELECT COUNT(Login_ID) AS dupecount FROM xmodUserSelections WHERE UCase(Login_ID)='" & _
                    Replace(strLogin.ToUpper, "'", "''") & "' AND Selection_Type_ID=" & intTypeID.ToString & " AND UCase(Artist_Name)='" & _
                    Replace(strArtist.ToUpper, "'", """") & "'"


        strCheck = strCheck & strCriteria

        strInsert = "INSERT INTO xmodUserSelections " & _
                   "(Login_ID, Artist_Name, Song_Title, Album_Title,  " & _
                   " Notified, Variation_A, Variation_B, Selection_Type_ID) " & _
                   "VALUES ('" & Replace(strLogin, "'", "''") & "','" & Replace(strArtist, "'", """") & "','" & Replace(strSong, "'", """") & "','" & _
                   Replace(strAlbum, "'", """") & "',0,'" & Replace(strVariation1, "'", """") & "','" & Replace(strVariation2, "'", """") & "'," & intTypeID.ToString & ")"

        rsAdd.OpenDatabase()
        dsCheck = rsAdd.RetrieveRecords(strSelect)
        intTotalCount = dsCheck.Tables(0).Rows(0).Item("totalcount").ToString
        If intTotalCount >= intLimit Then
            intResult = 208          'reached maximum number of selections for ct
            blnGO = False
        End If

        dsCheck = rsAdd.RetrieveRecords(strCheck)
        intDupeCount = dsCheck.Tables(0).Rows(0).Item("dupecount").ToString

        If intDupeCount > 0 Then
            intResult = 209          'selection already exists for this user
            blnGO = False
        End If

        If blnGO Then
            rsAdd.ExecuteQuery(strInsert)
            If rsAdd.ErrorMsg.Length > 0 Then
                intResult = 210          'Selection not created
            Else
                intResult = 0
            End If
        End If
        dsCheck.Dispose()
        rsAdd = Nothing
        Return intResult

    End Function

    Public Function DeleteSelection(ByVal strLogin As String, ByVal strSelectionType As String, ByVal strArtist As String, Optional ByVal strSong As String = "", Optional ByVal strAlbum As String = "") As Integer

        'Purpose: Deletes  a selection from the database
        Dim strDelete As String
        Dim rsDelete As New objDatabaseAccess
        Dim intTypeID As Integer
        Dim strCriteria As String = ""

        rsDelete.OpenDatabase()
        Select Case strSelectionType.ToUpper
            Case "NOTIFY_ME"
                strCriteria = " AND UCase(Song_Title)='" & Replace(strSong.ToUpper, "'", """") & "'"
            Case "FEATURED_ARTIST"
                strCriteria = ""
            Case "MEMORY"
                strCriteria = " AND UCase(Song_Title)='" & Replace(strSong.ToUpper, "'", """") & "' AND UCase(Album_Title)='" & Replace(strAlbum.ToUpper, "'", """") & "'"
        End Select


        intTypeID = DetermineSelectionTypeID(strSelectionType)


        strDelete = "DELETE FROM xmodUserSelections   " & _
                    " WHERE UCase(Artist_Name)='" & Replace(strArtist.ToUpper, "'", """") & "'        " & _
                    "AND UCase(Login_ID)='" & Replace(strLogin.ToUpper, "'", "''") & "'        " & _
                    "AND Selection_Type_ID=" & intTypeID.ToString

        strDelete = strDelete & strCriteria

        rsDelete.ExecuteQuery(strDelete)
        strErrorMsg = rsDelete.ErrorMsg

        If strErrorMsg.Length > 0 Then
            rsDelete = Nothing
            Return 201              'Selection not deleted
        End If

        rsDelete = Nothing
        Return 0

    End Function

    Public Property ArtistName() As String
        Get
            Return strAName
        End Get
        Set(ByVal value As String)
            strAName = value
        End Set
    End Property

    Public Property SongTitle() As String
        Get
            Return strSTitle
        End Get
        Set(ByVal value As String)
            strSTitle = value
        End Set
    End Property
    Public Property AlbumTitle() As String
        Get
            Return strATitle
        End Get
        Set(ByVal value As String)
            strATitle = value
        End Set
    End Property

End Class
