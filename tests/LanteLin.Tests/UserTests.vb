' Covers login, lockout, password rules and user administration through the Program harness. Each
' test seeds its own users, starts Form1, acts through its controls and then checks three things:
' the visible tab pages, the message texts collected in Messages, and rows in UserInfo and
' EventsTrail. Login and lockout outcomes are read back from the database. Behaviour driven by
' timers (unlocking the login, logging out when idle) is made to run by shortening the timer's
' Interval and then calling Pump so the tick is processed before the next assertion.
Imports System.ComponentModel

''' <summary>Users and login.</summary>
Public Class UserTests

    <Theory>
    <InlineData("oper", True, False, False, "MeasurementPage")>
    <InlineData("revi", False, True, False, "ReviewPage AuditTrailPage")>
    <InlineData("boss", False, False, True, "UserPage SetPage AdminPage")>
    Public Sub EachRoleLogsInToItsPages(ByVal name As String, ByVal isOperator As Boolean, ByVal isReviewer As Boolean, ByVal isAdmin As Boolean, ByVal pages As String)
        ' The theory seeds one user with the given role flags; pages is a space-separated list
        ' compared in order with the visible tabs.
        Using program As New Program(Sub(p) p.AddUser(name, "pass@word1", isOperator, isReviewer, isAdmin))
            program.Start()
            program.LogIn(name, "pass@word1")
            Assert.Equal(pages.Split(" "c), program.Pages())
            Assert.True(program.Form.StatusStrip1.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub TheFirstAdministratorIsSentToHisUserPageToCompleteHisDetails()
        Using program As New Program()
            program.Start()
            ' With no seeded users the default admin account logs in and gets only the user page,
            ' with the name box locked so only its own details can be edited.
            program.LogIn("admin", "admin@123")
            Assert.Equal({"UserPage"}, program.Pages())
            Assert.Contains("Data needs to be updated for admin", program.Messages)
            Assert.False(program.Form.UserNameCBox.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub WrongPasswordsCountAndPastFiveLockTheLoginUntilItsTimerTicks()
        Using program As New Program(Sub(p) p.AddUser("oper", "pass@word1", True, False, False))
            program.Start()
            ' Each of the first five wrong passwords raises UsrFailedlAtempts by one (attempt 3
            ' leaves 3) while the login button stays enabled.
            For attempt = 1 To 5
                program.LogIn("oper", "wrong")
                Assert.Equal(CLng(attempt), program.Query("SELECT UsrFailedlAtempts FROM UserInfo WHERE UsrName = 'oper'"))
                Assert.True(program.Form.LoginBtn.Enabled)
            Next
            ' The sixth wrong password disables the button and audits one lockout.
            program.LogIn("oper", "wrong")
            Assert.False(program.Form.LoginBtn.Enabled)
            Assert.Equal(1L, Lockouts(program, "oper"))
            ' Shortening the lock timer to 50 ms lets Pump process its tick, which re-enables the
            ' button.
            program.Form.LoginDisableTimer.Interval = 50
            program.Pump()
            Assert.True(program.Form.LoginBtn.Enabled)
            program.LogIn("oper", "pass@word1")
            ' The correct password is still refused after the unlock, so the tick only re-enables
            ' the button and does not reset the stored count.
            Assert.Equal({"LoginPage"}, program.Pages())

            program.Form.UsernameEntry.Text = "oper"
            program.Form.PasswordEntry.Text = "wrong"
            ' Change My Settings with a wrong password on the locked account audits a second
            ' lockout.
            program.Click(program.Form.ChangeMySettingsBtn)
            Assert.Equal(2L, Lockouts(program, "oper"))
        End Using
    End Sub

    ''' <summary>The lockouts that the audit trail holds under the name.</summary>
    Private Shared Function Lockouts(ByVal program As Program, ByVal name As String) As Long
        ' The name is bound to the ? placeholder rather than placed in the SQL text.
        Return program.Query("SELECT COUNT(*) FROM EventsTrail WHERE EventName = 'Too many unsuccessful attempts' AND EventOwner = ?", name)
    End Function

    <Fact>
    Public Sub UnknownNamesPastFiveLockTheLogin()
        Using program As New Program()
            program.Start()
            ' Unknown names count differently from a known user: six attempts are each audited and
            ' leave the button enabled, and only the seventh locks it.
            For attempt = 1 To 6
                program.LogIn("nobody", "x")
            Next
            Assert.Equal(6L, program.Events("Unsuccessful login attempt"))
            Assert.True(program.Form.LoginBtn.Enabled)
            program.LogIn("nobody", "x")
            Assert.False(program.Form.LoginBtn.Enabled)
            Assert.Equal(1L, Lockouts(program, "nobody"))

            ' Seven more Change My Settings clicks under the unknown name add exactly one lockout,
            ' not one per click.
            For attempt = 1 To 7
                program.Form.UsernameEntry.Text = "nobody"
                program.Click(program.Form.ChangeMySettingsBtn)
            Next
            Assert.Equal(2L, Lockouts(program, "nobody"))
        End Using
    End Sub

    <Fact>
    Public Sub AnExpiredPasswordIsRefusedUnlessExpiryIsOff()
        Using program As New Program(Sub(p)
                                         ' Ages of 91 and 1000 days are both past the expiry, but
                                         ' setting UserPasswordExpiry to '0' for "free" turns
                                         ' expiry off, so only "oper" is refused.
                                         p.AddUser("oper", "pass@word1", True, False, False, passwordAge:=91)
                                         p.AddUser("free", "pass@word1", True, False, False, passwordAge:=1000)
                                         p.Query("UPDATE UserInfo SET UserPasswordExpiry = '0' WHERE UsrName = 'free'")
                                     End Sub)
            program.Start()
            program.LogIn("oper", "pass@word1")
            Assert.Equal({"LoginPage"}, program.Pages())
            Assert.Contains("Your password is expired. Kindly update your password", program.Messages)
            program.LogIn("free", "pass@word1")
            Assert.Equal({"MeasurementPage"}, program.Pages())
        End Using
    End Sub

    <Fact>
    Public Sub TheHintQuestionResetsAForgottenPasswordThatMustThenBeChanged()
        Using program As New Program(Sub(p) p.AddUser("oper", "pass@word1", True, False, False))
            program.Start()
            ' The reset below succeeds with the harness Answer set to "Rex" before the
            ' forgot-password login.
            program.Answer = "Rex"
            program.Form.ForgotPasswordBtn.Checked = True
            program.LogIn("oper", "forgotten")
            ' The new password is read back from UserInfo; it must differ from the old one and
            ' appear in the message.
            Dim password As String = program.Query("SELECT UsrPassword FROM UserInfo WHERE UsrName = 'oper'")
            Assert.NotEqual("pass@word1", password)
            Assert.Contains("Password for oper reset to " & password & ". Change it immediately", program.Messages)
            program.LogIn("oper", password)
            ' Logging in with the reset password opens only the user page, so it must be changed
            ' before any work.
            Assert.Equal({"UserPage"}, program.Pages())

            ' A locked account is not reset, from the login or from Change My Settings.
            program.Form.LoginToolStripMenuItem.PerformClick()
            ' Six is past the limit of five, so the account counts as locked without repeating
            ' failed logins.
            program.Query("UPDATE UserInfo SET UsrFailedlAtempts = 6 WHERE UsrName = 'oper'")
            program.Form.ForgotPasswordBtn.Checked = True
            program.LogIn("oper", "forgotten")
            Assert.Contains("Maximum number of unsuccessful attempts exceeded..  Login disabled !! Contact Administrator", program.Messages)
            program.Form.ForgotPasswordBtn.Checked = True
            program.Form.UsernameEntry.Text = "oper"
            program.Click(program.Form.ChangeMySettingsBtn)
            ' Neither route changed the stored password while the account was locked.
            Assert.Equal(password, program.Query("SELECT UsrPassword FROM UserInfo WHERE UsrName = 'oper'"))
        End Using
    End Sub

    <Fact>
    Public Sub ChangeMySettingsOpensTheOwnUserPageOnlyAndSavesItsLimits()
        Using program As New Program(Sub(p) p.AddUser("boss", "pass@word1", False, False, True))
            program.Start()
            program.LogIn("boss", "pass@word1")
            program.Form.LoginToolStripMenuItem.PerformClick()
            program.Form.UsernameEntry.Text = "boss"
            program.Form.PasswordEntry.Text = "pass@word1"
            program.PutFocusIn(program.Form.ChangeMySettingsBtn)
            program.Click(program.Form.ChangeMySettingsBtn)
            Assert.Equal({"UserPage"}, program.Pages())
            Assert.Equal("boss", program.Form.UserNameCBox.Text)
            Assert.False(program.Form.AddUserBtn.Enabled)
            Assert.Equal(1L, program.Events("Change my settings"))

            ' Saving one's own settings without a new password must leave UsrPasswordChange as it
            ' was.
            Dim passwordChanged = program.Query("SELECT UsrPasswordChange FROM UserInfo WHERE UsrName = 'boss'")
            program.Click(program.Form.UserSaveBtn)
            Assert.Contains("User Data saved !", program.Messages)
            Assert.Equal(passwordChanged, program.Query("SELECT UsrPasswordChange FROM UserInfo WHERE UsrName = 'boss'"))
            ' || joins the three limits into one string, and the saved defaults read 90, 8 and 5.
            Assert.Equal("90|8|5", program.Query("SELECT UserPasswordExpiry || '|' || UserMinimumChar || '|' || UserLogoutTime FROM UserInfo WHERE UsrName = 'boss'"))
        End Using
    End Sub

    <Fact>
    Public Sub LogOutFromTheMenuAndAfterTheIdleTime()
        Using program As New Program(Sub(p) p.AddUser("oper", "pass@word1", True, False, False))
            program.Start()
            program.LogIn("oper", "pass@word1")
            program.PutFocusIn(program.Form.TestNameEntry)
            program.Form.LoginToolStripMenuItem.PerformClick()
            program.Pump()
            Assert.Equal({"LoginPage"}, program.Pages())
            Assert.Equal(1L, program.Events("oper Logged out"))

            program.LogIn("oper", "pass@word1")
            Assert.Equal({"MeasurementPage"}, program.Pages())
            program.PutFocusIn(program.Form.TestNameEntry)
            ' A 50 ms idle interval lets Pump fire the timer, which logs out under its own event
            ' name, distinct from a menu logout.
            program.Form.IdleTimer.Interval = 50
            program.Pump()
            Assert.Equal({"LoginPage"}, program.Pages())
            Assert.Equal(1L, program.Events("oper Auto Logout"))

            ' Log Out on the login page; should it hang, the login page is taken away after 3 s to end it.
            Dim hung = False
            Using giveUp As New Timer With {.Interval = 3000}
                AddHandler giveUp.Tick, Sub()
                                            giveUp.Stop()
                                            hung = True
                                            program.Form.Tab1.Controls.Remove(program.Form.LoginPage)
                                        End Sub
                giveUp.Start()
                program.Form.LoginToolStripMenuItem.PerformClick()
            End Using
            ' hung turns true only if the fallback tick ran, that is only if the click did not
            ' return within 3 s.
            Assert.False(hung)
            Assert.Equal({"LoginPage"}, program.Pages())
        End Using
    End Sub

    ''' <summary>
    ''' Fills every field AddUserBtn reads; with CheckBox1 checked, the saved user is expected to be
    ''' an operator.
    ''' </summary>
    Private Shared Sub FillNewUser(ByVal form As LanteLin.Form1, ByVal name As String, ByVal password As String)
        form.UserNameCBox.Text = name
        form.UserPasswordTBox.Text = password
        form.UserConfirmPasswordTBox.Text = password
        form.MinPassLengthTBox.Text = "8"
        form.CheckBox1.Checked = True
        form.PasswordResetHintTBox.Text = "Pet?"
        form.PasswordResetAnsTBox.Text = "Rex"
    End Sub

    <Fact>
    Public Sub AddAUserWithAPasswordThatKeepsTheRules()
        Using program As New Program(Sub(p) p.AddUser("boss", "pass@word1", False, False, True))
            program.Start()
            program.LogIn("boss", "pass@word1")
            FillNewUser(program.Form, "oper", "plainpassword")
            program.Click(program.Form.AddUserBtn)
            ' "plainpassword" has no special character, so it is refused and no row is written.
            Assert.Contains("Password must contain atleast one special character", program.Messages)
            Assert.Equal(0L, program.Query("SELECT COUNT(*) FROM UserInfo WHERE UsrName = 'oper'"))

            FillNewUser(program.Form, "oper", "pass#word2")
            program.Click(program.Form.AddUserBtn)
            ' The accepted user is also flagged to change the password, as with a reset.
            Assert.Equal(1L, program.Query("SELECT COUNT(*) FROM UserInfo WHERE UsrName = 'oper' AND UsrOperator AND UserChangePassword AND UsrPassword = 'pass#word2'"))
            Assert.Equal(1L, program.Events("New user addition"))
            Assert.Contains("oper", program.Form.UserNameCBox.Items.Cast(Of Object).Select(Function(i) i.ToString()))
        End Using
    End Sub

    <Fact>
    Public Sub SaveAUsersRolesButKeepOwnAdministratorRole()
        Using program As New Program(Sub(p)
                                         p.AddUser("boss", "pass@word1", False, False, True)
                                         p.AddUser("oper", "pass@word1", True, False, False)
                                         p.Query("UPDATE UserInfo SET UserChangePassword = 1 WHERE UsrName = 'oper'")
                                     End Sub)
            program.Start()
            program.LogIn("boss", "pass@word1")
            program.Form.UserNameCBox.SelectedItem = "oper"
            ' Pump lets the page load the chosen user's details before the fields are overwritten.
            program.Pump()
            program.Form.CheckBox2.Checked = True
            program.Form.PasswordResetHintTBox.Text = "Pet?"
            ' This password is 25 characters long, matching the minimum of 25 typed below, which
            ' the range test shows is the highest the box keeps.
            program.Form.UserPasswordTBox.Text = "pass@word-of-25-letters!!"
            program.Form.UserConfirmPasswordTBox.Text = "pass@word-of-25-letters!!"
            program.Form.MinPassLengthTBox.Text = "25"
            program.Click(program.Form.UserSaveBtn)
            Assert.Contains("User Data saved !", program.Messages)
            ' After the save the row has reviewer set, operator cleared and UserChangePassword
            ' still set from the fixture.
            Assert.Equal(1L, program.Query("SELECT COUNT(*) FROM UserInfo WHERE UsrName = 'oper' AND UsrReviewer AND NOT UsrOperator AND UserMinimumChar = '25' AND UserChangePassword"))

            program.Form.UserNameCBox.SelectedItem = "boss"
            program.Pump()
            ' Clearing CheckBox3 on one's own account is refused, and the admin flag stays stored.
            program.Form.CheckBox3.Checked = False
            program.Form.PasswordResetHintTBox.Text = "Pet?"
            program.Click(program.Form.UserSaveBtn)
            Assert.Contains("Can not change self from administrator", program.Messages)
            Assert.Equal(1L, program.Query("SELECT COUNT(*) FROM UserInfo WHERE UsrName = 'boss' AND UsrAdmin"))
        End Using
    End Sub

    ''' <summary>
    ''' Each row gives a typed value and what validation keeps: a value below the range is raised (5
    ''' becomes 15, 0 becomes 1), one above is capped (30 becomes 25, 2000 becomes 999), non-numbers
    ''' become 0, and values in range stay.
    ''' </summary>
    <Theory>
    <InlineData("PassRenewalTimeTBox", "5", "15")>
    <InlineData("PassRenewalTimeTBox", "abc", "0")>
    <InlineData("PassRenewalTimeTBox", "999", "999")>
    <InlineData("MinPassLengthTBox", "30", "25")>
    <InlineData("MinPassLengthTBox", "25", "25")>
    <InlineData("AutoLogoutTimeTBox", "0", "1")>
    <InlineData("AutoBackupTimeTBox", "2000", "999")>
    Public Sub TheBoxesOfTheUserAndAdminPagesKeepTheirRanges(ByVal box As String, ByVal typed As String, ByVal kept As String)
        Using program As New Program()
            program.Start()
            Dim field = DirectCast(program.Member(box), TextBox)
            field.Text = typed
            ' Raise calls the protected OnValidating by name, as when focus leaves the box, so the
            ' correcting handler runs without a real focus change.
            program.Raise(field, "OnValidating", New CancelEventArgs())
            program.Pump()
            Assert.Equal(kept, field.Text)
            ' A message is expected exactly when the value was changed.
            Assert.Equal(typed <> kept, program.Messages.Any())
        End Using
    End Sub
End Class
