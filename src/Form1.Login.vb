' Handles login, logout, exit and the serial link. LoginBtn_Click scans the user rows for a
' matching name and password, checks the password age and the stored failed-attempt count, and
' then rebuilds the tab pages and button panel from the user's admin, reviewer and operator flags.
' It finishes by opening the instrument port through InitComm. Wrong passwords raise the stored
' count, and every failed click raises LoginRetry; past 5, either one disables the login fields
' until LoginDisableTimer ticks a minute later. The forgot-password path stores a password from
' NewResetPassword and flags the account for change. SDev_DataReceived treats each serial line as
' activity and passes it on through RawDataRead and RawDataReceived.
Imports System.IO.Ports
Partial Public Class Form1

    Inherits System.Windows.Forms.Form

    Private Sub LoginBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoginBtn.Click
        Dim index As Integer
        Dim UserInfo As New DataSet1.UserInfoDataTable
        ' Default of 2 minutes, set before any check, so it stays in force for the idle timer
        ' unless a login succeeds and replaces it.
        iLogOffTime = 2

        ' The fill is outside the Try, so a database failure here leaves the method without the
        ' error dialog or audit row.
        UserInfoTableAdapter1.Fill(UserInfo)

        Try
            ' Timer1 is restarted at 100 ms on every click, whether or not the login then
            ' succeeds.
            Timer1.Enabled = True
            Timer1.Interval = 100
            Timer1.Start()

            ' User and admin fields are blanked so a previous user's entries never show; a
            ' successful login refills them from the matched row near the end.
            UserPasswordTBox.Text = ""
            UserConfirmPasswordTBox.Text = ""
            FullNameEntry.Text = ""
            LocationEntry.Text = ""
            PasswordResetAnsTBox.Text = ""
            PasswordResetHintTBox.Text = ""
            PassRenewalTimeTBox.Text = ""
            MinPassLengthTBox.Text = ""
            AutoLogoutTimeTBox.Text = ""


            ' The first row whose name and password both match wins. If a name appears twice, a
            ' wrong password on one row raises only that row's count, and the scan goes on to the
            ' next row.
            For index = 0 To UserInfo.Rows.Count - 1
                If UserInfo.Rows(index).Item(UserInfo.UsrNameColumn.Ordinal) = UsernameEntry.Text Then
                    If UserInfo.Rows(index).Item(UserInfo.UsrPasswordColumn.Ordinal) = PasswordEntry.Text Then
                        ' Row index of the logged-in user in this fill's row order.
                        SelectedUser = index
                        OperatorName = UserInfo.Item(index).Item(UserInfo.UsrNameColumn.Ordinal)
                        OperatorFullName = UserInfo.Item(index).Item(UserInfo.UserFullNameColumn.Ordinal)
                        OperatorLocation = UserInfo.Item(index).Item(UserInfo.UserLocationColumn.Ordinal)
                        ' The user's own logout minutes replace the default; IdleTimer_Tick and
                        ' SDev_DataReceived multiply them by 60000.
                        iLogOffTime = Val(UserInfo.Item(index).Item(UserInfo.UserLogoutTimeColumn.Ordinal))
                        ' A row with no recorded password-change date is sent to the expired
                        ' branch further down and refused.
                        If Not IsDBNull(UserInfo.Item(index).Item(UserInfo.UsrPasswordChangeColumn.Ordinal)) Then
                            If UserInfo.Item(index).Item(UserInfo.UserChangePasswordColumn.Ordinal) = False Then
                                ' Age is measured in hours, e.g. an expiry of 30 days gives 720
                                ' hours, so a change 721 hours ago is refused. An expiry of 0
                                ' skips the test, matching PassRenewalTimeTBox where 0 disables
                                ' expiry. The test runs only when the change flag is False;
                                ' otherwise the user goes on to the forced update page.
                                If Val(UserInfo.Item(index).Item(UserInfo.UserPasswordExpiryColumn.Ordinal)) > 0 AndAlso (DateDiff(DateInterval.Hour, UserInfo.Item(index).Item(UserInfo.UsrPasswordChangeColumn.Ordinal), (Now))) > (Val(UserInfo.Item(index).Item(UserInfo.UserPasswordExpiryColumn.Ordinal)) * 24) Then
                                    EventsTrailTableAdapter1.Insert("Expired password error", Now(), UsernameEntry.Text, "")
                                    dialog.Label1.BackColor = Color.Transparent
                                    dialog.OKBtn.Enabled = False
                                    dialog.Label1.Text = "Your password is expired. Kindly update your password"
                                    dialog.ShowDialog()
                                    UsernameEntry.Text = ""
                                    PasswordEntry.Text = ""

                                    Exit Sub
                                End If
                            End If

                            ' A stored count above 5 refuses even a correct password, with the
                            ' same message and audit text as an expired password.
                            If UserInfo.Item(index).Item(UserInfo.UsrFailedlAtemptsColumn.Ordinal) > 5 Then
                                EventsTrailTableAdapter1.Insert("Expired password error", Now(), UsernameEntry.Text, "")
                                dialog.Label1.BackColor = Color.Transparent
                                dialog.OKBtn.Enabled = False
                                dialog.Label1.Text = "Your password is expired. Kindly update your password"
                                dialog.ShowDialog()
                                UsernameEntry.Text = ""
                                PasswordEntry.Text = ""

                                Exit Sub

                            End If
                        Else
                            EventsTrailTableAdapter1.Insert("Expired password error", Now(), UsernameEntry.Text, "")
                            dialog.Label1.BackColor = Color.Transparent
                            dialog.OKBtn.Enabled = False
                            dialog.Label1.Text = "Your password is expired. Kindly update your password"
                            dialog.ShowDialog()
                            UsernameEntry.Text = ""
                            PasswordEntry.Text = ""

                            Exit Sub
                        End If

                        ' The count is reset only in memory here; the Update near the end writes
                        ' it back.
                        UserInfo.Rows(index).Item(UserInfo.UsrFailedlAtemptsColumn.Ordinal) = 0
                        StatusStrip1.Visible = True
                        ' Admin is tested first, then reviewer, then operator, so a user with
                        ' several flags gets the greeting and audit text of the first match. The
                        ' pages added later depend on each flag separately.
                        If UserInfo.Rows(index).Item(UserInfo.UsrAdminColumn.Ordinal) = True Then

                            OpenUser()
                            dialog.Label1.BackColor = Color.Transparent
                            dialog.OKBtn.Enabled = False
                            dialog.Label1.Text = "Administrator " + OperatorName + " Logged in"
                            dialog.ShowDialog()
                            StatusUsername.Text = "Administrator : " + OperatorName
                            EventsTrailTableAdapter1.Insert("Logged as Administrator", Now(), UsernameEntry.Text, "")
                        ElseIf UserInfo.Rows(index).Item(UserInfo.UsrReviewerColumn.Ordinal) = True Then
                            BlockUser()

                            dialog.Label1.BackColor = Color.Transparent
                            dialog.OKBtn.Enabled = False
                            dialog.Label1.Text = "Reviewer " + OperatorName + " Logged in"
                            dialog.ShowDialog()

                            StatusUsername.Text = "Reviewer : " + OperatorName
                            EventsTrailTableAdapter1.Insert("Logged as Reviewer", Now(), UsernameEntry.Text, "")

                        ElseIf UserInfo.Rows(index).Item(UserInfo.UsrOperatorColumn.Ordinal) = True Then
                            BlockUser()

                            dialog.Label1.BackColor = Color.Transparent
                            dialog.OKBtn.Enabled = False
                            dialog.Label1.Text = "Operator " + OperatorName + " Logged in"
                            dialog.ShowDialog()

                            StatusUsername.Text = "Operator : " + OperatorName
                            EventsTrailTableAdapter1.Insert("Logged as Operator", Now(), UsernameEntry.Text, "")


                        End If

                        ' Mono's TabControl fails while painting when the page that holds the focus is removed, so the focus leaves first.
                        Tab1.Focus()
                        ' Every page leaves with its button, and the button's ImageIndex is set
                        ' while it is off the panel. The roles then re-add only what the user may
                        ' see.
                        If Tab1.Controls.Contains(LoginPage) Then
                            Tab1.Controls.Remove(LoginPage)
                            FlowLayoutPanel1.Controls.Remove(LoginBtn1)
                            LoginBtn1.ImageIndex = 7
                        End If

                        If Tab1.Controls.Contains(MeasurementPage) Then
                            Tab1.Controls.Remove(MeasurementPage)
                            FlowLayoutPanel1.Controls.Remove(MeasurementBtn)
                            MeasurementBtn.ImageIndex = 8
                        End If

                        If Tab1.Controls.Contains(UserPage) Then
                            Tab1.Controls.Remove(UserPage)
                            FlowLayoutPanel1.Controls.Remove(UserBtn)
                            UserBtn.ImageIndex = 11
                        End If

                        If Tab1.Controls.Contains(SetPage) Then
                            Tab1.Controls.Remove(SetPage)
                            FlowLayoutPanel1.Controls.Remove(InstrumentBtn)
                            InstrumentBtn.ImageIndex = 10
                        End If

                        If Tab1.Controls.Contains(ReviewPage) Then
                            Tab1.Controls.Remove(ReviewPage)
                            FlowLayoutPanel1.Controls.Remove(SearchBtn)
                            SearchBtn.ImageIndex = 9
                        End If

                        If Tab1.Controls.Contains(AuditTrailPage) Then
                            Tab1.Controls.Remove(AuditTrailPage)
                            FlowLayoutPanel1.Controls.Remove(AuditBtn)
                            AuditBtn.ImageIndex = 12

                        End If

                        If Tab1.Controls.Contains(AdminPage) Then
                            Tab1.Controls.Remove(AdminPage)
                            FlowLayoutPanel1.Controls.Remove(BackupBtn)
                            BackupBtn.ImageIndex = 13
                        End If


                        ' Pumps messages until the removals have taken effect. Tab1 must hold only
                        ' the seven pages handled above at this point, or the loop never ends.
                        Do Until Tab1.Controls.Count = 0
                            Application.DoEvents()
                        Loop

                        ' With the change flag False, pages follow the roles. With it set, only
                        ' the user page is offered so the details can be updated first.
                        If UserInfo.Item(index).Item(UserInfo.UserChangePasswordColumn.Ordinal) = False Then

                            ' Pages are added in operator, reviewer, admin order, and each
                            ' SelectTab overrides the one before. An operator who is also a
                            ' reviewer therefore lands on ReviewPage, and any admin lands on
                            ' UserPage.
                            If UserInfo.Rows(index).Item(UserInfo.UsrOperatorColumn.Ordinal) = True Then
                                Tab1.Controls.Add(MeasurementPage)
                                FlowLayoutPanel1.Controls.Add(MeasurementBtn)
                                MeasurementBtn.ImageIndex = 1
                                Tab1.SelectTab(MeasurementPage)

                            End If

                            If UserInfo.Rows(index).Item(UserInfo.UsrReviewerColumn.Ordinal) = True Then

                                '---- Enable audit management page ----'
                                Tab1.Controls.Add(ReviewPage)
                                FlowLayoutPanel1.Controls.Add(SearchBtn)
                                ' Image 9 is used when a measurement button was added before this
                                ' one, and image 2 when none was.
                                If UserInfo.Rows(index).Item(UserInfo.UsrOperatorColumn.Ordinal) = True Then
                                    SearchBtn.ImageIndex = 9
                                Else
                                    SearchBtn.ImageIndex = 2
                                End If

                                Tab1.Controls.Add(AuditTrailPage)
                                FlowLayoutPanel1.Controls.Add(AuditBtn)

                                Tab1.SelectTab(ReviewPage)
                                AuditBtn.ImageIndex = 12

                            End If
                            If UserInfo.Rows(index).Item(UserInfo.UsrAdminColumn.Ordinal) = True Then

                                '---- Enable user management page ----'
                                Tab1.Controls.Add(UserPage)

                                FlowLayoutPanel1.Controls.Add(UserBtn)
                                ' Same rule as the search button: image 4 only when neither an
                                ' operator nor a reviewer button precedes it.
                                If UserInfo.Rows(index).Item(UserInfo.UsrOperatorColumn.Ordinal) = True Or UserInfo.Rows(index).Item(UserInfo.UsrReviewerColumn.Ordinal) = True Then
                                    UserBtn.ImageIndex = 11
                                Else
                                    UserBtn.ImageIndex = 4
                                End If

                                '---- Enable setting page ----'
                                Tab1.Controls.Add(SetPage)

                                FlowLayoutPanel1.Controls.Add(InstrumentBtn)
                                InstrumentBtn.ImageIndex = 10

                                Tab1.Controls.Add(AdminPage)
                                FlowLayoutPanel1.Controls.Add(BackupBtn1)
                                BackupBtn1.ImageIndex = 13

                                Tab1.SelectTab(UserPage)
                            End If
                            ' Opens the selected instrument's port quietly; with False, a failure
                            ' shows no dialog and writes no audit row.
                            InitComm(False)
                        Else
                            ' Forced-update path: the user page alone is added, so the login ends
                            ' with only that page in Tab1.
                            BlockUser()

                            dialog.Label1.BackColor = Color.Transparent
                            dialog.OKBtn.Enabled = False
                            dialog.Label1.Text = "Data needs to be updated for " + OperatorName
                            dialog.ShowDialog()

                            Tab1.Controls.Add(UserPage)
                            FlowLayoutPanel1.Controls.Add(UserBtn)
                            UserBtn.ImageIndex = 4

                        End If
                        UsernameEntry.Text = ""
                        PasswordEntry.Text = ""

                        ' Refills the user page from the matched row, including the admin settings
                        ' that the Validating handlers later clamp.
                        FullNameEntry.Text = FixNull(UserInfo.Item(index).Item(UserInfo.UserFullNameColumn.Ordinal))
                        LocationEntry.Text = FixNull(UserInfo.Item(index).Item(UserInfo.UserLocationColumn.Ordinal))
                        PasswordResetHintTBox.Text = FixNull(UserInfo.Item(index).Item(UserInfo.UserHintColumn.Ordinal))
                        PassRenewalTimeTBox.Text = FixNull(UserInfo.Item(index).Item(UserInfo.UserPasswordExpiryColumn.Ordinal))
                        MinPassLengthTBox.Text = FixNull(UserInfo.Item(index).Item(UserInfo.UserMinimumCharColumn.Ordinal))
                        AutoLogoutTimeTBox.Text = FixNull(UserInfo.Item(index).Item(UserInfo.UserLogoutTimeColumn.Ordinal))

                        ' Writes the reset failed count back for the matched row.
                        UserInfoTableAdapter1.Update(UserInfo)
                        DataGridView1.Rows.Clear()
                        DataGridView4.Rows.Clear()
                        ForgotPasswordBtn.Checked = False
                        ' Zeroed on success, so earlier failures do not count toward locking out
                        ' the next user.
                        LoginRetry = 0

                        Exit Sub


                    Else

                        If ForgotPasswordBtn.Checked = True Then
                            ' AndAlso stops a locked account (count above 5) before the InputBox
                            ' is shown, and sends it to the else path, which raises the count
                            ' again. The answer must match the stored answer exactly.
                            If UserInfo.Item(index).Item(UserInfo.UsrFailedlAtemptsColumn.Ordinal) <= 5 AndAlso InputBox("Answer the following -" & ControlChars.NewLine & UserInfo.Item(index).Item(UserInfo.UserHintColumn.Ordinal), "Reset forgotten password") = UserInfo.Item(index).Item(UserInfo.UserAnswerColumn.Ordinal) Then
                                ' The new password is stored and shown once in the dialog. The
                                ' change flag is then set, so the next login lands on the user
                                ' page only.
                                Dim ResetPassword As String = NewResetPassword()
                                UserInfo.Item(index).Item(UserInfo.UsrPasswordColumn.Ordinal) = ResetPassword
                                dialog.Label1.BackColor = Color.Transparent
                                dialog.OKBtn.Enabled = False
                                dialog.Label1.Text = "Password for " + UsernameEntry.Text + " reset to " + ResetPassword + ". Change it immediately"
                                dialog.ShowDialog()

                                EventsTrailTableAdapter1.Insert("Password reset", Now(), UsernameEntry.Text, "")
                                UserInfo(index).Item(UserInfo.UserChangePasswordColumn.Ordinal) = True
                                ' Only this row is written, saving the new password and the change
                                ' flag immediately.
                                UserInfoTableAdapter1.Update(UserInfo.Rows(index))
                                ForgotPasswordBtn.Checked = False
                                Exit Sub

                            Else
                                ForgotPasswordBtn.Checked = False
                                ' The count is saved at once, so it survives a restart. From 5,
                                ' one more failure makes 6, which is above 5 and locks. Below
                                ' that, control falls through the loop to the LoginRetry check.
                                UserInfo.Item(index).Item(UserInfo.UsrFailedlAtemptsColumn.Ordinal) = UserInfo.Item(index).Item(UserInfo.UsrFailedlAtemptsColumn.Ordinal) + 1
                                UserInfoTableAdapter1.Update(UserInfo.Rows(index))
                                If UserInfo.Item(index).Item(UserInfo.UsrFailedlAtemptsColumn.Ordinal) > 5 Then
                                    EventsTrailTableAdapter1.Insert("Too many unsuccessful attempts", Now(), UsernameEntry.Text, "")
                                    UsernameEntry.Text = ""
                                    UsernameEntry.Enabled = False
                                    PasswordEntry.Text = ""
                                    PasswordEntry.Enabled = False
                                    LoginBtn.Enabled = False
                                    ' 60000 ms is one minute, after which LoginDisableTimer_Tick
                                    ' re-enables the fields. The stored count stays above 5, so a
                                    ' correct password for this user is still refused by the check
                                    ' further up.
                                    LoginDisableTimer.Interval = 60000
                                    LoginDisableTimer.Start()
                                    dialog.Label1.BackColor = Color.Transparent
                                    dialog.OKBtn.Enabled = False
                                    dialog.Label1.Text = "Maximum number of unsuccessful attempts exceeded..  Login disabled !! Contact Administrator"
                                    dialog.ShowDialog()

                                    UsernameEntry.Text = ""
                                    PasswordEntry.Text = ""
                                    LoginRetry = 0
                                    Exit Sub
                                End If
                            End If
                        Else
                            ForgotPasswordBtn.Checked = False
                            ' Same counting as the forgot-password failure above, for a plain
                            ' wrong password.
                            UserInfo.Item(index).Item(UserInfo.UsrFailedlAtemptsColumn.Ordinal) = UserInfo.Item(index).Item(UserInfo.UsrFailedlAtemptsColumn.Ordinal) + 1
                            UserInfoTableAdapter1.Update(UserInfo.Rows(index))
                            If UserInfo.Item(index).Item(UserInfo.UsrFailedlAtemptsColumn.Ordinal) > 5 Then
                                EventsTrailTableAdapter1.Insert("Too many unsuccessful attempts", Now(), UsernameEntry.Text, "")
                                UsernameEntry.Text = ""
                                UsernameEntry.Enabled = False
                                PasswordEntry.Text = ""
                                PasswordEntry.Enabled = False
                                LoginBtn.Enabled = False
                                LoginDisableTimer.Interval = 60000
                                LoginDisableTimer.Start()
                                dialog.Label1.BackColor = Color.Transparent
                                dialog.OKBtn.Enabled = False
                                dialog.Label1.Text = "Maximum number of unsuccessful attempts exceeded..  Login disabled !! Contact Administrator"
                                dialog.ShowDialog()

                                UsernameEntry.Text = ""
                                PasswordEntry.Text = ""
                                LoginRetry = 0
                                Exit Sub
                            End If
                        End If
                    End If

                End If
            Next
            ' Reached for an unknown name, and for a wrong password that did not lock the account.
            ' LoginRetry rises by one per failed click, from 0 to 6 over six failures, so the
            ' seventh failed click is the one that locks.
            If LoginRetry > 5 Then
                EventsTrailTableAdapter1.Insert("Too many unsuccessful attempts", Now(), UsernameEntry.Text, "")
                UsernameEntry.Text = ""
                UsernameEntry.Enabled = False
                PasswordEntry.Text = ""
                PasswordEntry.Enabled = False
                LoginBtn.Enabled = False
                LoginDisableTimer.Interval = 60000
                LoginDisableTimer.Start()
                dialog.Label1.BackColor = Color.Transparent
                dialog.OKBtn.Enabled = False
                dialog.Label1.Text = "Maximum number of unsuccessful attempts exceeded..  Login disabled for a minute !! Contact Administrator"
                dialog.ShowDialog()

                UsernameEntry.Text = ""
                PasswordEntry.Text = ""
                LoginRetry = 0
                Exit Sub
            Else
                LoginRetry = LoginRetry + 1

                dialog.Label1.BackColor = Color.Transparent
                dialog.OKBtn.Enabled = False
                dialog.Label1.Text = "Invalid Electronic Login"
                dialog.ShowDialog()
                ' The audit row is written after the dialog closes, using the entered name even
                ' when no such user exists.
                EventsTrailTableAdapter1.Insert("Unsuccessful login attempt", Now(), UsernameEntry.Text, "")

                UsernameEntry.Text = ""
                PasswordEntry.Text = ""
                Exit Sub
            End If

        Catch
            ' Any exception in the attempt ends here. If the audit insert below also fails, its
            ' exception leaves the handler.
            dialog.Label1.BackColor = Color.OrangeRed
            dialog.Label1.Text = "Login error .. .  ."
            dialog.OKBtn.Enabled = True
            dialog.ShowDialog()
            EventsTrailTableAdapter1.Insert("Unknown error while login", Now(), UsernameEntry.Text, "")

        End Try
    End Sub

    ''' <summary>
    ''' Builds an 8-character password from a 32-character set that leaves out I, O, 0 and 1.
    ''' Because 256 divides evenly by 32, each byte picks every character with equal chance, giving
    ''' 32^8 = 2^40 possible passwords. Shared, since it uses no form state.
    ''' </summary>
    Private Shared Function NewResetPassword() As String
        Const ResetChars As String = "ABCDEFGHJKLMNPQRSTUVWXYZ23456789"
        Dim RandomBytes(7) As Byte
        Using Rng As New System.Security.Cryptography.RNGCryptoServiceProvider()
            Rng.GetBytes(RandomBytes)
        End Using
        Dim Result As New System.Text.StringBuilder(RandomBytes.Length)
        For Each B As Byte In RandomBytes
            Result.Append(ResetChars(B Mod ResetChars.Length))
        Next
        Return Result.ToString()
    End Function

    ''' <summary>
    ''' Stops after the first tick, so each lockout lasts a single interval.
    ''' </summary>
    Private Sub LoginDisableTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoginDisableTimer.Tick
        UsernameEntry.Enabled = True
        PasswordEntry.Enabled = True
        LoginDisableTimer.Stop()
        LoginBtn.Enabled = True

    End Sub
    ''' <summary>
    ''' Menu logout: removes every page but the login page, the same way as the idle logout.
    ''' </summary>
    Private Sub LoginToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoginToolStripMenuItem.Click

        ' Mono's TabControl fails while painting when the page that holds the focus is removed, so the focus leaves first.
        Tab1.Focus()
        If Tab1.Controls.Contains(MeasurementPage) Then
            Tab1.Controls.Remove(MeasurementPage)
            FlowLayoutPanel1.Controls.Remove(MeasurementBtn)

        End If
        If Tab1.Controls.Contains(UserPage) Then
            Tab1.Controls.Remove(UserPage)
            FlowLayoutPanel1.Controls.Remove(UserBtn)

        End If
        If Tab1.Controls.Contains(SetPage) Then
            Tab1.Controls.Remove(SetPage)
            FlowLayoutPanel1.Controls.Remove(InstrumentBtn)

        End If
        If Tab1.Controls.Contains(ReviewPage) Then
            Tab1.Controls.Remove(ReviewPage)
            FlowLayoutPanel1.Controls.Remove(SearchBtn)
        End If
        If Tab1.Controls.Contains(AuditTrailPage) Then
            Tab1.Controls.Remove(AuditTrailPage)
            FlowLayoutPanel1.Controls.Remove(AuditBtn)
        End If
        If Tab1.Controls.Contains(AdminPage) Then
            Tab1.Controls.Remove(AdminPage)
            FlowLayoutPanel1.Controls.Remove(BackupBtn1)
        End If
        StatusStrip1.Visible = False

        ' Pumps messages until the removals have taken effect, leaving either no page or only the
        ' login page.
        Do Until Tab1.Controls.Count = 0 Or (Tab1.Controls.Count = 1 And Tab1.Controls.Contains(LoginPage))
            Application.DoEvents()
        Loop
        ' Written before OperatorName is cleared, so the row names who logged out.
        EventsTrailTableAdapter1.Insert(OperatorName + " Logged out", Now(), OperatorName, "")
        ' Added only if missing, so repeated logouts never add a second login page or button.
        If Not (Tab1.Controls.Contains(LoginPage)) Then

            Tab1.Controls.Add(LoginPage)
            Tab1.SelectedTab = LoginPage
            FlowLayoutPanel1.Controls.Add(LoginBtn1)

        End If
        OperatorName = ""

        ' Status and reading displays are blanked so the next user sees nothing from this session.
        StatusUsername.Text = "User : "
        UnitSelectUser.Text = ""
        ReadingDate.Text = ""
        ReadingTime.Text = ""
        ReadingTemp.Text = ""
        UnitDisplay.Text = ""
        ReadingDisplay.Text = ""

    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Recorded before closing, under whoever is logged in, or the cleared name if no one is.
        EventsTrailTableAdapter1.Insert("Application shutdown", Now(), OperatorName, "")
        Me.Close()
    End Sub
    ''' <summary>
    ''' Mode chooses whether a failure is reported: True shows a dialog and writes an audit row,
    ''' False stays silent.
    ''' </summary>
    Private Sub InitComm(ByVal Mode As Boolean)

        Dim ProductSetting As New DataSet1.ProductSettingsDataTable
        Try


            ' Closed first so the new settings take effect on the next Open.
            If SDev.IsOpen Then SDev.Close()

            ProductSettingsTableAdapter1.Fill(ProductSetting)
            ' SelectedInstrument is a row index in the same order LoadDataBase fills its lists. If
            ' it is past the last row, nothing is set and the port stays closed.
            If ProductSetting.Rows.Count > SelectedInstrument Then
                SDev.PortName = ProductSetting(SelectedInstrument).Item(ProductSetting.ProdComPortColumn.Ordinal)
                SDev.BaudRate = ProductSetting(SelectedInstrument).Item(ProductSetting.ProdBaudrateColumn.Ordinal)
                SDev.DataBits = ProductSetting(SelectedInstrument).Item(ProductSetting.ProdDataBitsColumn.Ordinal)
                ' Parity text other than Odd, Even or None leaves the port's previous parity in
                ' place.
                If ProductSetting(SelectedInstrument).Item(ProductSetting.ProdParityColumn.Ordinal) = "Odd" Then
                    SDev.Parity = Parity.Odd

                ElseIf ProductSetting(SelectedInstrument).Item(ProductSetting.ProdParityColumn.Ordinal) = "Even" Then
                    SDev.Parity = Parity.Even
                ElseIf ProductSetting(SelectedInstrument).Item(ProductSetting.ProdParityColumn.Ordinal) = "None" Then
                    SDev.Parity = Parity.None
                End If
                SDev.StopBits = ProductSetting(SelectedInstrument).Item(ProductSetting.ProdStopBitsColumn.Ordinal)
                ' An Open failure, for example a missing port name, goes to the Catch.
                If Not SDev.IsOpen Then SDev.Open()

            End If

        Catch
            If Mode = True Then
                dialog.Label1.BackColor = Color.OrangeRed
                dialog.OKBtn.Enabled = True
                dialog.Label1.Text = "Communication port is not available !!  Check serial port settings of this instrument"
                dialog.ShowDialog()
                EventsTrailTableAdapter1.Insert("Communication port error", Now(), OperatorName, "")
            End If
        End Try
    End Sub
    Private Sub SDev_DataReceived(ByVal sender As System.Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SDev.DataReceived
        Try

            ' Each received line restarts the idle countdown, so instrument traffic counts as
            ' activity and delays auto logout.
            IdleTimer.Enabled = False
            IdleTimer.Interval = iLogOffTime * 60000
            IdleTimer.Enabled = True

            ' ReadLine waits for the port's newline. DiscardInBuffer then drops whatever followed,
            ' so if two lines arrive together only the first is kept.
            RawDataRead = SDev.ReadLine()
            SDev.DiscardInBuffer()
            ' The flag is set after the text is stored, so a reader that checks the flag finds
            ' RawDataRead already filled. Any read failure is swallowed, and the flag stays
            ' unchanged.
            RawDataReceived = True
        Catch

        End Try


    End Sub
End Class
