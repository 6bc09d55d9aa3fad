' Runs the main form's measurement screen. A timer polls the serial instrument and parses each
' received line into nD, Brix, user-scale and temperature text. It stores that reading with the
' current test and instrument details and shows it in the unit the operator picked. Form load
' reads settings, instruments, users and the last stored reading from the database, fills the pick
' lists, warns about overdue calibrations and may start an automatic backup. Most handlers first
' restart IdleTimer's countdown, so any interaction pushes it back. Shared state lives in form
' fields such as RawDataRead, the Reading* strings and the instrument details; instrument
' selection sets the details and the tick handler writes them into each stored row.
Imports System
Imports System.Data.OleDb
Imports System.IO.Ports
Imports System.Threading

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "   Timer for receiving com port data "
    ''' <summary>
    ''' Runs on every Timer1 tick. Parsing happens only when the measurement tab is present and
    ''' selected and the receive flag is set, so the flag stays set until that tab is selected
    ''' again.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            ' Mono never raises SerialPort.DataReceived, so a line waiting at the port is handed on here.
            If SDev.IsOpen AndAlso SDev.BytesToRead > 0 Then SDev_DataReceived(SDev, Nothing)
            If Tab1.Contains(MeasurementPage) _
            AndAlso Tab1.SelectedTab.Name = MeasurementPage.Name _
            AndAlso RawDataReceived = True Then
                ' The flag is cleared before parsing, so a line is handled once even when parsing
                ' throws and the Catch runs.
                RawDataReceived = False

                ' Positions follow InStr and Mid, which count from 1 and where 0 means not found.
                Dim iStartIndex As Short
                Dim iEndIndex As Short
                Dim bErrFound As Boolean = False

                ' Status messages are shown and audited, and leave before the database insert below,
                ' so they are never stored as readings.
                If InStr(RawDataRead, "ZERO SET END", CompareMethod.Text) Then
                    EventsTrailTableAdapter1.Insert("ZERO SET END", Now, OperatorName, "Zero set done")
                    ReadingDisplay.Text = "ZERO SET END"
                    ReadingnD = "ZERO SET END"
                    ReadingBrix = "ZERO SET END"
                    UnitSelectNd.Checked = True
                    bErrFound = True

                ElseIf InStr(RawDataRead, "OUT OF WATER", CompareMethod.Text) Then
                    EventsTrailTableAdapter1.Insert("OUT OF WATER", Now, OperatorName, "No water on prism")
                    ReadingDisplay.Text = "OUT OF WATER"
                    ReadingnD = "OUT OF WATER"
                    ReadingBrix = "OUT OF WATER"
                    UnitSelectNd.Checked = True
                    bErrFound = True

                End If

                iEndIndex = InStr(1, RawDataRead, ",", CompareMethod.Text)
                ' Only a first comma at position 7 stamps the reading with the current time. Any
                ' other layout keeps ReadingDT from the previous reading, and that older value is
                ' then shown and stored.
                If iEndIndex = 7 Then
                    ReadingDT = Now()
                End If

                ' The first two comma-separated fields are skipped unread; values start after the
                ' second comma.
                iStartIndex = iEndIndex + 1
                iEndIndex = InStr(iStartIndex, RawDataRead, ",", CompareMethod.Text)
                iStartIndex = iEndIndex + 1
                If bErrFound = False Then
                    ' Worked example: for "ABCDEF,x,nD=1.3330,Bx=12.5,Sc=40.1,T=20.0," the first
                    ' comma is at 7 and the second at 9. The steps below then yield nD "1.3330",
                    ' Brix "12.5", scale name "Sc", scale value "40.1" and temperature "20.0".
                    ' Each value runs from just after an "=" to the next comma, so the line needs
                    ' a comma after the temperature. Without it InStr returns 0, Mid gets a
                    ' negative length and throws into the Catch.
                    iEndIndex = InStr(iStartIndex, RawDataRead, "=", CompareMethod.Text)
                    iStartIndex = iEndIndex + 1
                    iEndIndex = InStr(iStartIndex, RawDataRead, ",", CompareMethod.Text)
                    ReadingnD = Mid(RawDataRead, iStartIndex, iEndIndex - iStartIndex)
                    iStartIndex = iEndIndex + 1
                    iEndIndex = InStr(iStartIndex, RawDataRead, "=", CompareMethod.Text)
                    iStartIndex = iEndIndex + 1
                    iEndIndex = InStr(iStartIndex, RawDataRead, ",", CompareMethod.Text)
                    ReadingBrix = Mid(RawDataRead, iStartIndex, iEndIndex - iStartIndex)
                    iStartIndex = iEndIndex + 1
                    iEndIndex = InStr(iStartIndex, RawDataRead, "=", CompareMethod.Text)
                    ' The scale name is the text between the comma ending the Brix value and the
                    ' next "=", so the user scale's label comes from the instrument line itself.
                    UserScaleName = Mid(RawDataRead, iStartIndex, iEndIndex - iStartIndex)
                    iStartIndex = iEndIndex + 1
                    iEndIndex = InStr(iStartIndex, RawDataRead, ",", CompareMethod.Text)
                    ReadingUserScale = Mid(RawDataRead, iStartIndex, iEndIndex - iStartIndex)
                    iStartIndex = iEndIndex + 1
                    iEndIndex = InStr(iStartIndex, RawDataRead, "=", CompareMethod.Text)
                    iStartIndex = iEndIndex + 1
                    iEndIndex = InStr(iStartIndex, RawDataRead, ",", CompareMethod.Text)
                    TempValue = Mid(RawDataRead, iStartIndex, iEndIndex - iStartIndex)
                    iStartIndex = iEndIndex + 1
                Else
                    ' Status lines carry no values, so these are blanked; ReadingnD and
                    ' ReadingBrix already hold the status text set above.
                    UserScaleName = ""
                    ReadingUserScale = ""
                    TempValue = ""
                End If

                UnitSelectUser.Text = UserScaleName
                ' The date and time labels refresh on status lines too, from whatever ReadingDT
                ' holds.
                ReadingDate.Text = Format(ReadingDT, "dd-MMM-yyyy")
                ReadingTime.Text = Format(ReadingDT, "HH:mm:ss")
                ReadingTemp.Text = TempValue
                ' Trim with CompareMethod.Text makes " OVER " and "over" both match.
                If StrComp(Trim(ReadingBrix), "over", CompareMethod.Text) = 0 Then
                    ReadingBrix = "OUT OF RANGE"
                End If
                If StrComp(Trim(ReadingUserScale), "over", CompareMethod.Text) = 0 Then
                    ReadingUserScale = "OUT OF SCALE"
                End If
                ' An over-range nD overrides the Brix result and ends the tick before anything is
                ' stored, so such a reading reaches only the audit trail. The display shows OUT OF
                ' RANGE whichever unit is selected.
                If StrComp(Trim(ReadingnD), "over", CompareMethod.Text) = 0 Then
                    EventsTrailTableAdapter1.Insert("OUT OF RANGE", Now, OperatorName, "Measurement over ragne")
                    ReadingnD = "OUT OF RANGE"
                    ReadingBrix = "OUT OF RANGE"
                    ReadingUserScale = ""
                    ReadingDisplay.Text = "OUT OF RANGE"
                    Exit Sub
                End If

                ' Status lines stop here, after the labels were updated but before the insert.
                If bErrFound = True Then Exit Sub

                ' Every text field passes through FixNull, so an empty entry is stored as a single
                ' space. ReadingDT goes in unchanged, and each new row is marked "Not Accepted".
                DataTableAdapter1.Insert(FixNull(TestName), FixNull(OperatorName), FixNull(InstrumentModel), FixNull(InstrumentSrNo), FixNull(InstrumentLocation), FixNull(BatchNo), ReadingDT, FixNull(JobRef), FixNull(InstrumentTag), FixNull(ReadingBrix), FixNull(ReadingnD), FixNull(SampleName), FixNull(SelectedScale), FixNull(TempValue), FixNull(UserScaleName), FixNull(ReadingUserScale), "Not Accepted")

                ' The grid gets the same reading as the inserted row, in this call's argument
                ' order, so the grid's columns must follow that order.
                DataGridView1.Rows.Add(SampleName, BatchNo, JobRef, TestName, ReadingnD, ReadingBrix, ReadingUserScale, UserScaleName, TempValue, OperatorName, ReadingDT, InstrumentTag, InstrumentModel, InstrumentSrNo, InstrumentLocation)
                EventsTrailTableAdapter1.Insert("Instrument data received", Now, OperatorName, "")

                ' Same selection chain as the three unit handlers below: the displayed value
                ' follows whichever unit button is checked.
                If UnitSelectNd.Checked = True Then
                    ReadingDisplay.Text = ReadingnD
                    UnitDisplay.Text = "nD"
                ElseIf UnitSelectBrix.Checked = True Then
                    ReadingDisplay.Text = ReadingBrix
                    UnitDisplay.Text = "Brix"
                ElseIf UnitSelectUser.Checked = True Then
                    ReadingDisplay.Text = ReadingUserScale
                    UnitDisplay.Text = UserScaleName
                End If

                ' Runs only after a stored reading, because status and over-range lines returned
                ' earlier. Bytes that piled up in the receive buffer meanwhile are dropped rather
                ' than parsed as the next line.
                SDev.DiscardInBuffer()

            End If

        Catch ex As Exception
            ' Any failure while polling or parsing, a malformed line or a database error alike,
            ' ends in this modal message.
            Dialog.Label1.BackColor = Color.OrangeRed
            Dialog.Label1.Text = "Input data damaged. Check communication parameters .. ."
            Dialog.OKBtn.Enabled = True
            Dialog.ShowDialog()
        End Try

    End Sub
