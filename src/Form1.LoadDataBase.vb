' Reloads the form's lists and startup values from the database tables and keeps the
' administrator's numeric settings within fixed ranges. LoadDataBase refills the product,
' measurement and user tables, rebuilds every combo box from them and restores the test fields
' from the newest measurement row, writing those values into the shared fields the rest of the
' form reads. IdleTimer_Tick logs the operator out by swapping every working tab and its button
' for the login page. The Validating handlers clamp typed values, show the shared Dialog to
' explain any change, and the backup handler also stores the value as a new Settings row.
Imports System.IO.Ports
Imports System.Data.OleDb
Imports System.Threading
Imports System.Security.Cryptography

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub LoadDataBase()
        ' This fill runs outside the Try block, so a failure here goes to the caller instead of
        ' the reload error dialog.
        DataTableAdapter1.Fill(Me.DataSet1.Data)
        Dim ProductData As New DataSet1.ProductSettingsDataTable
        Dim UserData As New DataSet1.UserInfoDataTable
        Dim MyMeasDT As New DataSet1.DataDataTable
        Dim index As Integer
        Try
            ' The combos are cleared before refilling, so calling this again after data changes
            ' does not duplicate entries.
            SelectInstrument.Items.Clear()
            TagCBox.Items.Clear()
            SearchTag.Items.Clear()
            SearchLocation.Items.Clear()

            ProductSettingsTableAdapter1.Fill(ProductData)
            DataGridView3.DataSource = ProductData 'This is an invisible control
            ' Each product row adds its tag to three combos and its location to SearchLocation, so
            ' all four lists share the same order as ProductData.
            For index = 0 To ProductData.Rows.Count - 1
                SelectInstrument.Items.Add(ProductData.Item(index).Item(ProductData.ProdTagColumn.Ordinal))
                TagCBox.Items.Add(ProductData.Item(index).Item(ProductData.ProdTagColumn.Ordinal))
                SearchTag.Items.Add(ProductData.Item(index).Item(ProductData.ProdTagColumn.Ordinal))
                SearchLocation.Items.Add(ProductData.Item(index).Item(ProductData.ProdLocationColumn.Ordinal))
            Next

            'Startup settings for 'select instrument' combo
            DataTableAdapter1.Fill(MyMeasDT)
            ' The last row of the measurement table is taken as the newest measurement; with no
            ' rows, the instrument combo and test fields keep their current text.
            If MyMeasDT.Rows.Count >= 1 Then
                If IsDBNull(MyMeasDT.Item(MyMeasDT.Rows.Count - 1).Item(MyMeasDT.ProdTagColumn.Ordinal)) = True Then
                    ' The integer 0 is converted to the text "0", which is not empty, so the tag
                    ' check below still runs.
                    SelectInstrument.Text = 0  'if this is the first measurement performed, then select the first product on the list for startup
                Else
                    SelectInstrument.Text = MyMeasDT.Item(MyMeasDT.Rows.Count - 1).Item(MyMeasDT.ProdTagColumn.Ordinal) 'if it is not the first measurement then use the last measurement value
                End If

                InstrumentTag = SelectInstrument.Text

                If InstrumentTag <> "" Then 'A value of "" indicates that no instrument has been selected
                    For k = 0 To ProductData.Rows.Count - 1
                        ' When several rows match, the index of the last match is kept in
                        ' SelectedInstrument.
                        If InstrumentModel = ProductData.Item(k).Item(ProductData.ProdTagColumn.Ordinal) Then
                            SelectedInstrument = k
                            SelectInstrument.Text = InstrumentTag

                            StatusInstrument.Text = "Instrument Selected: "   'To let the user know which instrument is being used
                            StatusComPort.Text = "COM Port selection: "   'To let the user know which COM port is being used
                        End If
                    Next
                End If

            End If

            'Startup settings for 'Test Information'
            If MyMeasDT.Rows.Count >= 1 Then
                ' FixNull is applied to each column before it reaches a TextBox, so DBNull values
                ' from an unfilled field of the previous test are not assigned directly. Each
                ' value is copied into both the entry box and its shared field.
                TestNameEntry.Text = FixNull(MyMeasDT.Item(MyMeasDT.Rows.Count - 1).Item(MyMeasDT.TestNameColumn.Ordinal))
                TestName = TestNameEntry.Text
                SampleNameEntry.Text = FixNull(MyMeasDT.Item(MyMeasDT.Rows.Count - 1).Item(MyMeasDT.SampleNameColumn.Ordinal))
                SampleName = SampleNameEntry.Text
                BatchNoEntry.Text = FixNull(MyMeasDT.Item(MyMeasDT.Rows.Count - 1).Item(MyMeasDT.BatchNoColumn.Ordinal))
                BatchNo = BatchNoEntry.Text
                JobRefEntry.Text = FixNull(MyMeasDT.Item(MyMeasDT.Rows.Count - 1).Item(MyMeasDT.JobRefColumn.Ordinal))
                JobRef = JobRefEntry.Text
            End If

            'Startup settings for unit selection radio buttons'
            UnitSelectNd.Checked = True

            'Populating user information
            UserInfoTableAdapter1.Fill(UserData)
            ' Binding UserData to a grid keeps the table reachable after this method returns; the
            ' name combos are filled from the same rows in the same order.
            DataGridView2.DataSource = UserData
            UserNameCBox.Items.Clear()
            SearchOperator.Items.Clear()

            For index = 0 To UserData.Rows.Count - 1
                UserNameCBox.Items.Add(FixNull(UserData.Item(index).Item(UserData.UsrNameColumn.Ordinal)))
                SearchOperator.Items.Add(FixNull(UserData.Item(index).Item(UserData.UsrNameColumn.Ordinal)))
            Next

            'Populating COM ports detected in the system dynamically
            SelectComPortCBox.Items.Clear()  'Clearing list
            ' Ports are read from the system on every reload, so a USB serial adapter plugged in
            ' since the last reload appears in the list.
            For index = 0 To My.Computer.Ports.SerialPortNames.Count - 1
                SelectComPortCBox.Items.Add(My.Computer.Ports.SerialPortNames(index))
            Next

            'Starting up with blank entry of select instrument, test mode combo's if no row exists
            If SelectInstrument.Items.Count = 0 Then SelectInstrument.Items.Add("")
            ' A blank item gives an empty product table a selectable entry, so the combo is never
            ' left without items.
            If TagCBox.Items.Count = 0 Then TagCBox.Items.Add("")
            If SearchTag.Items.Count = 0 Then SearchTag.Items.Add("")
            If SearchLocation.Items.Count = 0 Then SearchLocation.Items.Add("")

            'Clearing values in user page
            UserPasswordTBox.Text = ""
            ' The password boxes are emptied on each reload so typed values do not stay on the
            ' user page.
            UserConfirmPasswordTBox.Text = ""
            PasswordResetAnsTBox.Text = ""
        Catch
            ' Any exception inside the Try shows this dialog and then records a "Reloading error"
            ' event under the current OperatorName.
            Dialog.Label1.BackColor = Color.OrangeRed
            Dialog.Label1.Text = "Error while reloading data .. .  ."
            Dialog.OKBtn.Enabled = True
            Dialog.ShowDialog()

            EventsTrailTableAdapter1.Insert("Reloading error", Now, OperatorName, "")
        End Try

    End Sub

    Private Sub IdleTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IdleTimer.Tick
        ' Disabling and re-enabling restarts the countdown with the new interval; for example,
        ' iLogOffTime of 5 gives 5 * 60000 = 300000 ms.
        IdleTimer.Enabled = False
        IdleTimer.Interval = iLogOffTime * 60000  'log off time period
        IdleTimer.Enabled = True
        ' If the login page is already shown, nobody is logged in, so no logout event is written
        ' and no pages are moved.
        If Tab1.Controls.Contains(LoginPage) = False Then
            ' The event is written before OperatorName is cleared at the end, so the log still
            ' carries the name of the operator being logged out.
            EventsTrailTableAdapter1.Insert(OperatorName & " " & "Auto Logout", Now, OperatorName, "")
            ' Mono's TabControl fails while painting when the page that holds the focus is removed, so the focus leaves first.
            Tab1.Focus()
            ' Each working page is removed together with its navigation button, so no button is
            ' left pointing at a missing page.
            If Tab1.Controls.Contains(MeasurementPage) = True Then
                Tab1.Controls.Remove(MeasurementPage)
                FlowLayoutPanel1.Controls.Remove(MeasurementBtn)
            End If
            If Tab1.Controls.Contains(UserPage) = True Then
                Tab1.Controls.Remove(UserPage)
                FlowLayoutPanel1.Controls.Remove(UserBtn)
            End If
            If Tab1.Controls.Contains(SetPage) = True Then
                Tab1.Controls.Remove(SetPage)
                FlowLayoutPanel1.Controls.Remove(InstrumentBtn)
            End If
            If Tab1.Controls.Contains(ReviewPage) = True Then
                Tab1.Controls.Remove(ReviewPage)
                FlowLayoutPanel1.Controls.Remove(SearchBtn)
            End If
            If Tab1.Controls.Contains(AuditTrailPage) = True Then
                Tab1.Controls.Remove(AuditTrailPage)
                FlowLayoutPanel1.Controls.Remove(AuditBtn)
            End If
            If Tab1.Controls.Contains(AdminPage) = True Then
                Tab1.Controls.Remove(AdminPage)
                FlowLayoutPanel1.Controls.Remove(BackupBtn1)
            End If
            ' Once the working pages are gone, the login page and its button become the only ones
            ' added back, and it is selected.
            StatusStrip1.Visible = False
            Tab1.Controls.Add(LoginPage)
            Tab1.SelectedTab = LoginPage
            FlowLayoutPanel1.Controls.Add(LoginBtn1)
        End If
        ' The name is cleared on every tick, even when the login page was already showing.
        OperatorName = ""
    End Sub

    Private Sub PassRenewalTimeTBox_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles PassRenewalTimeTBox.Validating
        Try
            ' Val reads only a leading number, so "abc" gives 0 and is shown as "0" (expiry off),
            ' while "20 days" gives 20. e.Cancel is never set, so focus moves on with the
            ' corrected text.
            If Val(PassRenewalTimeTBox.Text) = 0 Then  'Days after which a new password for all users is to be selected
                PassRenewalTimeTBox.Text = "0"
                Dialog.Label1.BackColor = Color.Transparent
                Dialog.Label1.Text = "Password expiry disabled .. ."
                Dialog.OKBtn.Enabled = False
                Dialog.ShowDialog()
            ElseIf Val(PassRenewalTimeTBox.Text) < 15 Then
                PassRenewalTimeTBox.Text = "15"
                Dialog.Label1.BackColor = Color.Transparent
                Dialog.Label1.Text = "Password renewal time can not be less than 15 days .. ."
                Dialog.OKBtn.Enabled = True
                Dialog.ShowDialog()
            ElseIf Val(PassRenewalTimeTBox.Text) > 999 Then
                PassRenewalTimeTBox.Text = "999"
                Dialog.Label1.BackColor = Color.Transparent
                Dialog.Label1.Text = "Password renewal time can not be more than 999 days .. ."
                Dialog.OKBtn.Enabled = True
                Dialog.ShowDialog()
            End If
        Catch
            Dialog.Label1.BackColor = Color.OrangeRed
            Dialog.Label1.Text = "An error occured .. ."
            Dialog.OKBtn.Enabled = True
            Dialog.ShowDialog()
        End Try
    End Sub
    Private Sub MinPassLengthTBox_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MinPassLengthTBox.Validating
        Try
            ' Non-numeric text gives 0 through Val, so it is raised to "4"; values from 4 to 25
            ' are kept as typed.
            If Val(MinPassLengthTBox.Text) < 4 Then  'Minimum number of characters in a password
                MinPassLengthTBox.Text = "4"
                Dialog.Label1.BackColor = Color.Transparent
                Dialog.Label1.Text = "Minimum password length can not be less than 4 characters .. ."
                Dialog.OKBtn.Enabled = True
                Dialog.ShowDialog()
            ElseIf Val(MinPassLengthTBox.Text) > 25 Then
                MinPassLengthTBox.Text = "25"
                Dialog.Label1.BackColor = Color.Transparent
                Dialog.Label1.Text = "Minimum password length can not be more than 25 characters .. ."
                Dialog.OKBtn.Enabled = True
                Dialog.ShowDialog()
            End If
        Catch
            Dialog.Label1.BackColor = Color.OrangeRed
            Dialog.Label1.Text = "An error occured .. ."
            Dialog.OKBtn.Enabled = True
            Dialog.ShowDialog()
        End Try


    End Sub
    Private Sub AutoLogoutTimeTBox_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles AutoLogoutTimeTBox.Validating
        Try
            ' For example, "0" or "abc" becomes "1", "150" becomes "120", and "30" is left
            ' unchanged.
            If Val(AutoLogoutTimeTBox.Text) < 1 Then  'Minutes of inactivity after which the operator is logged out
                AutoLogoutTimeTBox.Text = "1"
                Dialog.Label1.BackColor = Color.Transparent
                Dialog.Label1.Text = "Auto logout time can not be less than 1 minutes .. ."
                Dialog.OKBtn.Enabled = True
                Dialog.ShowDialog()
            ElseIf Val(AutoLogoutTimeTBox.Text) > 120 Then
                AutoLogoutTimeTBox.Text = "120"
                Dialog.Label1.BackColor = Color.Transparent
                Dialog.Label1.Text = "Auto logout time can not be more than 120 minutes .. ."
                Dialog.OKBtn.Enabled = True
                Dialog.ShowDialog()
            End If
        Catch
            Dialog.Label1.BackColor = Color.OrangeRed
            Dialog.Label1.Text = "An error occured .. ."
            Dialog.OKBtn.Enabled = True
            Dialog.ShowDialog()
        End Try
    End Sub
    Private Sub AutoBackupTimeTBox_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles AutoBackupTimeTBox.Validating
        Try
            ' A 0 entry always stores a new Settings row, even when backup was already off.
            If Val(AutoBackupTimeTBox.Text) = 0 Then  'Days after which a backup of the database is to be made (0 disables)
                iAutoBackupTime = 0
                SettingsTableAdapter1.Insert(iAutoBackupTime, strBackupPath, dtBackupDate)
                Dialog.Panel2.BackColor = Color.Transparent
                Dialog.Label1.Text = "Auto backup disabled .. ."
                Dialog.OKBtn.Enabled = False
                Dialog.ShowDialog()
            ElseIf Val(AutoBackupTimeTBox.Text) < 1 Then
                ' The integer is converted to the text "1" when assigned.
                AutoBackupTimeTBox.Text = 1
                iAutoBackupTime = 1
                SettingsTableAdapter1.Insert(iAutoBackupTime, strBackupPath, dtBackupDate)
                Dialog.Panel2.BackColor = Color.Transparent
                Dialog.Label1.Text = "Auto backup time can not be less than 1 day .. ."
                Dialog.OKBtn.Enabled = True
                Dialog.ShowDialog()
            ElseIf Val(AutoBackupTimeTBox.Text) > 999 Then
                AutoBackupTimeTBox.Text = 999
                iAutoBackupTime = 999
                SettingsTableAdapter1.Insert(iAutoBackupTime, strBackupPath, dtBackupDate)
                Dialog.Panel2.BackColor = Color.Transparent
                Dialog.Label1.Text = "Auto backup time can not be more than 999 days .. ."
                Dialog.OKBtn.Enabled = False
                Dialog.ShowDialog()
            ElseIf iAutoBackupTime <> Val(AutoBackupTimeTBox.Text) Then
                iAutoBackupTime = Val(AutoBackupTimeTBox.Text)  'days after which a backup of database is to be made
                ' Insert adds a new row holding the backup time together with the current backup
                ' path and backup date.
                SettingsTableAdapter1.Insert(iAutoBackupTime, strBackupPath, dtBackupDate)
                EventsTrailTableAdapter1.Insert("Administrator settings changed", Now, OperatorName, "Auto backup time changed")
            End If
        Catch
            ' This catch colors Dialog.Panel2 rather than Label1, matching the other branches of
            ' this handler.
            Dialog.Panel2.BackColor = Color.OrangeRed
            Dialog.Label1.Text = "An error occured .. ."
            Dialog.OKBtn.Enabled = True
            Dialog.ShowDialog()
        End Try
    End Sub

End Class
