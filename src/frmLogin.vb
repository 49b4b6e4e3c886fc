''' <summary>
''' frmLogin shows one of two panels, gbDefault when a row with Default_Login=1 has a non-blank
''' Login_ID, otherwise gbLogin, and hands a connected session to frmController.
''' </summary>
Public Class frmLogin
    'Instance of connection object - used for XM connectivity
    Dim connObj As New objSession
    'Instance of Database Access object - used to access SQL database
    Dim dbObj As New objDatabaseAccess
    'Instance of Login object - used to perform all User Auth activities
    Dim loginObj As New objLogin
    'String Declaration and Initialization for storing User ID
    Dim strLogin As String
    'String Declaration and Initialization for storing Password
    Dim strPwd As String

    '*************************************************************************************************************************************************
    Private Sub frmLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Obtain any parameters supplied from the command line at the program launch.
        If (My.Application.CommandLineArgs.Count > 0) Then

            'Iterate through the collection, checking each parameter                
            Dim args As System.Collections.ObjectModel.ReadOnlyCollection(Of String) = My.Application.CommandLineArgs
            ' Only /bypasslogin is acted on, compared case-insensitively; the first match with a
            ' stored default ends Load, and without a default the loop continues and the normal
            ' path runs.
            For Each arg As String In args

                'Primarily check for a /bypasslogin parameter; logs in with the default account
                If (arg.ToLower = "/bypasslogin") Then

                    'Declare local Data set
                    Dim dsetDefault As DataSet = Nothing

                    'If the parameter specified is anything other than default login, 
                    'we need to confirm a default has been set up
                    dsetDefault = loginObj.RetrieveDefaultLogin()

                    'Default login found - log in automatically
                    If Not dsetDefault Is Nothing AndAlso dsetDefault.Tables(0).Rows.Count > 0 Then

                        'Obtain and store Login info
                        strLogin = dsetDefault.Tables(0).Rows(0)(0).ToString()
                        ' The stored password goes through EncryptDecrypt once here;
                        ' LoginProcess(True) sends strPwd exactly as it is left.
                        strPwd = loginObj.EncryptDecrypt(dsetDefault.Tables(0).Rows(0)(1).ToString())

                        'Set login groupbox invisible; show default option panel
                        gbLogin.Visible = False
                        gbDefault.Visible = True
                        ' The designer places gbDefault at x=448, outside the 439-wide client
                        ' area, so it must be moved to 134,2 to be seen; every panel switch below
                        ' repeats these bounds.
                        gbDefault.SetBounds(134, 2, 300, 164)

                        'Check the automatic login radio button
                        rbAuto.Checked = True

                        lblDefault.Text = "(Default Login:    " & strLogin & ")"
                        'Set Accept button to login for autologin
                        Me.AcceptButton = btnLoginAuto

                        ' Show the form
                        Me.Show()

                        'Initiate login process once the form is up, so that its Hide holds
                        BeginInvoke(New MethodInvoker(Sub() LoginProcess(True)))

                        ' Returning here skips the centering and the default-login query below, so
                        ' the form keeps its designer size and CenterScreen position.
                        Return

                    End If

                End If

            Next

        End If

        'Center Form
        Me.SetBounds((Screen.PrimaryScreen.WorkingArea.Width / 2) - (Me.Width / 2), (Screen.PrimaryScreen.WorkingArea.Height / 2) _
             - (Me.Height / 2), 445, 193)

        'No args supplied - perform normal routine here
        'SQL Query to be executed
        Dim strSQL As String = "SELECT Login_ID, Login_Password FROM xmodAuthorizedUsers WHERE Default_Login=1"

        'Execute the sql command and pass the returning dataset to a local variable
        Dim dset As DataSet = dbObj.RetrieveRecords(strSQL)

        'If a default user is found - offer automatic login; else prompt for login info
        If dset.Tables(0).Rows.Count > 0 Then

            'Check to see if the value for login info is blank.  If so, use the manual                     
            If Not dset.Tables(0).Rows(0).Item("Login_ID").ToString.Trim = "" Then

                'Obtain and store Login info
                strLogin = dset.Tables(0).Rows(0).Item("Login_ID").ToString.Trim
                strPwd = dset.Tables(0).Rows(0).Item("Login_Password").ToString.Trim
                ' The value is trimmed before EncryptDecrypt, so the trim acts on the stored text,
                ' not on the result.
                strPwd = loginObj.EncryptDecrypt(strPwd)

                'Set login groupbox invisible; show default option panel
                gbLogin.Visible = False
                gbDefault.Visible = True
                gbDefault.SetBounds(134, 2, 300, 164)

                'Check the automatic login radio button
                rbAuto.Checked = True

                lblDefault.Text = "(Default Login:    " & dset.Tables(0).Rows(0).Item("Login_ID").ToString.Trim & ")"
                'Set Accept button to login for autologin
                Me.AcceptButton = btnLoginAuto
            Else

                'Switch visibility to manual login and set login account options visible
                gbDefault.Visible = False
                gbLogin.Visible = True
                gbLogin.SetBounds(134, 2, 300, 164)
                ' AcceptButton makes Enter trigger the manual login button.
                Me.AcceptButton = btnLoginAcct

                'Set transparent password char
                txtPassword.PasswordChar = Chr(149)
            End If

        Else

            'Switch visibility to manual login and set login account options visible
            gbDefault.Visible = False
            gbLogin.Visible = True
            gbLogin.SetBounds(134, 2, 300, 164)
            Me.AcceptButton = btnLoginAcct

            'Set transparent password char
            txtPassword.PasswordChar = Chr(149)

        End If
    End Sub
    '*************************************************************************************************************************************************

    '*************************************************************************************************************************************************