#End Region

#Region "   Function for fixing database null values "
    ''' <summary>
    ''' The untyped parameter is an Object, so it accepts DBNull and any column value. DBNull
    ''' becomes Nothing, an empty string becomes one space, and numbers and other text come back as
    ''' strings.
    ''' </summary>
    Function FixNull(ByVal dbvalue) As String
        If dbvalue Is DBNull.Value Then
            Return Nothing
        ElseIf Not IsNumeric(dbvalue) Then
            If dbvalue = "" Then
                Return " "
            Else
                Return dbvalue
            End If
        Else
            Return dbvalue
        End If
    End Function
#End Region

#Region "   Nd selection "
    ''' <summary>
    ''' Disabling and re-enabling IdleTimer restarts its countdown; the interval is minutes times
    ''' 60000, so iLogOffTime 2 gives 120000 ms. CheckedChanged also fires for the button being
    ''' unchecked. The chain tests the buttons in a fixed order, so both events leave the same
    ''' display.
    ''' </summary>
    Private Sub UnitSelectNd_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UnitSelectNd.CheckedChanged
        IdleTimer.Enabled = False
        IdleTimer.Interval = iLogOffTime * 60000
        IdleTimer.Enabled = True

        If UnitSelectNd.Checked = True Then
            ReadingDisplay.Text = ReadingnD
            UnitDisplay.Text = "nD"
        ElseIf UnitSelectBrix.Checked = True Then
            ReadingDisplay.Text = ReadingBrix
            UnitDisplay.Text = "Brix"
        ElseIf UnitSelectUser.Checked = True Then
            ReadingDisplay.Text = ReadingUserScale
            UnitDisplay.Text = UserScaleName
        End If

    End Sub
#End Region

#Region "  BRIX selection "
    ''' <summary>
    ''' Same body as the nD handler; a change to the display logic must be made in all three
    ''' handlers and in the tick handler.
    ''' </summary>
    Private Sub UnitSelectBrix_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UnitSelectBrix.CheckedChanged
        IdleTimer.Enabled = False
        IdleTimer.Interval = iLogOffTime * 60000
        IdleTimer.Enabled = True

        If UnitSelectNd.Checked = True Then
            ReadingDisplay.Text = ReadingnD
            UnitDisplay.Text = "nD"
        ElseIf UnitSelectBrix.Checked = True Then
            ReadingDisplay.Text = ReadingBrix
            UnitDisplay.Text = "Brix"
        ElseIf UnitSelectUser.Checked = True Then
            ReadingDisplay.Text = ReadingUserScale
            UnitDisplay.Text = UserScaleName
        End If

    End Sub
#End Region

#Region "   User Scale selection "
    ''' <summary>
    ''' Picks the user scale, labelled with UserScaleName parsed from the last instrument line.
    ''' </summary>
    Private Sub UnitSelectUser_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UnitSelectUser.CheckedChanged
        IdleTimer.Enabled = False
        IdleTimer.Interval = iLogOffTime * 60000
        IdleTimer.Enabled = True

        If UnitSelectNd.Checked = True Then
            ReadingDisplay.Text = ReadingnD
            UnitDisplay.Text = "nD"
        ElseIf UnitSelectBrix.Checked = True Then
            ReadingDisplay.Text = ReadingBrix
            UnitDisplay.Text = "Brix"
        ElseIf UnitSelectUser.Checked = True Then
            ReadingDisplay.Text = ReadingUserScale
            UnitDisplay.Text = UserScaleName
        End If

    End Sub
