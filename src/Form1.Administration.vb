' Implements the administration actions of the main form: adding an instrument record, adding a
' user account, making a backup of the database file, picking folders, hiding grid columns, and
' switching the user page between a restricted view and a full view. The two add handlers validate
' the input, write through table adapters and record an audit-trail entry. Almost every handler
' first restarts IdleTimer, so each action counts as activity. Messages go through the shared
' Dialog form: its label and OK state are set before each modal ShowDialog call. Both add handlers
' end at the AfterUpdate label, which reloads data through LoadDataBase whether the add succeeded
' or was rejected.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    Private Sub AddInstruBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddInstruBtn.Click


        Dim RowNum As Int16

        Dim ProductSettingsTable As New DataSet1.ProductSettingsDataTable
        Dim ProductSettingsRow As DataSet1.ProductSettingsRow
        IdleTimer.Enabled = False
        ' The interval is in milliseconds, so iLogOffTime counts minutes: a value of 2 gives
        ' 120000. Turning the timer off and on again restarts its countdown from zero.
        IdleTimer.Interval = iLogOffTime * 60000
        IdleTimer.Enabled = True
        ' The whole ProductSettings table is read fresh on each click, and binding it to the grid
        ' shows the current list while the add runs.
        ProductSettingsTableAdapter1.Fill(ProductSettingsTable)
        DataGridView3.DataSource = ProductSettingsTable
       
        'Check for duplicate tag
        For RowNum = 0 To ProductSettingsTable.Rows.Count - 1
            ' Rows with a null tag are skipped. The first row whose tag equals the entered text
            ' ends the scan early.
            If IsDBNull(ProductSettingsTable(RowNum)(ProductSettingsTable.ProdTagColumn.Ordinal)) = False Then
                If TagCBox.Text = ProductSettingsTable(RowNum)(ProductSettingsTable.ProdTagColumn.Ordinal) Then
                    Exit For
                End If
            End If
        Next

        ' The loop counter reaches Rows.Count only when no row matched. With 3 rows and no match
        ' it ends at 3 and the instrument is new; a match at row 1 leaves it at 1, and the else
        ' branch reports the duplicate.
        If RowNum = ProductSettingsTable.Rows.Count Then
            Dialog.OKBtn.Enabled = False
            Dialog.Label1.BackColor = Color.Transparent
            Dialog.Label1.Text = "Creating new instrument .. ."
            Dialog.ShowDialog()

            ' The new row is attached to the table only near the end. Each GoTo below leaves it
            ' detached, so nothing is written for rejected input.
            ProductSettingsRow = ProductSettingsTable.NewProductSettingsRow

            ' Tag and model are trimmed before the four-character minimum is checked. Serial
            ' number and location are measured as typed, so surrounding spaces count for those
            ' two.
            If (Len(Trim(TagCBox.Text))) < 4 Then
                Dialog.Label1.BackColor = Color.Transparent
                Dialog.OKBtn.Enabled = True
                Dialog.Label1.Text = "Tag/ID name too small. Please update .. ."
                Dialog.ShowDialog()

                GoTo AfterUpdate

            End If
            If (Len(Trim(ModelnameCBox.Text))) < 4 Then
                Dialog.Label1.BackColor = Color.Transparent
                Dialog.OKBtn.Enabled = True
                Dialog.Label1.Text = "Model name too small. Please update .. ."
                Dialog.ShowDialog()
                GoTo AfterUpdate

            End If
            If Len(SrNoTBox.Text) < 4 Then
                Dialog.Label1.BackColor = Color.Transparent
                Dialog.OKBtn.Enabled = True
                Dialog.Label1.Text = "Enter exact serial number .. ."
                Dialog.ShowDialog()
                GoTo AfterUpdate

            End If
            If (Len(LocationTBox.Text)) < 4 Then
                Dialog.Label1.BackColor = Color.Transparent
                Dialog.OKBtn.Enabled = True
                Dialog.Label1.Text = "Fill Location details .. ."
                Dialog.ShowDialog()
                GoTo AfterUpdate
            End If
            If SelectComPortCBox.Text = "" Then
                Dialog.Label1.BackColor = Color.Transparent
                Dialog.OKBtn.Enabled = True
                Dialog.Label1.Text = "Select serial Port .. ."
                Dialog.ShowDialog()
                GoTo AfterUpdate

            End If
            If SetBaudrateCBox.Text = "" Then
                Dialog.Label1.BackColor = Color.Transparent
                Dialog.OKBtn.Enabled = True
                Dialog.Label1.Text = "Select baudrate .. ."
                Dialog.ShowDialog()
                GoTo AfterUpdate

            End If
            ' The optional line settings fall back to None, 8 and 1. These defaults are written
            ' into the boxes themselves, so the saved row and the form show the same values.
            If SetParityCBox.Text = "" Then
                SetParityCBox.Text = "None"
            End If
            If SetDatabitsCBox.Text = "" Then
                SetDatabitsCBox.Text = "8"
            End If
            If SetStopbitsCBox.Text = "" Then
                SetStopbitsCBox.Text = "1"
            End If

            ProductSettingsRow(ProductSettingsTable.ProdModelColumn.Ordinal) = Me.ModelnameCBox.Text
            ProductSettingsRow(ProductSettingsTable.ProdSrNoColumn.Ordinal) = Me.SrNoTBox.Text
            ProductSettingsRow(ProductSettingsTable.ProdLocationColumn.Ordinal) = Me.LocationTBox.Text
            ProductSettingsRow(ProductSettingsTable.ProdTagColumn.Ordinal) = Me.TagCBox.Text
            ProductSettingsRow(ProductSettingsTable.ProdComPortColumn.Ordinal) = Me.SelectComPortCBox.Text
            ProductSettingsRow(ProductSettingsTable.ProdBaudrateColumn.Ordinal) = Me.SetBaudrateCBox.Text
            ProductSettingsRow(ProductSettingsTable.ProdParityColumn.Ordinal) = Me.SetParityCBox.Text
            ProductSettingsRow(ProductSettingsTable.ProdDataBitsColumn.Ordinal) = Me.SetDatabitsCBox.Text
            ProductSettingsRow(ProductSettingsTable.ProdStopBitsColumn.Ordinal) = Me.SetStopbitsCBox.Text
            ' Only the date part of the picker value is stored; the time of day is dropped.
            ProductSettingsRow(ProductSettingsTable.ProdCalDueColumn.Ordinal) = Me.DateTimePicker1.Value.Date
            ProductSettingsTable.Rows.Add(ProductSettingsRow)
            ' Update sends the added row to the database. The combo boxes below are extended in
            ' memory, so the new tag can be picked without a reload.
            ProductSettingsTableAdapter1.Update(ProductSettingsTable)
            Me.TagCBox.Items.Add(Me.TagCBox.Text)
            Me.SelectInstrument.Items.Add(Me.TagCBox.Text)
            Me.SearchTag.Items.Add(Me.TagCBox.Text)
            ' The audit entry takes the event text, the time, the signed-in operator and a detail
            ' field, which is left blank here.
            EventsTrailTableAdapter1.Insert("New instrument addition", Now, OperatorName, "")

        Else
            Dialog.Label1.BackColor = Color.Transparent
            Dialog.OKBtn.Enabled = True
            Dialog.Label1.Text = "The instrument already exists !!"
            Dialog.ShowDialog()


        End If
