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
        Return Lines(New objDatabaseAccess().RetrieveRecords(strSQL).Tables(0))
    End Function

    ' The rows of a table, each row's fields joined by "|".
    Public Function Lines(ByVal dt As DataTable) As List(Of String)
        Return dt.Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)).ToList()
    End Function

    ' Runs the action; every dialog it shows is recorded by its caption and answered: by the
    ' answer given, else closed (a message box as by its first button).
    Public Function Dialogs(ByVal action As Action, Optional ByVal answer As Action(Of Form) = Nothing) As List(Of String)
        Dim captions As New List(Of String)
        Dim tmr As New Timer With {.Interval = 50}
        AddHandler tmr.Tick, Sub()
                                 For Each frm As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal AndAlso f.Visible).ToList()
                                     captions.Add(frm.Text)
                                     If answer Is Nothing Then frm.Close() Else answer(frm)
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

    ' Pumps the message loop (timers, background workers) until the condition holds, for so many
    ' seconds at most.
    Public Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal intSeconds As Integer = 20) As Boolean
        Dim dtEnd As Date = Now.AddSeconds(intSeconds)
        Do Until condition() OrElse Now > dtEnd
            Application.DoEvents()
            Threading.Thread.Sleep(2)
        Loop
        Return condition()
    End Function

    ' Logs in through frmLogin as a user does, and returns the Smart Bar.
    Public Function LogIn(ByVal strUser As String, ByVal strPassword As String) As frmController
        Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        Dim frm As New frmLogin
        frm.Show()
        frm.Controls.Find("txtUserID", True)(0).Text = strUser
        frm.Controls.Find("txtPassword", True)(0).Text = strPassword
        Click(frm, "btnLoginAcct")
        Return Application.OpenForms.OfType(Of frmController).Last()
    End Function

    ' Closes every form the test left open, as the program's own exit would not return.
    Public Sub CloseForms()
        For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
            frm.Dispose()
        Next
    End Sub

    ' The service stand-in moves each channel on to its next song every three minutes: this waits
    ' out the last half minute before a change, so that what a test reads plays on a while.
    Public Sub AwayFromASongChange()
        Do While (Date.UtcNow - New Date(2000, 1, 1)).TotalSeconds Mod 180 > 150
            Threading.Thread.Sleep(500)
        Loop
    End Sub

    ' Raises an event of a control or tray icon as the user's key or mouse does, through its own
    ' On... method (e.g. "OnDoubleClick").
    Public Sub Raise(ByVal target As Object, ByVal strMethod As String, ByVal args As EventArgs)
        target.GetType().GetMethod(strMethod, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {args})
    End Sub

    ' Clicks a button of a form, as the user does.
    Public Sub Click(ByVal frm As Form, ByVal strButton As String)
        CType(frm.Controls.Find(strButton, True)(0), Button).PerformClick()
    End Sub

End Module
