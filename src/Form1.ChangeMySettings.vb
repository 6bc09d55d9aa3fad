' Signs a user in to edit their own settings, handles review of readings and backups, and drives
' the main tab control of Form1. The sign-in handler checks UsernameEntry and PasswordEntry
' against the user table and counts failures per user in the database and per form in LoginRetry.
' It also offers a hint-based password reset, and on success calls BlockUser and leaves only the
' user page in the tab control. Accept and reject mark the selected review-grid reading in the
' Data table, while the backup path and the last auto-backup time are stored as new Settings rows.
' Tab changes restart the idle timer, swap the button icons, and refresh the audit grid or the
' review search lists.
Imports System
Imports System.Data
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.IO.Ports
Imports System.Globalization.CultureInfo
Imports System.Security.Cryptography
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Walks every user row. A row whose name matches is checked, in this order, for the password,
    ''' a password reset and the failed-attempt count. A correct password signs in and exits;
    ''' otherwise the loop goes on, and falling out of it counts a failed attempt in LoginRetry.
    ''' </summary>
    Private Sub ChangeMySettingsBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeMySettingsBtn.Click
        Dim my_table As New DataSet1.UserInfoDataTable
        Dim index As Integer
        IdleTimer.Enabled = False
        IdleTimer.Interval = iLogOffTime * 60000
        IdleTimer.Enabled = True
        ' The table is filled before the Try, so a database failure at this point is not caught by
        ' this handler.
        UserInfoTableAdapter1.Fill(my_table)
        Try

            UserPasswordTBox.Text = ""
            UserConfirmPasswordTBox.Text = ""
            FullNameEntry.Text = ""
            LocationEntry.Text = ""
            PasswordResetAnsTBox.Text = ""
            PasswordResetHintTBox.Text = ""
            PassRenewalTimeTBox.Text = ""
            MinPassLengthTBox.Text = ""
            AutoLogoutTimeTBox.Text = ""


            For index = 0 To (my_table.Rows.Count - 1)
                If (my_table.Rows(index).Item(my_table.UsrNameColumn.Ordinal) = UsernameEntry.Text) Then
                    If (my_table.Rows(index).Item(my_table.UsrPasswordColumn.Ordinal) = PasswordEntry.Text) Then
                        SelectedUser = index
                        ' The failed-attempt count is reset in memory here and saved by the Update
                        ' further down.
                        my_table.Rows(index).Item(my_table.UsrFailedlAtemptsColumn.Ordinal) = 0
                        OperatorName = my_table.Item(index).Item(my_table.UsrNameColumn.Ordinal)
                        OperatorFullName = my_table.Item(index).Item(my_table.UserFullNameColumn.Ordinal)
                        OperatorLocation = my_table.Item(index).Item(my_table.UserLocationColumn.Ordinal)
                        ' A missing password-change time counts as expired. Otherwise the password
                        ' is expired when the expiry days are positive and more whole days have
                        ' passed: with 30 days, a change made 31 days ago warns and one made 30
                        ' days ago does not. The warning is only a notice; sign-in goes on either
                        ' way.
                        If Not IsDBNull(my_table.Item(index).Item(my_table.UsrPasswordChangeColumn.Ordinal)) Then
                            If Val(FixNull(my_table.Item(index).Item(my_table.UserPasswordExpiryColumn.Ordinal))) > 0 AndAlso DateDiff(DateInterval.Day, CDate(my_table.Item(index).Item(my_table.UsrPasswordChangeColumn.Ordinal)), Now) > Val(FixNull(my_table.Item(index).Item(my_table.UserPasswordExpiryColumn.Ordinal))) Then
                                EventsTrailTableAdapter1.Insert("Expired password error", Now, UsernameEntry.Text, "")
                                Dialog.Panel2.BackColor = System.Drawing.Color.Transparent
                                Dialog.OKBtn.Enabled = True
                                Dialog.Label1.Text = "Your password is expired. Kindly update your password"
                                Dialog.ShowDialog()
                            End If
                        Else
                            EventsTrailTableAdapter1.Insert("Expired password error", Now, UsernameEntry.Text, "")
                            Dialog.Panel2.BackColor = System.Drawing.Color.Transparent
                            Dialog.OKBtn.Enabled = True
                            Dialog.Label1.Text = "Your password is expired. Kindly update your password"
                            Dialog.ShowDialog()

                        End If


                        Dialog.Panel2.BackColor = System.Drawing.Color.Transparent
                        Dialog.OKBtn.Enabled = False
                        Dialog.Label1.Text = OperatorName + " Logged in"
                        Dialog.ShowDialog()
                        StatusUsername.Text = "User : " + OperatorName
                        ' BlockUser must run before the profile fields are filled below, since it
                        ' can set the user name box and so clear them.
                        BlockUser()
                        EventsTrailTableAdapter1.Insert("Change my settings", Now, UsernameEntry.Text, "")
                        ' Mono's TabControl fails while painting when the page that holds the focus is removed, so the focus leaves first.
                        Tab1.Focus()
                        If Tab1.Controls.Contains(LoginPage) Then Tab1.Controls.Remove(LoginPage)
                        If Tab1.Controls.Contains(MeasurementPage) Then Tab1.Controls.Remove(MeasurementPage)
                        If Tab1.Controls.Contains(UserPage) Then Tab1.Controls.Remove(UserPage)
                        If Tab1.Controls.Contains(SetPage) Then Tab1.Controls.Remove(SetPage)
                        If Tab1.Controls.Contains(ReviewPage) Then Tab1.Controls.Remove(ReviewPage)
                        If Tab1.Controls.Contains(AuditTrailPage) Then Tab1.Controls.Remove(AuditTrailPage)
                        ' Only the user page remains in the tab control, so the other pages are no
                        ' longer shown after this sign-in.
                        Tab1.Controls.Add(UserPage)
                        UsernameEntry.Text = ""
                        PasswordEntry.Text = ""
                        ' The password boxes stay empty. Only the profile and policy values are
                        ' shown, each passed through FixNull.
                        FullNameEntry.Text = FixNull(my_table.Item(index).Item(my_table.UserFullNameColumn.Ordinal))
                        LocationEntry.Text = FixNull(my_table.Item(index).Item(my_table.UserLocationColumn.Ordinal))
                        PasswordResetHintTBox.Text = FixNull(my_table.Item(index).Item(my_table.UserHintColumn.Ordinal))
                        PassRenewalTimeTBox.Text = FixNull(my_table.Item(index).Item(my_table.UserPasswordExpiryColumn.Ordinal))
                        MinPassLengthTBox.Text = FixNull(my_table.Item(index).Item(my_table.UserMinimumCharColumn.Ordinal))
                        AutoLogoutTimeTBox.Text = FixNull(my_table.Item(index).Item(my_table.UserLogoutTimeColumn.Ordinal))
                        ' Saves the zeroed failed-attempt count for this user.
                        UserInfoTableAdapter1.Update(my_table)
                        DataGridView1.Rows.Clear()
                        DataGridView4.Rows.Clear()
                        InitComm(True)
                        ForgotPasswordBtn.Checked = False
                        Exit Sub
                    End If
                    If (ForgotPasswordBtn.Checked = True) Then       'verify whether user knows the answer to security hint

                        ' AndAlso keeps the hint prompt from appearing once the user has more than
                        ' 5 failures. A correct answer sets a new random password and the change
                        ' flag, shows the password, saves only this row and exits. A wrong answer
                        ' just unchecks the option and counts as a failure below.
                        If my_table.Item(index).Item(my_table.UsrFailedlAtemptsColumn.Ordinal) <= 5 AndAlso InputBox("Answer the following -" & vbCrLf & my_table.Item(index).Item(my_table.UserHintColumn.Ordinal), "Reset forgotten password", "") = my_table.Item(index).Item(my_table.UserAnswerColumn.Ordinal) Then
                            Dim tempPassword As String = NewTemporaryPassword()
                            my_table.Item(index).Item(my_table.UsrPasswordColumn.Ordinal) = tempPassword  'reset password
                            my_table.Rows(index).Item(my_table.UserChangePasswordColumn.Ordinal) = True 'Force user to change password on next login
                            Dialog.Panel2.BackColor = System.Drawing.Color.Transparent
                            Dialog.OKBtn.Enabled = True
                            Dialog.Label1.Text = "Password for " + UsernameEntry.Text + " reset to " + tempPassword + ". Change it immediately"
                            Dialog.ShowDialog()
                            EventsTrailTableAdapter1.Insert("Password reset", Date.Now(), UsernameEntry.Text, "")
                            UserInfoTableAdapter1.Update(my_table.Rows(index))
                            ForgotPasswordBtn.Checked = False
                            Exit Sub
                        Else
                            ForgotPasswordBtn.Checked = False
                        End If
                    End If
                    ' The stored count is raised and saved at once, so it survives restarts. A
                    ' user at 5 goes to 6 here and is locked out; a count of 5 or less lets the
                    ' loop continue with the next rows.
                    my_table.Item(index).Item(my_table.UsrFailedlAtemptsColumn.Ordinal) = my_table.Item(index).Item(my_table.UsrFailedlAtemptsColumn.Ordinal) + 1
                    UserInfoTableAdapter1.Update(my_table.Rows(index))
                    If my_table.Item(index).Item(my_table.UsrFailedlAtemptsColumn.Ordinal) > 5 Then
                        EventsTrailTableAdapter1.Insert("Too many unsuccessful attempts", Now, UsernameEntry.Text, "")
                        UsernameEntry.Text = ""
                        UsernameEntry.Enabled = False
                        PasswordEntry.Text = ""
                        PasswordEntry.Enabled = False
                        LoginBtn.Enabled = False
                        ' The lock disables the entry fields and the login button and starts
                        ' LoginDisableTimer at 60000 ms, which is one minute.
                        LoginDisableTimer.Interval = 60000
                        LoginDisableTimer.Start()
                        Dialog.Panel2.BackColor = System.Drawing.Color.Transparent
                        Dialog.OKBtn.Enabled = True
                        Dialog.Label1.Text = "Maximum number of unsuccessful attempts exceeded ..  Login disabled for a minute !!  Contact Administrator"
                        Dialog.ShowDialog()
                        UsernameEntry.Text = ""
                        PasswordEntry.Text = ""
                        Exit Sub
                    End If
                End If

            Next
            ' LoginRetry counts, across calls, the failures that did not lock a specific user,
            ' such as unknown names. It is tested before it is raised, so the lock comes on the
            ' first call after the count has passed 5.
            If LoginRetry > 5 Then
                EventsTrailTableAdapter1.Insert("Too many unsuccessful attempts", Now, UsernameEntry.Text, "")
                UsernameEntry.Text = ""
                UsernameEntry.Enabled = False
                PasswordEntry.Text = ""
                PasswordEntry.Enabled = False
                LoginBtn.Enabled = False
                LoginDisableTimer.Interval = 60000
                LoginDisableTimer.Start()
                Dialog.Panel2.BackColor = System.Drawing.Color.Transparent
                Dialog.OKBtn.Enabled = True
                Dialog.Label1.Text = "Maximum number of unsuccessful attempts exceeded ..  Login disabled for a minute !!  Contact Administrator"
                Dialog.ShowDialog()
                UsernameEntry.Text = ""
                PasswordEntry.Text = ""
                Exit Sub
            End If

            LoginRetry = LoginRetry + 1
            Dialog.Panel2.BackColor = System.Drawing.Color.Transparent
            Dialog.OKBtn.Enabled = False
            Dialog.Label1.Text = "Invalid Electronic Login"
            Dialog.ShowDialog()
            EventsTrailTableAdapter1.Insert("Unsuccessful login attempt", Now, UsernameEntry.Text, "")
            UsernameEntry.Text = ""
            PasswordEntry.Text = ""

        Catch
            ' Any exception inside the Try, such as a failed save or a value that cannot be
            ' compared, shows a red error message and writes an entry to the audit trail.
            Dialog.Panel2.BackColor = System.Drawing.Color.OrangeRed
            Dialog.Label1.Text = "Login error .. .  ."
            Dialog.OKBtn.Enabled = True
            Dialog.ShowDialog()
            EventsTrailTableAdapter1.Insert("Unknown error while login", Now, UsernameEntry.Text, "")
        End Try
    End Sub

    ''' <summary>
    ''' Builds an 8-character password from the 62 letters and digits, one cryptographically random
    ''' byte at a time. Bytes of 248 or more are discarded because 248 is 4 × 62, so each character
    ''' matches exactly four of the kept byte values and none is favoured. For example, byte 130
    ''' gives 130 mod 62 = 6, the letter G, while byte 250 is dropped and another byte is drawn.
    ''' </summary>
    Private Shared Function NewTemporaryPassword() As String
        Const chars As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz0123456789"
        Dim sb As New System.Text.StringBuilder(8)
        Dim buffer(0) As Byte
        Using rng As New RNGCryptoServiceProvider()
            While sb.Length < 8
                rng.GetBytes(buffer)
                If buffer(0) < 248 Then
                    sb.Append(chars(buffer(0) Mod chars.Length))
                End If
            End While
        End Using
        Return sb.ToString()
    End Function

    ''' <summary>
    ''' Marks one reading as accepted. The whole Data table is loaded and the grid is scanned for
    ''' selected rows; the first selected row whose record ID exists in the table is updated in the
    ''' database, in the grid cell and in the audit trail. Exit For limits each click to that single
    ''' row even when several are selected, and a selected row whose ID is not found is skipped.
    ''' </summary>
    Private Sub AcceptBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AcceptBtn.Click
        Dim my_table As New DataSet1.DataDataTable
        Dim my_row As DataSet1.DataRow
        Dim i As Integer
        Dim recordno As Long


        IdleTimer.Enabled = False
        IdleTimer.Interval = iLogOffTime * 60000
        IdleTimer.Enabled = True

        DataTableAdapter1.Fill(my_table)
        For i = 1 To DataGridView4.Rows.Count
            If DataGridView4.Rows(i - 1).Selected = True Then
                ' The record ID is read by name from the grid's first data column; Val turns an
                ' empty or non-numeric cell into 0.
                recordno = Val(DataGridView4.Item("DataGridViewTextBoxColumn0", i - 1).Value)
                my_row = my_table.FindByRecordID(recordno)
                If my_row IsNot Nothing Then
                    my_row.Accept = "Accepted"
                    DataGridView4.Item("Accept", i - 1).Value = "Accepted"
                    DataTableAdapter1.Update(my_row)
                    EventsTrailTableAdapter1.Insert("Reading " & Val(DataGridView4.Item("DataGridViewTextBoxColumn0", i - 1).Value) & " accepted", Now, OperatorName, "")
                    Exit For
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Mirrors AcceptBtn_Click with the value Rejected, under the same single-row rule.
    ''' </summary>
    Private Sub RejectBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RejectBtn.Click
        Dim my_table As New DataSet1.DataDataTable
        Dim my_row As DataSet1.DataRow
        Dim i As Integer
        Dim recordno As Long


        IdleTimer.Enabled = False
        IdleTimer.Interval = iLogOffTime * 60000
        IdleTimer.Enabled = True

        DataTableAdapter1.Fill(my_table)
        For i = 1 To DataGridView4.Rows.Count
            If DataGridView4.Rows(i - 1).Selected = True Then
                recordno = Val(DataGridView4.Item("DataGridViewTextBoxColumn0", i - 1).Value)
                my_row = my_table.FindByRecordID(recordno)
                If my_row IsNot Nothing Then
                    my_row.Accept = "Rejected"
                    DataGridView4.Item("Accept", i - 1).Value = "Rejected"
                    DataTableAdapter1.Update(my_row)
                    EventsTrailTableAdapter1.Insert("Reading " & Val(DataGridView4.Item("DataGridViewTextBoxColumn0", i - 1).Value) & " rejected", Now, OperatorName, "")
                    Exit For
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Saves the path only when it differs from the value already held. It does so by inserting a
    ''' new Settings row that also carries the current auto-backup interval and the last backup
    ''' date; no existing row is changed.
    ''' </summary>
    Private Sub BackupPathTBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackupPathTBox.LostFocus
        If strBackupPath <> BackupPathTBox.Text Then
            strBackupPath = BackupPathTBox.Text
            SettingsTableAdapter1.Insert(iAutoBackupTime, strBackupPath, dtBackupDate)
        End If
    End Sub

    ''' <summary>
    ''' Makes the same file copy as the backup button, but it uses the stored strBackupPath rather
    ''' than the box and shows no dialog. Success updates dtBackupDate and records it in a new
    ''' Settings row. A failure, such as an existing file from the same minute, only writes an audit
    ''' entry. The call also restarts the idle countdown.
    ''' </summary>
    Private Sub AutoBackup()
        Try
            IdleTimer.Enabled = False
            IdleTimer.Interval = iLogOffTime * 60000
            IdleTimer.Enabled = True

            If Trim(strBackupPath) = "" Then
                My.Computer.FileSystem.CopyFile("Data.mdb", "Data" + Format(Now, " yyMMdd HHmmtt") + ".bak")
            Else
                My.Computer.FileSystem.CopyFile("Data.mdb", strBackupPath + "\" + "Data" + Format(Now, " yyMMdd HHmmtt") + ".bak")
            End If
            dtBackupDate = Now
            SettingsTableAdapter1.Insert(iAutoBackupTime, strBackupPath, dtBackupDate)
            EventsTrailTableAdapter1.Insert("Auto Backup created", Now, OperatorName, "")
        Catch
            EventsTrailTableAdapter1.Insert("Auto Backup creation failed", Now, OperatorName, "")

        End Try

    End Sub


    Private Sub Tab1_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles Tab1.DrawItem
        ' Each tab header is painted plain black and no caption is drawn, so pages are chosen
        ' through the navigation buttons below.
        e.Graphics.Clear(Color.Black)

    End Sub

    Private Sub StatusStrip1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles StatusStrip1.Paint
        Dim myBrush As New SolidBrush(Color.Black)
        ' The rectangle starts 4 pixels above and to the left of the clip area, and its size comes
        ' from Tab1 plus 4 pixels rather than from the strip.
        Dim re As New Rectangle(e.ClipRectangle.X - 4, e.ClipRectangle.Y - 4, Tab1.Width + 4, Tab1.Height + 4)
        e.Graphics.FillRectangle(myBrush, re)
        myBrush.Dispose()


    End Sub

    Private Sub MeasurementBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MeasurementBtn.Click
        ' Each navigation button only selects its page; the icon changes and data loading happen
        ' in Tab1_SelectedIndexChanged.
        Tab1.SelectTab(MeasurementPage)
    End Sub

    Private Sub SearchBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchBtn.Click
        Tab1.SelectTab(ReviewPage)
    End Sub

    Private Sub InstrumentBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InstrumentBtn.Click
        Tab1.SelectTab(SetPage)
    End Sub

    Private Sub UserBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserBtn.Click
        Tab1.SelectTab(UserPage)
    End Sub

    Private Sub AuditBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AuditBtn.Click
        Tab1.SelectTab(AuditTrailPage)
    End Sub

    Private Sub BackupBtn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackupBtn1.Click
        Tab1.SelectTab(AdminPage)

    End Sub

    Private Sub Tab1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tab1.SelectedIndexChanged
        ' Pages are matched by name. The button of the selected page gets its own image index,
        ' while the other buttons keep their usual ones; only the audit and review pages also load
        ' data. Any exception, such as no page being selected, is swallowed by the empty Catch,
        ' and the remaining steps are skipped.
        Try
            IdleTimer.Enabled = False
            IdleTimer.Interval = iLogOffTime * 60000
            IdleTimer.Enabled = True
            If Tab1.SelectedTab.Name = MeasurementPage.Name Then
                MeasurementBtn.ImageIndex = 1
                SearchBtn.ImageIndex = 9
                InstrumentBtn.ImageIndex = 10
                UserBtn.ImageIndex = 11
                AuditBtn.ImageIndex = 12
                BackupBtn1.ImageIndex = 13
            ElseIf Tab1.SelectedTab.Name = AdminPage.Name Then
                MeasurementBtn.ImageIndex = 8
                SearchBtn.ImageIndex = 9
                InstrumentBtn.ImageIndex = 10
                UserBtn.ImageIndex = 11
                AuditBtn.ImageIndex = 12
                BackupBtn1.ImageIndex = 6
            ElseIf Tab1.SelectedTab.Name = SetPage.Name Then
                MeasurementBtn.ImageIndex = 8
                SearchBtn.ImageIndex = 9
                InstrumentBtn.ImageIndex = 3
                UserBtn.ImageIndex = 11
                AuditBtn.ImageIndex = 12
                BackupBtn1.ImageIndex = 13
            ElseIf Tab1.SelectedTab.Name = AuditTrailPage.Name Then
                Dim my_table As New DataSet1.EventsTrailDataTable
                MeasurementBtn.ImageIndex = 8
                SearchBtn.ImageIndex = 9
                InstrumentBtn.ImageIndex = 10
                UserBtn.ImageIndex = 11
                AuditBtn.ImageIndex = 5
                BackupBtn1.ImageIndex = 13
                ' The audit grid is rebound to a fresh copy of the whole events table each time
                ' the page opens, with the columns sized to their content.
                EventsTrailTableAdapter1.Fill(my_table)
                DataGridView5.DataSource = my_table
                DataGridView5.AllowUserToResizeColumns = True
                DataGridView5.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells

            ElseIf Tab1.SelectedTab.Name = UserPage.Name Then
                MeasurementBtn.ImageIndex = 8
                SearchBtn.ImageIndex = 9
                InstrumentBtn.ImageIndex = 10
                UserBtn.ImageIndex = 4
                AuditBtn.ImageIndex = 12
                BackupBtn1.ImageIndex = 13
            ElseIf Tab1.SelectedTab.Name = ReviewPage.Name Then
                Dim my_table As New DataSet1.DataDataTable
                Dim SampleDupCheck As Boolean
                Dim SampleNameCounter As Integer = 0
                Dim index, index1, index2, index3 As Integer
                MeasurementBtn.ImageIndex = 8
                SearchBtn.ImageIndex = 2
                InstrumentBtn.ImageIndex = 10
                UserBtn.ImageIndex = 11
                AuditBtn.ImageIndex = 12
                BackupBtn1.ImageIndex = 13
                DataTableAdapter1.Fill(my_table)
                SearchSampleCBox.Items.Clear()
                ' Builds the sample list from distinct names in table order. The counter is
                ' checked only after it is raised, so the loop stops once 26 names have been
                ' added.
                For index = 0 To (my_table.Rows.Count - 1)
                    SampleDupCheck = False
                    For index1 = 0 To (SearchSampleCBox.Items.Count - 1)
                        If my_table.Item(index).Item(my_table.SampleNameColumn.Ordinal) = SearchSampleCBox.Items(index1) Then
                            SampleDupCheck = True
                        End If
                    Next index1
                    If SampleDupCheck = False Then
                        SearchSampleCBox.Items.Add(my_table.Item(index).Item(my_table.SampleNameColumn.Ordinal))
                        SampleNameCounter = SampleNameCounter + 1
                        If SampleNameCounter > 25 Then Exit For

                    End If
                Next index
                ' A single blank entry keeps the list non-empty when no readings exist.
                If SearchSampleCBox.Items.Count = 0 Then SearchSampleCBox.Items.Add("") 'In case of no measurement in database
                SearchBatchCBox.Items.Clear()
                SampleNameCounter = 0
                ' The batch list follows the same rule, comparing FixNull values and adding the
                ' text form of each batch number.
                For index2 = 0 To (my_table.Rows.Count - 1)
                    SampleDupCheck = False
                    For index3 = 0 To (SearchBatchCBox.Items.Count - 1)
                        If FixNull(my_table.Item(index2).Item(my_table.BatchNoColumn.Ordinal)) = SearchBatchCBox.Items(index3) Then
                            SampleDupCheck = True
                        End If
                    Next index3
                    If SampleDupCheck = False Then
                        SearchBatchCBox.Items.Add(my_table.Item(index2).Item(my_table.BatchNoColumn.Ordinal).ToString())
                        SampleNameCounter = SampleNameCounter + 1
                        If SampleNameCounter > 25 Then Exit For
                    End If
                Next index2
                If SearchBatchCBox.Items.Count = 0 Then SearchBatchCBox.Items.Add("") 'In case of no measurement in database
            End If
        Catch

        End Try
    End Sub

    Private Sub SpecialTooltip_Popup(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PopupEventArgs) Handles SpecialTooltip.Popup
        ' Each time the tooltip pops up, a 5-second timer starts. Its tick turns the tooltip off
        ' and on again, which hides the current tip, and reapplies the balloon and always-show
        ' settings.
        Timer2.Interval = 5000
        Timer2.Enabled = True
        Timer2.Start()

    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Timer2.Stop()
        Timer2.Enabled = False
        SpecialTooltip.Active = False
        SpecialTooltip.Active = True
        SpecialTooltip.IsBalloon = True
        SpecialTooltip.ShowAlways = True

    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Without the administrator box, the operator and reviewer boxes exclude each other, so
        ' checking one clears the other.
        If CheckBox1.CheckState = CheckState.Checked AndAlso CheckBox3.CheckState = CheckState.Unchecked AndAlso CheckBox2.CheckState = CheckState.Checked Then
            CheckBox2.Checked = False
        End If
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.CheckState = CheckState.Checked AndAlso CheckBox3.CheckState = CheckState.Unchecked AndAlso CheckBox1.CheckState = CheckState.Checked Then
            CheckBox1.Checked = False
        End If
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        ' Unchecking administrator while reviewer is checked clears operator: with all three boxes
        ' checked, clearing CheckBox3 leaves only reviewer.
        If CheckBox3.CheckState = CheckState.Unchecked AndAlso CheckBox2.CheckState = CheckState.Checked Then
            CheckBox1.Checked = False
        End If
    End Sub


    ''' <summary>
    ''' Returns a fixed sentinel date for a database null, so callers always receive a DateTime; any
    ''' other value is converted with CType.
    ''' </summary>
    Public Shared Function FixNullDate(ByVal dbvalue As Object) As DateTime

        If dbvalue Is DBNull.Value Then
            Return #1/1/2000 12:00:00 PM#

        Else
            Return CType(dbvalue, DateTime)
        End If
    End Function


    ''' <summary>
    ''' Prints the review report. The printer dialog comes first, and only OK leads on to the
    ''' preview and then the print. ReviewIndex and PageIndexReview are reset before each pass
    ''' because the preview and the print each run the document's page events from the start.
    ''' </summary>
    Private Sub ReviewSinglePage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReviewSinglePage.Click
        IdleTimer.Enabled = False
        IdleTimer.Interval = iLogOffTime * 60000
        IdleTimer.Enabled = True
        DataGridView4.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
        PageSetupDialog1.Document = PrintDocument4
        PageSetupDialog1.PageSettings.Landscape = False
        ReviewIndex = 0
        PageSetupDialog1.AllowOrientation = False
        PrintDialog1.UseEXDialog = True
        If PrintDialog1.ShowDialog = DialogResult.OK Then
            PrintDocument4.DocumentName = "LanteLin"
            PageIndexReview = 1
            PrintDocument4.PrinterSettings = PrintDialog1.PrinterSettings
            PrintPreviewDialog1.Document = PrintDocument4
            If PrintPreviewDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                ReviewIndex = 0
            End If
            ' Mono's preview has no working print button and leaves the document on its preview controller, so the
            ' report goes to the chosen printer through a standard controller once the preview closes.
            PageIndexReview = 1
            PrintDocument4.PrintController = New System.Drawing.Printing.StandardPrintController()
            PrintDocument4.Print()
            ' The audit entry is written once the print call returns, whatever result the preview
            ' was closed with.
            EventsTrailTableAdapter1.Insert("Reviewer Single Page printed", Now, OperatorName, "")
        End If

    End Sub

End Class