AfterUpdate:
        LoadDataBase()
    End Sub

    Private Sub AddUserBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddUserBtn.Click
        Dim RowNum As Int16
        Dim UserInfoRow As DataSet1.UserInfoRow
        Dim UserInfoTable As New DataSet1.UserInfoDataTable
        IdleTimer.Enabled = False
        IdleTimer.Interval = iLogOffTime * 60000
        IdleTimer.Enabled = True

        UserInfoTableAdapter1.Fill(UserInfoTable)
        DataGridView2.DataSource = UserInfoTable



        'Check for duplicate user name
        For RowNum = 0 To UserInfoTable.Rows.Count - 1
            ' This is the same early-exit scan as for instruments, here to find an existing user
            ' name. The comparison uses the untrimmed text, while the name stored below is
            ' trimmed.
            If UserNameCBox.Text = UserInfoTable(RowNum)(UserInfoTable.UsrNameColumn.Ordinal) Then
                Exit For

            End If
        Next


        If RowNum = UserInfoTable.Rows.Count Then

            ' The checks run in a fixed order, and the first failure shows its message and aborts.
            ' The order is: name length, password present, minimum-length setting, password
            ' length, confirmation, password equal to name, special character.
            If Len(Trim(UserNameCBox.Text)) < 4 Then
                Dialog.Label1.BackColor = Color.Transparent
                Dialog.OKBtn.Enabled = True
                Dialog.Label1.Text = "User name too small. Please change .. ."
                Dialog.ShowDialog()
                GoTo AfterUpdate
            ElseIf UserPasswordTBox.Text <> "" Then
                ' The minimum-length setting must lie between 8 and 25, and Val turns non-numeric
                ' text into 0. When the setting is out of range, the box is set to the nearest
                ' bound and the add is aborted, so the user must press the button again: entering
                ' 30 leaves 25 in the box and adds nothing.
                If Val(MinPassLengthTBox.Text) < 8 Then
                    MinPassLengthTBox.Text = "8"
                    Dialog.Label1.BackColor = Color.Transparent
                    Dialog.OKBtn.Enabled = False
                    Dialog.Label1.Text = "Minimum password length can not be less than 8 characters .. ."
                    Dialog.ShowDialog()
                    GoTo AfterUpdate
                ElseIf Val(MinPassLengthTBox.Text) > 25 Then
                    MinPassLengthTBox.Text = "25"
                    Dialog.Label1.BackColor = Color.Transparent
                    Dialog.OKBtn.Enabled = False
                    Dialog.Label1.Text = "Minimum password length can not be more than 25 characters .. ."
                    Dialog.ShowDialog()
                    GoTo AfterUpdate
                ElseIf Len(UserPasswordTBox.Text) < Val(FixNull(MinPassLengthTBox.Text)) Then
                    Dialog.Label1.BackColor = Color.Transparent
                    Dialog.OKBtn.Enabled = False
                    Dialog.Label1.Text = "Password too small. Please change .. ."
                    Dialog.ShowDialog()
                    GoTo AfterUpdate
                ElseIf (UserPasswordTBox.Text <> UserConfirmPasswordTBox.Text) Then
                    Dialog.Label1.BackColor = Color.Transparent
                    Dialog.OKBtn.Enabled = False
                    Dialog.Label1.Text = "Password confirmation failed. Please change .. ."
                    Dialog.ShowDialog()
                    GoTo AfterUpdate
                ElseIf UserPasswordTBox.Text = UserNameCBox.Text Then
                    Dialog.Label1.BackColor = Color.Transparent
                    Dialog.OKBtn.Enabled = False
                    Dialog.Label1.Text = "Username and password can not be same. Please change .. ."
                    Dialog.ShowDialog()
                    GoTo AfterUpdate
                End If
                Dim regex
                ' A late-bound scripting regular-expression object does the special-character
                ' test. The lookahead passes when any one of ! @ # $ % ^ & + = appears anywhere,
                ' so Abcdefg1! passes and Abcdefgh1 fails.
                regex = CreateObject("vbscript.regexp")
                With regex
                    .Pattern = "^.*(?=.*[!@#$%^&+=]).*$"
                End With
                If regex.test(UserPasswordTBox.Text) = False Then
                    Dialog.Label1.BackColor = Color.Transparent
                    Dialog.OKBtn.Enabled = False
                    Dialog.Label1.Text = "Password must contain atleast one special character"
                    Dialog.ShowDialog()
                    GoTo AfterUpdate
                End If

                regex = Nothing

            Else
                Dialog.Label1.BackColor = Color.Transparent
                Dialog.OKBtn.Enabled = False
                Dialog.Label1.Text = "Please enter password"
                Dialog.ShowDialog()
                GoTo AfterUpdate
            End If


            UserInfoRow = UserInfoTable.NewUserInfoRow
            ' The role flags come from the three check boxes: CheckBox1 for operator, CheckBox2
            ' for reviewer and CheckBox3 for administrator.
            UserInfoRow(UserInfoTable.UsrNameColumn.Ordinal) = (Trim(UserNameCBox.Text))
            UserInfoRow(UserInfoTable.UsrPasswordColumn.Ordinal) = Me.UserPasswordTBox.Text
            If CheckBox1.Checked = True Then
                UserInfoRow(UserInfoTable.UsrOperatorColumn.Ordinal) = True
            Else
                UserInfoRow(UserInfoTable.UsrOperatorColumn.Ordinal) = False
            End If
            If Me.CheckBox2.Checked = True Then
                UserInfoRow(UserInfoTable.UsrReviewerColumn.Ordinal) = True
            Else
                UserInfoRow(UserInfoTable.UsrReviewerColumn.Ordinal) = False
            End If
            If Me.CheckBox3.Checked = True Then
                UserInfoRow(UserInfoTable.UsrAdminColumn.Ordinal) = True
            Else
                UserInfoRow(UserInfoTable.UsrAdminColumn.Ordinal) = False
            End If
            ' The failed-attempt count starts at 0 and the password-change time at now, so
            ' password age for expiry is measured from account creation.
            UserInfoRow(UserInfoTable.UsrFailedlAtemptsColumn.Ordinal) = 0
            UserInfoRow(UserInfoTable.UsrPasswordChangeColumn.Ordinal) = Now()
            UserInfoRow(UserInfoTable.UserFullNameColumn.Ordinal) = Me.FullNameEntry.Text
            UserInfoRow(UserInfoTable.UserLocationColumn.Ordinal) = Me.LocationEntry.Text
            UserInfoRow(UserInfoTable.UserHintColumn.Ordinal) = Me.PasswordResetHintTBox.Text
            UserInfoRow(UserInfoTable.UserAnswerColumn.Ordinal) = Me.PasswordResetAnsTBox.Text
            ' A blank, zero or non-numeric renewal box falls back to 2, and the logout box
            ' likewise falls back to 1. Positive values are stored as entered.
            If Val(PassRenewalTimeTBox.Text) > 0 Then
                UserInfoRow(UserInfoTable.UserPasswordExpiryColumn.Ordinal) = PassRenewalTimeTBox.Text
            Else
                UserInfoRow(UserInfoTable.UserPasswordExpiryColumn.Ordinal) = 2
            End If
            If Val(MinPassLengthTBox.Text) > 0 Then
                UserInfoRow(UserInfoTable.UserMinimumCharColumn.Ordinal) = (MinPassLengthTBox.Text)
            Else
                UserInfoRow(UserInfoTable.UserMinimumCharColumn.Ordinal) = 4
            End If
            If Val(AutoLogoutTimeTBox.Text) > 0 Then
                UserInfoRow(UserInfoTable.UserLogoutTimeColumn.Ordinal) = AutoLogoutTimeTBox.Text
            Else
                UserInfoRow(UserInfoTable.UserLogoutTimeColumn.Ordinal) = 1
            End If
            ' The change-password flag is set for every new account; it is the same flag that the
            ' password reset sets.
            UserInfoRow(UserInfoTable.UserChangePasswordColumn.Ordinal) = True
            UserInfoTable.Rows.Add(UserInfoRow)
            UserInfoTableAdapter1.Update(UserInfoTable)
            EventsTrailTableAdapter1.Insert("New user addition", Now, OperatorName, UserNameCBox.Text)

            ' The stored, trimmed name is added to both name lists, so they match the database
            ' without a reload.
            UserNameCBox.Items.Add(UserInfoRow(UserInfoTable.UsrNameColumn.Ordinal))
            SearchOperator.Items.Add(UserInfoRow(UserInfoTable.UsrNameColumn.Ordinal))

        Else
            Dialog.Label1.BackColor = Color.Transparent
            Dialog.OKBtn.Enabled = True
            Dialog.Label1.Text = "The Electronic Signature already exists .. ."
            Dialog.ShowDialog()


            GoTo AfterUpdate
        End If


