<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' What the tests share: a fresh database, and message boxes answered and recorded.
Public Module Helpers

    ' Removes the program's database, so that the next open creates it anew from XMSB_User.sql.
    Public Sub FreshDatabase()
        File.Delete(Path.Combine(Application.StartupPath, "XMSB_User.mdb"))
    End Sub

    ' A fresh database holding the channel line-up that a login downloads: Decades (7, 8) and
    ' Rock (46, and 47 with explicit language).
    Public Sub FreshDatabaseWithChannels()
        FreshDatabase()
        Dim db As New objDatabaseAccess
        For Each strSQL As String In {"INSERT INTO xmodCategories (Category_Name) VALUES ('Decades')", _
                                      "INSERT INTO xmodCategories (Category_Name) VALUES ('Rock')", _
                                      "INSERT INTO xmodChannels (Channel_ID, Channel_Name, Category_ID, XL_Channel, Channel_Description) VALUES (7, 'The 70S', 1, 0, 'Seventies hits')", _
                                      "INSERT INTO xmodChannels (Channel_ID, Channel_Name, Category_ID, XL_Channel, Channel_Description) VALUES (8, 'The 80S', 1, 0, 'Eighties hits')", _
                                      "INSERT INTO xmodChannels (Channel_ID, Channel_Name, Category_ID, XL_Channel, Channel_Description) VALUES (46, 'Top Tracks', 2, 0, 'Classic rock')", _
                                      "INSERT INTO xmodChannels (Channel_ID, Channel_Name, Category_ID, XL_Channel, Channel_Description) VALUES (47, 'Fine Tuning', 2, 1, 'Eclectic')"}
            db.ExecuteQuery(strSQL)
            Assert.Equal("", db.ErrorMsg)
        Next
    End Sub

    ' The rows of a query, each row's fields joined by "|".
    Public Function Rows(ByVal strSQL As String) As List(Of String)
        Dim ds As DataSet = New objDatabaseAccess().RetrieveRecords(strSQL)
        Return ds.Tables(0).Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)).ToList()
    End Function

    ' Runs the action; every message box it shows is closed at once (as by its first button)
    ' and its caption recorded.
    Public Function MessageBoxCaptions(ByVal action As Action) As List(Of String)
        Dim captions As New List(Of String)
        Dim tmr As New Timer With {.Interval = 50}
        AddHandler tmr.Tick, Sub()
                                 For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
                                     If frm.GetType().Name.Contains("MessageBox") Then
                                         captions.Add(frm.Text)
                                         frm.Close()
                                     End If
                                 Next
                             End Sub
        tmr.Start()
        Try
            action()
        Finally
            tmr.Dispose()
        End Try
        Return captions
    End Function

    ' Clicks a button of a form, as the user does.
    Public Sub Click(ByVal frm As Form, ByVal strButton As String)
        CType(frm.Controls.Find(strButton, True)(0), Button).PerformClick()
    End Sub

End Module