#Region " Individual Controls "
    'All Control level click events and form control functionality calls reside in this region of code.
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        'Cleanup login text fields
        txtUserID.Text = ""
        txtPassword.Text = ""
    End Sub
    '*************************************************************************************************************************************************
    Private Sub btnLoginAcct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoginAcct.Click

        'Display the WaitCursor
        Me.Cursor = Cursors.WaitCursor
        ' DoEvents lets the wait cursor paint before validation and the blocking login work.
        Application.DoEvents()

        'If the user ID is valid; else display the field with a message prompting for login id
        If txtUserID.Text.Trim.Length = 0 Then
            ' An ID made only of spaces counts as empty because of the Trim.
            MessageBox.Show("Please enter a valid User ID to continue.", "Invalid User ID", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' Selecting the text lets the user type over it directly.
            txtUserID.SelectionStart = 0
            txtUserID.SelectionLength = txtUserID.Text.Length
            txtUserID.Focus()

            'Return the last cursor to normal
            Me.Cursor = Cursors.Default

        Else       ' Entered a login

            'If the pass word is valid; else dipslary filed with message prompting for password
            If txtPassword.Text.Trim.Length = 0 Then
                ' As with the ID, a password of only spaces is rejected.
                MessageBox.Show("Please enter a valid Password to continue.", "Invalid Password", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                txtPassword.SelectionStart = 0
                txtPassword.SelectionLength = txtPassword.Text.Length
                txtPassword.Focus()

                'Return the last cursor to normal
                Me.Cursor = Cursors.Default

            Else

                ' LoginProcess(False) reads and trims both fields itself.
                LoginProcess(False)

            End If             ' txtPass ok
        End If                ' txtUserID ok

    End Sub
    '*************************************************************************************************************************************************
    Private Sub btnLoginAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoginAuto.Click

        'If automatic login was checked, continue the process to log the user in with default account info,
        'else hide the default options panel and show the manual login panel
        If rbAuto.Checked Then
            ' rbAuto is only checked in Load after strLogin and strPwd were filled, so this call
            ' has credentials to send.
            LoginProcess(True)
        Else
            gbDefault.Visible = False
            gbLogin.Visible = True
            gbLogin.SetBounds(134, 2, 300, 164)
            Me.AcceptButton = btnLoginAcct

            'Set transparent password char
            txtPassword.PasswordChar = Chr(149)
        End If

    End Sub
    '*************************************************************************************************************************************************
    Private Sub rbLogin_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbLogin.CheckedChanged

        'If the radiobox is checked - label is set to continue.
        'If login for a different account radio button is selected and the user clicks the login button,
        'the manual login control panel will be displayed
        If rbLogin.Checked Then
            ' With rbLogin checked, btnLoginAuto only switches to the manual panel, so its text no
            ' longer says Login.
            btnLoginAuto.Text = "Continue"
        Else
            btnLoginAuto.Text = "Login"
        End If
    End Sub
#End Region
    '*************************************************************************************************************************************************
#Region " Other Functions "
    'Routines performed in this region act on form objects.

    '*************************************************************************************************************************************************
    'LoginProcess activates the controller form (applicaiton) while validating login and connection
    'to the XM Radio Online service
    Private Sub LoginProcess(ByVal blnUseDefault As Boolean)

        'Set cursor to wait
        Me.Cursor = Cursors.WaitCursor
        ' The indicator is shown and DoEvents pumped before the connection call, because that call
        ' blocks the UI thread and nothing repaints until it returns.
        pctInProgress.BackgroundImage = My.Resources.Login_Status
        pctInProgress.Visible = True
        pctInProgress.Show()
        pctInProgress.BringToFront()
        Application.DoEvents()

        'If a default account is to be used for the login, set the variables equal to the default values, else
        'set them to the values obtained from the user input fields
        If blnUseDefault = False Then
            ' Only a manual login reads the text boxes; a default login relies on strLogin and
            ' strPwd having been set in Load, which happens only when a default row was found.
            strLogin = txtUserID.Text.Trim
            strPwd = txtPassword.Text.Trim
        End If

        'If the connection to the server could be established - then perform action; else
        'prompt the user for a different login combination
        If connObj.EstablishURIConnection(strLogin, strPwd) = "YES" Then

            'Move progress indicator to next image
            pctInProgress.Hide()
            pctInProgress.BackgroundImage = My.Resources.Progress
            pctInProgress.Show()
            Application.DoEvents()

            'With connection - verify Subscription and setup channels
            connObj.ValidateChannels()

            'Set progress indicator to next image
            pctInProgress.Hide()
            pctInProgress.BackgroundImage = My.Resources.Initializing
            pctInProgress.Show()
            Application.DoEvents()

            Dim XPos, CW As Integer
            'Instatiate Controller Form
            Dim frmMainController As New frmController

            XPos = Screen.PrimaryScreen.WorkingArea.Width
            CW = frmMainController.Size.Width

            'If chkDefault is set, store the ID and Password
            If blnUseDefault = False Then
                If chkDefault.Checked = True Then
                    ' intDefault is set only for a manual login with the box ticked; a default
                    ' login never sets it.
                    frmMainController.intDefault = 1
                End If
            End If

            'Set Login and Password to new form's attributes; Load and show controller form
            frmMainController.strUserID = strLogin
            frmMainController.strPass = strPwd

            'pass the connection object that was instantiated at a higher level
            frmMainController.connObj = connObj

            'Cleanup the local instance of connection object - so that the controller version is unique
            connObj = Nothing
            ' After the session is handed to the controller, this form holds no session, database
            ' or login object, so LoginProcess must not run again on this instance.
            If dbObj IsNot Nothing Then
                dbObj = Nothing
            End If
            If loginObj IsNot Nothing Then
                loginObj = Nothing
            End If

            ' X is half the working width minus half the controller's current width, e.g. 1920/2 -
            ' 742/2 = 589 when it is already 742 wide; Y stays at 2 and the size is forced to 742
            ' by 85.
            frmMainController.SetBounds((XPos / 2) - (CW / 2), 2, 742, 85)
            frmMainController.Show()

            'Return cursor to normal
            Cursor = Cursors.Default

            'Set focus to the controller form and hide the login form                        
            frmMainController.Focus()
            ' The login form is hidden and made fully transparent rather than closed, so it stays
            ' alive while the controller runs.
            Me.Hide()
            Me.Opacity = 0

        Else

            'Hide Progress Bar
            pctInProgress.Hide()

            'Display the connection failure message
            MessageBox.Show("Sorry - your login information could not be validated." & vbCrLf _
            & "Please check the Login ID and/or password and try again." & vbCrLf & vbCrLf _
            & "(If you continue to receive this message, there may be a problem" & vbCrLf _
            & "establishing connection to the XM Radio Online Service.)", "Connection Failure", MessageBoxButtons.OK)

            'If default login was selected, display the manual login controls, else set focus to user ID text box
            If blnUseDefault = True Then

                ' A failed default login falls back to manual entry and does not retry the stored
                ' account.
                gbDefault.Visible = False
                gbLogin.Visible = True
                gbLogin.SetBounds(134, 2, 300, 164)
                Me.AcceptButton = btnLoginAcct

                'Set transparent password char
                txtPassword.PasswordChar = Chr(149)
                Cursor = Cursors.Default

            Else

                'Select all text
                txtUserID.SelectionStart = 0
                ' The whole user ID is selected so that retyping replaces it.
                txtUserID.SelectionLength = txtUserID.Text.Length
                txtUserID.Focus()
                Cursor = Cursors.Default

            End If

        End If

    End Sub

    '*************************************************************************************************************************************************
    'Occurs when exit button is clicked to kill the application
    Private Sub ExitForm(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExitAcct.Click, btnExitAuto.Click

        ' End stops the whole application at once, not just this form.
        Me.Close()
        End
    End Sub

    '*************************************************************************************************************************************************
#End Region
    '*************************************************************************************************************************************************
End Class