#End Region

#Region "   Form load subroutine "
    ''' <summary>
    ''' Tab pages and menu buttons start removed. The tick handler checks
    ''' Tab1.Contains(MeasurementPage), so no readings are parsed until that page is added back.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Tab1.Controls.Remove(MeasurementPage)
        Tab1.Controls.Remove(UserPage)
        Tab1.Controls.Remove(SetPage)
        Tab1.Controls.Remove(ReviewPage)
        Tab1.Controls.Remove(AuditTrailPage)
        Tab1.Controls.Remove(AdminPage)
        SpecialTooltip.Active = True
        SpecialTooltip.ShowAlways = True
        SpecialTooltip.IsBalloon = True
        Me.DataTableAdapter1.Fill(Me.DataSet1.Data)

        Dim iPortIndex As Short
        Dim i As Short

        Dim dtProductSettings As New DataSet1.ProductSettingsDataTable()
        Dim dtUserInfo As New DataSet1.UserInfoDataTable()
        Dim dtRawData As New DataSet1.DataDataTable()
        Dim dtSettings As New DataSet1.SettingsDataTable()

        Timer2.Interval = 5000
        Timer2.Enabled = True
        Timer2.Start()

        ' Any failure in this block skips the rest of the setup and shows the loading error. An
        ' empty Settings table is one such case: Rows.Count - 1 is then -1.
        Try
            FlowLayoutPanel1.Controls.Remove(MeasurementBtn)
            FlowLayoutPanel1.Controls.Remove(SearchBtn)
            FlowLayoutPanel1.Controls.Remove(InstrumentBtn)
            FlowLayoutPanel1.Controls.Remove(UserBtn)
            FlowLayoutPanel1.Controls.Remove(AuditBtn)
            FlowLayoutPanel1.Controls.Remove(BackupBtn1)
            SelectInstrument.Items.Clear()
            TagCBox.Items.Clear()
            SearchTag.Items.Clear()
            SearchLocation.Items.Clear()
            SearchBatchCBox.Items.Clear()
            SearchSampleCBox.Items.Clear()
            StatusStrip1.Visible = False
            ' SelectedInstrument keeps 99 unless the scan below matches an instrument.
            SelectedInstrument = 99
            Me.SettingsTableAdapter1.Fill(dtSettings)
            ' Only the last Settings row is read; the backup interval, last backup date and backup
            ' path all come from it.
            iAutoBackupTime = FixNull(dtSettings.Rows(dtSettings.Rows.Count - 1).Item(dtSettings.AutoBackTimeColumn.Ordinal))
            AutoBackupTimeTBox.Text = iAutoBackupTime
            dtBackupDate = FixNullDate(dtSettings.Rows(dtSettings.Rows.Count - 1).Item(dtSettings.LastBackupColumn.Ordinal))
            strBackupPath = FixNull(dtSettings.Rows(dtSettings.Rows.Count - 1).Item(dtSettings.BackupPathColumn.Ordinal))
            BackupPathTBox.Text = strBackupPath
            OperatorName = " "
            iLogOffTime = 2
            RefreshDetails.Checked = False
            Me.ProductSettingsTableAdapter1.Fill(dtProductSettings)
            DataGridView3.DataSource = dtProductSettings
            ' Each ProductSettings row adds its tag to three lists and its location to the search
            ' list, in table order. Since the lists were cleared above, a list index equals the
            ' row index i.
            For i = 0 To dtProductSettings.Rows.Count - 1
                SelectInstrument.Items.Add(dtProductSettings(i)(dtProductSettings.ProdTagColumn.Ordinal))
                TagCBox.Items.Add(dtProductSettings(i)(dtProductSettings.ProdTagColumn.Ordinal))
                SearchTag.Items.Add(dtProductSettings(i)(dtProductSettings.ProdTagColumn.Ordinal))
                SearchLocation.Items.Add(dtProductSettings(i)(dtProductSettings.ProdLocationColumn.Ordinal))
            Next i

            ' The last row of the Data table is taken as the most recent reading. Its instrument
            ' tag preselects the instrument; DBNull gives an empty selection.
            Me.DataTableAdapter1.Fill(dtRawData)
            If dtRawData.Rows.Count >= 1 Then
                If IsDBNull(dtRawData(dtRawData.Rows.Count - 1)(dtRawData.ProdTagColumn.Ordinal)) Then
                    SelectInstrument.Text = ""
                Else
                    SelectInstrument.Text = dtRawData(dtRawData.Rows.Count - 1)(dtRawData.ProdTagColumn.Ordinal)
                End If
            End If

            InstrumentTag = SelectInstrument.Text

            For i = 0 To dtProductSettings.Rows.Count - 1
                If Len(InstrumentTag) = 0 Then
                ElseIf InstrumentModel = dtProductSettings(i)(dtProductSettings.ProdTagColumn.Ordinal) Then
                    SelectedInstrument = i
                    SelectInstrument.Text = InstrumentTag
                    StatusInstrument.Text = "Instrument Selected: "
                    StatusComPort.Text = "COM Port selection: "
                End If
                ' DateDiff counts day boundaries from the due date to now. Due yesterday gives 1,
                ' a modal warning and an audit entry for that instrument; due today gives 0 and no
                ' warning.
                If DateDiff(DateInterval.Day, dtProductSettings(i)(dtProductSettings.ProdCalDueColumn.Ordinal), Now()) > 0 Then
                    Dialog.Label1.BackColor = Color.OrangeRed
                    Dialog.Label1.Text = "Calibration of " & dtProductSettings(i)(dtProductSettings.ProdTagColumn.Ordinal) & " Out of date .. ."
                    Dialog.OKBtn.Enabled = True
                    Dialog.ShowDialog()
                    EventsTrailTableAdapter1.Insert("Calibration out of date", Now, OperatorName, dtProductSettings(i)(dtProductSettings.ProdTagColumn.Ordinal))
                End If
            Next i

            If dtRawData.Rows.Count >= 1 Then

                ' Test, sample, batch and job fields are restored from the last reading. Setting
                ' TestNameEntry.Text also fires its TextChanged, which copies the text to TestName
                ' again.
                TestNameEntry.Text = (FixNull(dtRawData(dtRawData.Rows.Count - 1)(dtRawData.TestNameColumn.Ordinal)))
                TestName = TestNameEntry.Text
                SampleNameEntry.Text = (FixNull(dtRawData(dtRawData.Rows.Count - 1)(dtRawData.SampleNameColumn.Ordinal)))
                SampleName = SampleNameEntry.Text
                BatchNoEntry.Text = (FixNull(dtRawData(dtRawData.Rows.Count - 1)(dtRawData.BatchNoColumn.Ordinal)))
                BatchNo = BatchNoEntry.Text
                JobRefEntry.Text = (FixNull(dtRawData(dtRawData.Rows.Count - 1)(dtRawData.JobRefColumn.Ordinal)))
                JobRef = JobRefEntry.Text
            End If

            ' Checking nD fires its CheckedChanged, which restarts the idle timer and shows the
            ' current nD reading.
            UnitSelectNd.Checked = True
            Me.UserInfoTableAdapter1.Fill(dtUserInfo)
            DataGridView2.DataSource = dtUserInfo
            For i = 0 To dtUserInfo.Rows.Count - 1
                UserNameCBox.Items.Add(FixNull(dtUserInfo(i)(dtUserInfo.UsrNameColumn.Ordinal)))
                SearchOperator.Items.Add(FixNull(dtUserInfo(i)(dtUserInfo.UsrNameColumn.Ordinal)))
            Next i

            ' COM1 is always listed first; when the system also reports COM1, it appears twice.
            SelectComPortCBox.Items.Add("COM1")

            For iPortIndex = 0 To My.Computer.Ports.SerialPortNames.Count - 1
                SelectComPortCBox.Items.Add(My.Computer.Ports.SerialPortNames(iPortIndex))
            Next

            ' The idle countdown starts here at 2 minutes, 120000 ms.
            iLogOffTime = 2
            IdleTimer.Enabled = False
            IdleTimer.Interval = iLogOffTime * 60000
            IdleTimer.Enabled = True

            EventsTrailTableAdapter1.Insert("Application started", Now, "", "")
            UserPasswordTBox.Text = ""
            UserConfirmPasswordTBox.Text = ""
            FullNameEntry.Text = ""
            LocationEntry.Text = ""
            PasswordResetAnsTBox.Text = ""
            PasswordResetHintTBox.Text = ""
            PassRenewalTimeTBox.Text = ""
            MinPassLengthTBox.Text = ""
            AutoLogoutTimeTBox.Text = ""

            Me.WindowState = FormWindowState.Maximized

            ' With a 7-day setting and a last backup 7 days ago, DateDiff gives 7 and the backup
            ' runs. A setting of 0 turns auto backup off.
            If iAutoBackupTime > 0 AndAlso DateDiff(DateInterval.Day, dtBackupDate, Now) >= iAutoBackupTime Then
                AutoBackup()
            End If

            BlockUser()

            ' An empty string is added to any list left empty, so each combo box has at least one
            ' item.
            If SelectInstrument.Items.Count = 0 Then
                SelectInstrument.Items.Add("")
            End If
            If TagCBox.Items.Count = 0 Then
                TagCBox.Items.Add("")
            End If
            If SearchTag.Items.Count = 0 Then
                SearchTag.Items.Add("")
            End If
            If SearchLocation.Items.Count = 0 Then
                SearchLocation.Items.Add("")
            End If
            If SearchBatchCBox.Items.Count = 0 Then
                SearchBatchCBox.Items.Add("")
            End If
            If SearchSampleCBox.Items.Count = 0 Then
                SearchSampleCBox.Items.Add("")
            End If

        Catch ex As Exception
            Dialog.Label1.BackColor = Color.OrangeRed
            Dialog.Label1.Text = "Error while loading initial data .. .  ."
            Dialog.OKBtn.Enabled = True
            Dialog.ShowDialog()
            ' The failure is audited only after the operator closes the dialog.
            EventsTrailTableAdapter1.Insert("Initial loading error", Now, OperatorName, "")
        End Try

    End Sub
#End Region

#Region "TestNameEntry_TextChanged"
    ''' <summary>
    ''' TestName follows the text box on every keystroke, so the next stored reading uses the text
    ''' as shown.
    ''' </summary>
    Private Sub TestNameEntry_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestNameEntry.TextChanged
        IdleTimer.Enabled = False
        IdleTimer.Interval = iLogOffTime * 60000
        IdleTimer.Enabled = True
        TestName = TestNameEntry.Text
    End Sub
#End Region

#Region "SelectInstrument_SelectedIndexChanged"
    ''' <summary>
    ''' ProductSettings is reloaded on each change, so instrument rows edited since load are used.
    ''' Rows match on tag, and the loop does not stop, so with duplicate tags the last matching row
    ''' wins. InitComm(True) is called for each match while Timer1 is enabled.
    ''' </summary>
    Private Sub SelectInstrument_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectInstrument.SelectedIndexChanged
        Dim i As Short
        Dim dtProductSettings As New DataSet1.ProductSettingsDataTable()

        IdleTimer.Enabled = False
        IdleTimer.Interval = iLogOffTime * 60000
        IdleTimer.Enabled = True

        Try
            Me.ProductSettingsTableAdapter1.Fill(dtProductSettings)
            If Not SelectInstrument.Text = "" Then
                For i = 0 To dtProductSettings.Rows.Count - 1
                    If SelectInstrument.Text = dtProductSettings(i)(dtProductSettings.ProdTagColumn.Ordinal) Then
                        SelectedInstrument = i
                        StatusInstrument.Text = ("Instrument Selected: " & dtProductSettings(i)(dtProductSettings.ProdModelColumn.Ordinal))
                        StatusComPort.Text = ("COM Port selection: " & dtProductSettings(i)(dtProductSettings.ProdComPortColumn.Ordinal))
                        InstrumentModel = dtProductSettings(i)(dtProductSettings.ProdModelColumn.Ordinal)
                        InstrumentLocation = dtProductSettings(i)(dtProductSettings.ProdLocationColumn.Ordinal)
                        InstrumentSrNo = dtProductSettings(i)(dtProductSettings.ProdSrNoColumn.Ordinal)
                        InstrumentTag = dtProductSettings(i)(dtProductSettings.ProdTagColumn.Ordinal)
                        If Timer1.Enabled = True Then InitComm(True)
                    End If
                Next i
            End If

        Catch ex As Exception
            Dialog.Label1.BackColor = Color.OrangeRed
            Dialog.Label1.Text = "Instrument data corrupt .. ."
            Dialog.OKBtn.Enabled = True
            Dialog.ShowDialog()
        End Try
    End Sub