AfterUpdate:
        LoadDataBase()
    End Sub

  
    ''' <summary>
    ''' A left double-click hides the clicked column unless it is the only visible one, which is
    ''' counted first: with three visible columns it hides the clicked one, with one it does
    ''' nothing. Any other mouse button shows every column again.
    ''' </summary>
    Private Sub DataGridView1_ColumnHeaderMouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.ColumnHeaderMouseDoubleClick
        IdleTimer.Enabled = False
        IdleTimer.Interval = iLogOffTime * 60000
        IdleTimer.Enabled = True
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim VisibleCount As Int16 = 0
            Dim i As Int16
            For i = 0 To DataGridView1.Columns.Count - 1
                If DataGridView1.Columns(i).Visible = True Then
                    VisibleCount = VisibleCount + 1
                End If

            Next
            If VisibleCount > 1 Then
                DataGridView1.Columns(e.ColumnIndex).Visible = False
            End If
        Else
            Dim i As Int16
            For i = 0 To DataGridView1.Columns.Count - 1
                DataGridView1.Columns(i).Visible = True
            Next


        End If

    End Sub


 
   
    ''' <summary>
    ''' Runs on every text change, whether from typing or from an assignment in code. It first
    ''' clears all password and profile fields, so nothing of the previously shown user remains. If
    ''' the name matches a stored user, that user's three role flags are loaded into the check
    ''' boxes; an unknown name leaves the boxes as they were.
    ''' </summary>
    Private Sub UserNameCBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserNameCBox.TextChanged
        Dim i As Int32
        Dim UserInfoTable As New DataSet1.UserInfoDataTable
        IdleTimer.Enabled = False
        IdleTimer.Interval = iLogOffTime * 60000
        IdleTimer.Enabled = True


        UserPasswordTBox.Text = ""
        UserConfirmPasswordTBox.Text = ""
        FullNameEntry.Text = ""
        LocationEntry.Text = ""
        PasswordResetAnsTBox.Text = ""
        PasswordResetHintTBox.Text = ""
        PassRenewalTimeTBox.Text = ""
        MinPassLengthTBox.Text = ""
        AutoLogoutTimeTBox.Text = ""
        RefreshDetails.Checked = False

        UserInfoTableAdapter1.Fill(UserInfoTable)
        For i = 0 To UserInfoTable.Rows.Count - 1
            If UserNameCBox.Text = UserInfoTable(i)(UserInfoTable.UsrNameColumn.Ordinal) Then
                Exit For

            End If
        Next

        If i = UserInfoTable.Rows.Count Then
        Else
            ' Each assignment fires the check boxes' CheckedChanged handlers, which can clear
            ' another role box, so the result can depend on the order of these three lines.
            CheckBox1.Checked = UserInfoTable(i)(UserInfoTable.UsrOperatorColumn.Ordinal)
            CheckBox2.Checked = UserInfoTable(i)(UserInfoTable.UsrReviewerColumn.Ordinal)
            CheckBox3.Checked = UserInfoTable(i)(UserInfoTable.UsrAdminColumn.Ordinal)
        End If
        ClearFailedAtemptsRbtn.Checked = False
    End Sub
    ''' <summary>
    ''' Restricts the user page to the signed-in user. The name box is fixed to OperatorName and
    ''' disabled, and the role boxes, user grid, user addition, backup and restore controls and
    ''' policy fields are hidden or disabled. OpenUser reverses each of these settings.
    ''' </summary>
    Private Sub BlockUser()
        IdleTimer.Enabled = False
        ' The timer rejects an interval of zero or less, so a non-positive iLogOffTime is raised
        ' to 1 minute here and to 2 minutes in OpenUser.
        If iLogOffTime > 0 Then
            IdleTimer.Interval = iLogOffTime * 60000
        Else
            IdleTimer.Interval = 1 * 60000
            iLogOffTime = 1
        End If
        IdleTimer.Enabled = True
        ' If the text differs, this assignment fires UserNameCBox_TextChanged, which clears the
        ' entry fields and reloads the role boxes. Any filling of those fields must therefore come
        ' after this call.
        UserNameCBox.Text = OperatorName
        UserNameCBox.Enabled = False
        CheckBox1.Visible = False
        CheckBox2.Visible = False
        CheckBox3.Visible = False
        ClearFailedAtemptsRbtn.Visible = False
        RefreshDetails.Visible = False
        DataGridView2.Hide()
        AddUserBtn.Enabled = False
        BackupPathTBox.Enabled = False
        BackupBtn.Enabled = False
        BrowseBakBtn.Enabled = False
        RestorePathTBox.Enabled = False
        RestoreBtn.Enabled = False
        BrowseResBtn.Enabled = False
        Label11.Visible = False
        Label18.Visible = False
        Label19.Visible = False
        PassRenewalTimeTBox.Visible = False
        MinPassLengthTBox.Visible = False
        AutoLogoutTimeTBox.Visible = False

    End Sub
    Private Sub OpenUser()
        IdleTimer.Enabled = False
        If iLogOffTime <= 0 Then
            iLogOffTime = 2
        End If
        IdleTimer.Interval = iLogOffTime * 60000
        IdleTimer.Enabled = True

        ' As in BlockUser, this assignment can trigger the text-changed handler, which clears the
        ' fields and loads the roles.
        UserNameCBox.Text = OperatorName
        UserNameCBox.Enabled = True
        CheckBox1.Visible = True
        CheckBox2.Visible = True
        CheckBox3.Visible = True
        ClearFailedAtemptsRbtn.Visible = True
        RefreshDetails.Visible = True
        DataGridView2.Show()
        AddUserBtn.Enabled = True
        BackupPathTBox.Enabled = True
        BackupBtn.Enabled = True
        BrowseBakBtn.Enabled = True
        RestorePathTBox.Enabled = True
        RestoreBtn.Enabled = True
        BrowseResBtn.Enabled = True
        Label11.Visible = True
        Label18.Visible = True
        Label19.Visible = True
        PassRenewalTimeTBox.Visible = True
        MinPassLengthTBox.Visible = True
        AutoLogoutTimeTBox.Visible = True
    End Sub
    ''' <summary>
    ''' Adds one extended window style bit to the form's creation parameters; the Or keeps every
    ''' style the base class already set.
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ExStyle = cp.ExStyle Or &H2000000
            Return cp
        End Get
    End Property


    ''' <summary>
    ''' Both browse buttons show the same folder dialog rooted at the desktop. Only OK copies the
    ''' choice into the path box; cancel leaves the box unchanged.
    ''' </summary>
    Private Sub BrowseBakBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseBakBtn.Click
        IdleTimer.Enabled = False
        IdleTimer.Interval = iLogOffTime * 60000
        IdleTimer.Enabled = True
        FolderBrowser1.RootFolder = Environment.SpecialFolder.Desktop
        FolderBrowser1.ShowNewFolderButton = True
        If FolderBrowser1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Setting the text from code does not move focus, so the saved backup path changes
            ' only when the box later loses focus and BackupPathTBox_LostFocus runs.
            BackupPathTBox.Text = FolderBrowser1.SelectedPath
        End If
    End Sub

    Private Sub BrowseResBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseResBtn.Click
        IdleTimer.Enabled = False
        IdleTimer.Interval = iLogOffTime * 60000
        IdleTimer.Enabled = True
        FolderBrowser1.RootFolder = Environment.SpecialFolder.Desktop
        FolderBrowser1.ShowNewFolderButton = True
        If FolderBrowser1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            RestorePathTBox.Text = FolderBrowser1.SelectedPath
        End If
    End Sub


    Private Sub BackupBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackupBtn.Click
        Try
            IdleTimer.Enabled = False
            IdleTimer.Interval = iLogOffTime * 60000
            IdleTimer.Enabled = True
            ' An empty path box copies the database into the current working directory; otherwise
            ' the copy goes into the chosen folder.
            If Trim(BackupPathTBox.Text) = "" Then
                ' The file name carries a timestamp: two-digit year, month and day, then the
                ' 24-hour hour, the minutes and the AM/PM designator. CopyFile does not overwrite,
                ' so a second backup within the same minute fails and lands in the Catch block.
                My.Computer.FileSystem.CopyFile("Data.mdb", "Data" & Format(Now(), " yyMMdd HHmmtt") & ".bak")
            Else
                My.Computer.FileSystem.CopyFile("Data.mdb", BackupPathTBox.Text & "\Data" & Format(Now(), " yyMMdd HHmmtt") & ".bak")
            End If

            Dialog.Label1.BackColor = Color.Transparent
            Dialog.OKBtn.Enabled = False
            Dialog.Label1.Text = "Backup created successfully !!"
            Dialog.ShowDialog()
            EventsTrailTableAdapter1.Insert("Backup created", Now(), OperatorName, "")
        Catch
            ' Any failure, such as a missing source file, an invalid folder or an existing target,
            ' shows an error and writes a failure entry instead of the success entry.
            Dialog.Label1.BackColor = Color.OrangeRed
            Dialog.OKBtn.Enabled = True
            Dialog.Label1.Text = "Backup utility failed !!"
            Dialog.ShowDialog()
            EventsTrailTableAdapter1.Insert("Backup creation failed", Now(), OperatorName, "")
        End Try
    End Sub

End Class
