' Two button handlers edit stored records through table adapters: one deletes the instrument whose
' tag matches TagCBox, and the other checks the user settings form and writes it back to the user
' row named in UserNameCBox. Both restart the idle logout timer, fill a new typed table from the
' database, find the row by a linear search on a name column, and finish with LoadDataBase to
' refresh the form. Each change is logged through EventsTrailTableAdapter1 with OperatorName. An
' exception in the Try block is shown in Dialog with an orange-red label and logged as an error.
' Dialog is one form reused for every message, so its label text, colour and OK button are set
' again before each show.
Imports System.IO.Ports
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Deletes at most one row, the first whose tag equals TagCBox.Text, and only after the user
    ''' answers OK. If no tag matches, nothing is deleted and no message appears, but LoadDataBase
    ''' still runs.
    ''' </summary>
    Private Sub InstrumentDeleteBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InstrumentDeleteBtn.Click
        Dim Index As Int16
        Dim Data1 As New DataSet1.ProductSettingsDataTable
        Try
            IdleTimer.Enabled = False
            ' Turning the timer off and on restarts the idle countdown, so pressing this button
            ' counts as activity.
            IdleTimer.Interval = iLogOffTime * 60000
            IdleTimer.Enabled = True


            ' The table is filled again on each click so Index points at rows as they are now in
            ' the database. DataGridView3 shows the same table.
            Me.ProductSettingsTableAdapter1.Fill(Data1)
            DataGridView3.DataSource = Data1
            For Index = 0 To Data1.Rows.Count - 1
                If TagCBox.Text = Data1.Item(Index).Item(Data1.ProdTagColumn.Ordinal) Then
                    Dialog.Label1.BackColor = Color.Transparent
                    Dialog.Label1.Text = "Do you really want to delete " & TagCBox.Text & " ?"
                    Dialog.OKBtn.Enabled = True
                    ' Mono's ShowDialog keeps the result of the last run, so a close box would answer OK again.
                    Dialog.DialogResult = Windows.Forms.DialogResult.None
                    ' Any answer other than OK skips the delete. Exit For still ends the search,
                    ' so later rows with the same tag are never offered.
                    If Dialog.ShowDialog = Windows.Forms.DialogResult.OK Then

                        ' The database row is deleted by this direct call, which passes every
                        ' column of the matched row as its original values. The arguments must
                        ' stay in the order of the adapter's Delete parameters.
                        Me.ProductSettingsTableAdapter1.Delete(Data1.Item(Index).Item(Data1.ProdIDColumn.Ordinal), Data1.Item(Index).Item(Data1.ProdModelColumn.Ordinal), Data1.Item(Index).Item(Data1.ProdScaleColumn.Ordinal), Data1.Item(Index).Item(Data1.ProdTagColumn.Ordinal), Data1.Item(Index).Item(Data1.ProdSrNoColumn.Ordinal), Data1.Item(Index).Item(Data1.ProdLocationColumn.Ordinal), Data1.Item(Index).Item(Data1.ProdDefaultUsrIDColumn.Ordinal), Data1.Item(Index).Item(Data1.ProdComPortColumn.Ordinal), Data1.Item(Index).Item(Data1.ProdBaudrateColumn.Ordinal), Data1.Item(Index).Item(Data1.ProdParityColumn.Ordinal), Data1.Item(Index).Item(Data1.ProdDataBitsColumn.Ordinal), Data1.Item(Index).Item(Data1.ProdStopBitsColumn.Ordinal), Data1.Item(Index).Item(Data1.ProdCalDueColumn.Ordinal))
                        ' Removing the row from the collection takes it out of the in-memory
                        ' table, so the Update below has no pending change for it.
                        Data1.RemoveProductSettingsRow(Data1.Rows(Index))
                        Me.ProductSettingsTableAdapter1.Update(Data1)

                        ' TagCBox.Text supplies the value for every removal, so TagCBox's own list
                        ' is cleared last.
                        SelectInstrument.Items.Remove(TagCBox.Text)
                        SearchTag.Items.Remove(TagCBox.Text)
                        SearchLocation.Items.Remove(TagCBox.Text)
                        TagCBox.Items.Remove(TagCBox.Text)

                        Me.EventsTrailTableAdapter1.Insert("Deleted an instrument", Now, OperatorName, "")
                    End If

                    Exit For
                End If
            Next Index
            ' Reached after a delete, a cancel or no match, so the form is reloaded in each case.
            LoadDataBase()
        Catch
            Dialog.Label1.BackColor = Color.OrangeRed
            Dialog.Label1.Text = "Error in deleting the instrument .. ."
            Dialog.OKBtn.Enabled = True
            Dialog.ShowDialog()
            Me.EventsTrailTableAdapter1.Insert("Error deleting instrument", Now, OperatorName, "")
        End Try
    End Sub

    ''' <summary>
    ''' Saves edits for an existing user only; an unknown name just shows a message. The user row is
    ''' written only by the single Update near the end, so any Exit Sub before it drops every edit
    ''' to that row.
    ''' </summary>
    Private Sub UserSaveBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserSaveBtn.Click
        Dim Index As Int16, Index1, AdminCount As Integer
        Dim Data1 As New DataSet1.UserInfoDataTable
        Try
            IdleTimer.Enabled = False
            IdleTimer.Interval = iLogOffTime * 60000
            IdleTimer.Enabled = True

            Me.UserInfoTableAdapter1.Fill(Data1)
            DataGridView2.DataSource = Data1
            ' If no name matches, the loop runs out and Index equals Rows.Count. With 3 rows and
            ' no match, Index ends at 3, which the check below reads as not found.
            For Index = 0 To Data1.Rows.Count - 1
                If UserNameCBox.Text = Data1.Item(Index).Item(Data1.UsrNameColumn.Ordinal) Then
                    Exit For
                End If
            Next Index
            If Index = Data1.Rows.Count Then   'No match found.
                Dialog.Label1.BackColor = Color.Transparent
                Dialog.OKBtn.Enabled = False
                Dialog.Label1.Text = "The Electronic Signature does not exist !"
                Dialog.ShowDialog()
            Else
                ' Password rules apply only when a new password is typed. A blank box keeps the
                ' stored password.
                If UserPasswordTBox.Text <> "" Then
                    ' The minimum length setting is clamped to the range 8 to 25 before anything
                    ' else. For example "5" is reset to "8" and the save stops, so the user must
                    ' press Save again.
                    If (Val(MinPassLengthTBox.Text) < 8) Then
                        MinPassLengthTBox.Text = "8"
                        Dialog.Label1.BackColor = Color.Transparent
                        Dialog.OKBtn.Enabled = False
                        Dialog.Label1.Text = "Minimum password length can not be less than 8 characters .. ."
                        Dialog.ShowDialog()
                        Exit Sub
                    ElseIf (Val(MinPassLengthTBox.Text) > 25) Then
                        MinPassLengthTBox.Text = "25"
                        Dialog.Label1.BackColor = Color.Transparent
                        Dialog.OKBtn.Enabled = False
                        Dialog.Label1.Text = "Minimum password length can not be more than 25 characters .. ."
                        Dialog.ShowDialog()
                        Exit Sub
                    ElseIf (Len(UserPasswordTBox.Text) < Val(FixNull(MinPassLengthTBox.Text))) Then
                        Dialog.Label1.BackColor = Color.Transparent
                        Dialog.OKBtn.Enabled = False
                        Dialog.Label1.Text = "Password too small. Please change .. ."
                        Dialog.ShowDialog()
                        Exit Sub
                    ElseIf UserPasswordTBox.Text <> UserConfirmPasswordTBox.Text Then
                        Dialog.Label1.BackColor = Color.Transparent
                        Dialog.OKBtn.Enabled = False
                        Dialog.Label1.Text = "Password confirmation failed. Please change .. ."
                        Dialog.ShowDialog()
                        Exit Sub
                    ElseIf UserPasswordTBox.Text = UserNameCBox.Text Then
                        Dialog.Label1.BackColor = Color.Transparent
                        Dialog.OKBtn.Enabled = False
                        Dialog.Label1.Text = "Username and password can not be same. Please change .. ."
                        Dialog.ShowDialog()
                        Exit Sub
                    End If

                    Dim regex As Object
                    ' The VBScript RegExp object is created by name, so regex is late bound and
                    ' this step needs that component to be present.
                    regex = CreateObject("vbscript.regexp")
                    ' The lookahead needs at least one of the listed symbols anywhere in the text.
                    ' "Abcdefg1!" passes and "Abcdefgh1" fails.
                    regex.Pattern = "^.*(?=.*[!@#$%^&+=]).*$"

                    If regex.Test(UserPasswordTBox.Text) = False Then
                        Dialog.Label1.BackColor = Color.Transparent
                        Dialog.OKBtn.Enabled = False
                        Dialog.Label1.Text = "Password must contain atleast one special character"
                        Dialog.ShowDialog()
                        Exit Sub
                    End If


                    regex = Nothing
                End If
                ' A reset question is required on every save, even when the password is left
                ' blank.
                If PasswordResetHintTBox.Text = "" Then
                    Dialog.Label1.BackColor = Color.Transparent
                    Dialog.OKBtn.Enabled = False
                    Dialog.Label1.Text = "Please enter Password reset Question" & vbNewLine & "It helps in resetting forgotten password."
                    Dialog.ShowDialog()
                    Exit Sub
                End If

                If UserPasswordTBox.Text <> "" Then
                    Data1.Item(Index).Item(Data1.UsrPasswordColumn.Ordinal) = UserPasswordTBox.Text
                    ' The change date is stored next to the new password, and the change is logged
                    ' before the row is saved.
                    Data1.Item(Index).Item(Data1.UsrPasswordChangeColumn.Ordinal) = Now  'record date of password change
                    Me.EventsTrailTableAdapter1.Insert("Password changed", Now, OperatorName, "For " & UserNameCBox.Text)
                End If

                ' Roles are changed only when all three checkboxes are visible. Otherwise the
                ' stored roles stay as they are.
                If CheckBox1.Visible = True And CheckBox2.Visible = True And CheckBox3.Visible = True Then


                    If CheckBox1.Checked = True Then
                        Data1.Item(Index).Item(Data1.UsrOperatorColumn.Ordinal) = True
                    Else
                        Data1.Item(Index).Item(Data1.UsrOperatorColumn.Ordinal) = False
                    End If
                    If CheckBox2.Checked = True Then
                        Data1.Item(Index).Item(Data1.UsrReviewerColumn.Ordinal) = True
                    Else
                        Data1.Item(Index).Item(Data1.UsrReviewerColumn.Ordinal) = False
                    End If
                    If CheckBox3.Checked = True Then
                        Data1.Item(Index).Item(Data1.UsrAdminColumn.Ordinal) = True
                    Else
                        AdminCount = 0
                        ' Counts the rows whose admin flag is True in the table as just filled
                        ' from the database.
                        For Index1 = 0 To Data1.Rows.Count - 1
                            If Data1.Item(Index1).Item(Data1.UsrAdminColumn.Ordinal) = True Then AdminCount += 1
                        Next
                        ' An operator can never remove their own admin role. This is checked
                        ' before the count is used.
                        If OperatorName = Data1.Item(Index).Item(Data1.UsrNameColumn.Ordinal) Then
                            Dialog.Label1.BackColor = Color.Transparent
                            Dialog.OKBtn.Enabled = True
                            Dialog.Label1.Text = "Can not change self from administrator"
                            Dialog.ShowDialog()
                            Exit Sub
                        ElseIf AdminCount >= 1 Then
                            Data1.Item(Index).Item(Data1.UsrAdminColumn.Ordinal) = False
                        Else
                            Dialog.Label1.BackColor = Color.Transparent
                            Dialog.OKBtn.Enabled = True
                            Dialog.Label1.Text = "One administrator is mendatory. Please create another administrator"
                            Dialog.ShowDialog()
                            Exit Sub
                        End If
                    End If
                End If


                ' Failed attempts are reset only when the radio button is both enabled and
                ' checked.
                If ClearFailedAtemptsRbtn.Enabled Then
                    If ClearFailedAtemptsRbtn.Checked = True Then
                        Data1.Item(Index).Item(Data1.UsrFailedlAtemptsColumn.Ordinal) = 0
                        Me.EventsTrailTableAdapter1.Insert("Cleared failed attempts", Now, OperatorName, "For " & UserNameCBox.Text)
                    End If
                End If


                ' Checking RefreshDetails sets the flag and logs it only if it was False before.
                ' Unchecking clears the flag without a log entry.
                If RefreshDetails.Enabled Then
                    If RefreshDetails.Checked Then
                        If Data1.Item(Index).Item(Data1.UserChangePasswordColumn.Ordinal) = False Then
                            Data1.Item(Index).Item(Data1.UserChangePasswordColumn.Ordinal) = True
                            Me.EventsTrailTableAdapter1.Insert("Forced to update his settings", Now, OperatorName, "For " & UserNameCBox.Text)
                        End If
                    Else
                        Data1.Item(Index).Item(Data1.UserChangePasswordColumn.Ordinal) = False
                    End If
                End If

                ' A disabled UserNameCBox always clears the flag, overriding whatever
                ' RefreshDetails set above.
                If UserNameCBox.Enabled = False Then Data1.Item(Index).Item(Data1.UserChangePasswordColumn.Ordinal) = False

                ' Each field is written only when it differs from the stored value, so the trail
                ' gets one entry for each real change.
                If Not (Data1.Item(Index).Item(Data1.UserFullNameColumn.Ordinal) = FullNameEntry.Text) Then
                    Data1.Item(Index).Item(Data1.UserFullNameColumn.Ordinal) = FullNameEntry.Text
                    Me.EventsTrailTableAdapter1.Insert("Full name changed", Now, OperatorName, "For " & UserNameCBox.Text)
                End If

                ' Only the stored location goes through FixNull before the comparison. Full name
                ' and hint are compared as stored.
                If FixNull(Data1.Item(Index).Item(Data1.UserLocationColumn.Ordinal)) <> LocationEntry.Text Then
                    Data1.Item(Index).Item(Data1.UserLocationColumn.Ordinal) = LocationEntry.Text
                    Me.EventsTrailTableAdapter1.Insert("Location detail changed", Now, OperatorName, "For " & UserNameCBox.Text)
                End If

                If Not (Data1.Item(Index).Item(Data1.UserHintColumn.Ordinal) = PasswordResetHintTBox.Text) Then
                    Data1.Item(Index).Item(Data1.UserHintColumn.Ordinal) = PasswordResetHintTBox.Text
                    Me.EventsTrailTableAdapter1.Insert("Password reset question changed", Now, OperatorName, "For " & UserNameCBox.Text)
                End If

                ' A blank answer box keeps the stored answer.
                If PasswordResetAnsTBox.Text <> "" Then
                    If Not (Data1.Item(Index).Item(Data1.UserAnswerColumn.Ordinal) = PasswordResetAnsTBox.Text) Then
                        Data1.Item(Index).Item(Data1.UserAnswerColumn.Ordinal) = PasswordResetAnsTBox.Text
                        Me.EventsTrailTableAdapter1.Insert("Password reset answer changed", Now, OperatorName, "For " & UserNameCBox.Text)
                    End If
                End If

                ' Val compares the values as numbers, so "30" against a stored "30.0" counts as
                ' unchanged and is not logged. A changed value is stored as the box's text.
                If Val(FixNull(Data1.Item(Index).Item(Data1.UserPasswordExpiryColumn.Ordinal))) <> Val(PassRenewalTimeTBox.Text) Then
                    Data1.Item(Index).Item(Data1.UserPasswordExpiryColumn.Ordinal) = PassRenewalTimeTBox.Text
                    Me.EventsTrailTableAdapter1.Insert("Password renewal time changed", Now, OperatorName, "For " & UserNameCBox.Text)
                End If
                If Val(FixNull(Data1.Item(Index).Item(Data1.UserMinimumCharColumn.Ordinal))) <> Val(MinPassLengthTBox.Text) Then
                    Data1.Item(Index).Item(Data1.UserMinimumCharColumn.Ordinal) = MinPassLengthTBox.Text
                    Me.EventsTrailTableAdapter1.Insert("Minimum password char changed", Now, OperatorName, "For " & UserNameCBox.Text)
                End If
                If Val(FixNull(Data1.Item(Index).Item(Data1.UserLogoutTimeColumn.Ordinal))) <> Val(AutoLogoutTimeTBox.Text) Then
                    Data1.Item(Index).Item(Data1.UserLogoutTimeColumn.Ordinal) = AutoLogoutTimeTBox.Text
                    Me.EventsTrailTableAdapter1.Insert("Auto logout time changed", Now, OperatorName, "For " & UserNameCBox.Text)
                End If

                ' This one Update writes every change made to the row above.
                Me.UserInfoTableAdapter1.Update(Data1)
                Dialog.Label1.BackColor = Color.Transparent
                Dialog.Label1.Text = "User Data saved !"
                Dialog.OKBtn.Enabled = False
                Dialog.ShowDialog()

                ' The success entry is logged only after the confirmation dialog closes.
                Me.EventsTrailTableAdapter1.Insert("User data saved", Now, OperatorName, "For " & UserNameCBox.Text)
            End If
            ' Runs after a save or after a name is not found, but not after any of the early
            ' exits.
            LoadDataBase()
        Catch
            Dialog.Label1.BackColor = Color.OrangeRed
            Dialog.Label1.Text = "Error while saving user data .. ."
            Dialog.OKBtn.Enabled = True
            Dialog.ShowDialog()
            Me.EventsTrailTableAdapter1.Insert("Error updating user data", Now, OperatorName, "")
        End Try
    End Sub


End Class