#End Region

#Region "  Exit Application "
    Private Sub MainMinBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MainMinBtn.Click
        IdleTimer.Enabled = False
        IdleTimer.Interval = iLogOffTime * 60000
        IdleTimer.Enabled = True
        Me.WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' Has no Handles clause; it restarts the idle timer even when the window is already maximized
    ''' and nothing else changes.
    ''' </summary>
    Private Sub RestoreMaximized(ByVal sender As System.Object, ByVal e As System.EventArgs)
        IdleTimer.Enabled = False
        IdleTimer.Interval = iLogOffTime * 60000
        IdleTimer.Enabled = True
        If Me.WindowState = FormWindowState.Maximized Then Exit Sub
        Me.WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' The shutdown is audited under the current operator before the form closes.
    ''' </summary>
    Private Sub MainCloseBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MainCloseBtn.Click
        EventsTrailTableAdapter1.Insert("Application shutdown", Now, OperatorName, "")
        Me.Close()
    End Sub
#End Region

#Region "   Hide when resizing"
    ''' <summary>
    ''' The form stays hidden for the whole resize drag and is shown again at ResizeEnd; both events
    ''' restart the idle countdown.
    ''' </summary>
    Private Sub Form1_ResizeBegin(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeBegin
        IdleTimer.Enabled = False
        IdleTimer.Interval = iLogOffTime * 60000
        IdleTimer.Enabled = True
        Me.Hide()
    End Sub

    Private Sub Form1_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        IdleTimer.Enabled = False
        IdleTimer.Interval = iLogOffTime * 60000
        IdleTimer.Enabled = True
        Me.Show()
    End Sub
#End Region

#Region "   About Box "
    ''' <summary>
    ''' Activate runs before Show, so an already open About box is brought forward as well as shown.
    ''' </summary>
    Private Sub MainIcon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MainIcon.Click
        IdleTimer.Enabled = False
        IdleTimer.Interval = iLogOffTime * 60000
        IdleTimer.Enabled = True
        AboutBox1.Activate()
        AboutBox1.Show()
    End Sub
#End Region

End Class
