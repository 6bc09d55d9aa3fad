' Restores the database from a backup, prints the selected audit-trail rows as a paged report,
' filters stored readings by sample or batch into DataGridView4, and loads one user's settings
' into the edit controls. Every handler first restarts IdleTimer with an interval of iLogOffTime
' minutes. AuditPrintBtn_Click sets AuditIndex to 0, previews PrintDocument3 and then prints it;
' PrintDocument3_PrintPage uses AuditIndex as the cursor carried from one page to the next and
' puts it back to 0 after the last page. Restore keeps the old Data.mdb as OldData.bak and renames
' it back if the copy leaves no Data.mdb.
Imports System.Drawing.Printing

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Chooses a file in the folder that has the extension ".bak" and a name starting with "Data "
    ''' (compared without regard to case). Of those, it keeps the name that sorts last in text
    ''' order. For example, "Data 2.bak" beats "Data 10.bak" because '2' sorts after '1'.
    ''' </summary>
    Private Sub RestoreBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestoreBtn.Click
        Dim sFile As String
        Dim sTemp As String = ""
        Dim sPath As String = ""

        Try
            IdleTimer.Enabled = False
            ' The interval is in milliseconds, so minutes are multiplied by 60000; for example,
            ' iLogOffTime = 5 gives 300000. Turning the timer off and on again restarts its
            ' countdown.
            IdleTimer.Interval = iLogOffTime * 60000
            IdleTimer.Enabled = True

            ' Only files directly in the folder named by RestorePathTBox are scanned.
            For Each sFile In My.Computer.FileSystem.GetFiles(RestorePathTBox.Text)

                If My.Computer.FileSystem.GetFileInfo(sFile).Extension = ".bak" Then
                    If StrComp(Mid(My.Computer.FileSystem.GetFileInfo(sFile).Name, 1, 5), "Data ", CompareMethod.Text) = 0 Then
                        ' sTemp starts empty and sorts before any name, so the first match is
                        ' always taken. A later name replaces it only if it sorts strictly after.
                        ' If nothing matches, sPath stays "", and the CopyFile below throws into
                        ' the Catch.
                        If StrComp(sTemp, My.Computer.FileSystem.GetFileInfo(sFile).Name, CompareMethod.Text) = -1 Then
                            sTemp = My.Computer.FileSystem.GetFileInfo(sFile).Name
                            sPath = My.Computer.FileSystem.GetFileInfo(sFile).FullName
                        End If
                    End If
                End If

            Next


            ' An old OldData.bak is removed so the rename below has a free target. Both names are
            ' relative, so they resolve against the current working directory.
            If My.Computer.FileSystem.FileExists("OldData.bak") Then
                My.Computer.FileSystem.DeleteFile("OldData.bak")
            End If

            ' The rename comes before the copy so that the copy has a free target. It also keeps
            ' the current data as OldData.bak, which both failure paths below use to roll back.
            My.Computer.FileSystem.RenameFile("Data.mdb", "OldData.bak")
            My.Computer.FileSystem.CopyFile(sPath, "Data.mdb")

            ' The empty Then branch is the success case, which carries on below the If; a missing
            ' Data.mdb means the copy failed, so the old file is renamed back.
            If My.Computer.FileSystem.FileExists("Data.mdb") Then

            Else
                My.Computer.FileSystem.RenameFile("OldData.bak", "Data.mdb")

                Dialog.Label1.BackColor = Color.OrangeRed
                Dialog.OKBtn.Enabled = True
                Dialog.Label1.Text = "Restore utility failed !!"
                Dialog.ShowDialog()
                EventsTrailTableAdapter1.Insert("Data restored failed", Now, OperatorName, "")
                Exit Sub
            End If


            ' These user-detail fields are cleared so they no longer show values read from the
            ' replaced database before LoadDataBase reloads it.
            FullNameEntry.Text = ""
            LocationEntry.Text = ""
            PasswordResetHintTBox.Text = ""
            PassRenewalTimeTBox.Text = ""
            MinPassLengthTBox.Text = ""
            AutoLogoutTimeTBox.Text = ""

            LoadDataBase()

            Dialog.Label1.BackColor = Color.Transparent
            Dialog.OKBtn.Enabled = True
            Dialog.Label1.Text = "Backup restored successfully !!"
            Dialog.ShowDialog()
            EventsTrailTableAdapter1.Insert("Data restored", Now, OperatorName, "")
        Catch
            ' The rollback runs only when Data.mdb is gone and OldData.bak exists. If a later step
            ' such as LoadDataBase throws, the restored Data.mdb stays in place and the failure is
            ' still logged.
            If Not My.Computer.FileSystem.FileExists("Data.mdb") Then
                If My.Computer.FileSystem.FileExists("OldData.bak") Then
                    My.Computer.FileSystem.RenameFile("OldData.bak", "Data.mdb")
                End If
            End If

            Dialog.Label1.BackColor = Color.OrangeRed
            Dialog.OKBtn.Enabled = True
            Dialog.Label1.Text = "Restore utility failed !!"
            Dialog.ShowDialog()
            EventsTrailTableAdapter1.Insert("Data restore failed", Now, OperatorName, "")
        End Try

    End Sub
    Private Sub AuditPrintBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AuditPrintBtn.Click

        IdleTimer.Enabled = False
        IdleTimer.Interval = iLogOffTime * 60000
        IdleTimer.Enabled = True

        ' Column widths are sized to their content before the preview, which reads from
        ' DataGridView5.
        DataGridView5.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
        PageSetupDialog1.Document = PrintDocument3
        PageSetupDialog1.PageSettings.Landscape = False
        ' PrintPage starts from this row index, so the preview begins at the first grid row.
        AuditIndex = 0
        PageSetupDialog1.AllowOrientation = False

        PrintDialog1.UseEXDialog = True


        If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            PrintDocument2.DocumentName = "LanteLin"
            PageIndexReview = 1
            ' PrintDocument3 uses the printer picked in the dialog for both the preview and the
            ' print that follows it.
            PrintDocument3.PrinterSettings = PrintDialog1.PrinterSettings
            PrintPreviewDialog1.Document = PrintDocument3
            PrintPreviewDialog1.ShowDialog()
            ' Mono's preview has no working print button and leaves the document on its preview controller, so the
            ' report goes to the chosen printer through a standard controller once the preview closes.
            AuditIndex = 0
            PrintDocument3.PrintController = New System.Drawing.Printing.StandardPrintController()
            PrintDocument3.Print()
            ' The event is logged once Print returns, in the same way whether the job printed or
            ' was cancelled by PrintPage.
            EventsTrailTableAdapter1.Insert("Audit trail printed", Now, OperatorName, "")
        End If

    End Sub

    ''' <summary>
    ''' Each call draws one page: the logos, a title block, the header row, the selected rows
    ''' starting at AuditIndex until the page fills, side borders and a signature footer.
    ''' HasMorePages tells the framework whether to call again, and AuditIndex carries the position
    ''' to the next call.
    ''' </summary>
    Private Sub PrintDocument3_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument3.PrintPage


        ' NoClip: Mono's printing leaves out text laid out in a rectangle unless it may pass the rectangle's edge.
        Dim TextFormat As New System.Drawing.StringFormat(StringFormatFlags.NoClip)
        Dim nRectangle As Rectangle = e.MarginBounds
        Dim TopMargin As Single = nRectangle.Top

        Dim LineHeight As Integer
        Dim yLine As Single
        Dim TableTop As Integer
        Dim ColCnt As Integer
        Dim ColIdx As Integer
        Dim Col As Integer
        Dim RowIdx As Integer
        Dim RowHt As Integer
        Dim TextWidth As Int32
        Dim PrntImage As Image
        Dim Font As Font

        IdleTimer.Enabled = False
        IdleTimer.Interval = iLogOffTime * 60000
        IdleTimer.Enabled = True

        ' With no rows selected, nothing is drawn; HasMorePages keeps its default of False, so the
        ' job ends on this empty page.
        If DataGridView5.SelectedRows.Count < 1 Then Exit Sub

        ' ColCnt counts the visible columns, and each one gets an equal share of the margin width.
        ' For example, a width of 650 with 5 columns gives 130 each, so the third column's left
        ' edge is Left + 260.
        For ColIdx = 0 To DataGridView5.Columns.Count - 1
            If DataGridView5.Columns(ColIdx).Visible = True Then ColCnt = ColCnt + 1
        Next

        Font = New Font("Book Antiqua", 18, FontStyle.Regular)
        ' The 18-point height sets the line spacing for the whole page, including the 12-point
        ' text drawn later.
        LineHeight = Font.GetHeight(e.Graphics)
        yLine = TopMargin
        TextFormat.Alignment = StringAlignment.Near

        Font = New Font("Book Antiqua", 12, FontStyle.Regular)

        ' Once On Error Resume Next is set, it stays active for the rest of this method. A missing
        ' logo file leaves PrntImage as Nothing, and the draw and Dispose errors that follow are
        ' skipped; so is any later error on the page.
        On Error Resume Next
        PrntImage = System.Drawing.Image.FromFile("PrnCoLogo.jpg")
        On Error Resume Next
        ' The logo is centred vertically on the top margin line: with Top = 100 and a height of
        ' 60, it is drawn at y = 70.
        e.Graphics.DrawImage(PrntImage, New Point(nRectangle.Left, CInt(yLine - (PrntImage.Height / 2))))
        ' Disposed once drawn, so a missing second logo file does not bring this one back.
        PrntImage.Dispose()

        On Error Resume Next
        PrntImage = System.Drawing.Image.FromFile("PrnSoftLogo.jpg")
        On Error Resume Next
        ' The second logo is aligned to the right margin by placing its left edge at Right −
        ' Width.
        e.Graphics.DrawImageUnscaled(PrntImage, New Point(nRectangle.Right - PrntImage.Width, CInt(yLine - (PrntImage.Height / 2))))
        PrntImage.Dispose()

        yLine = yLine + LineHeight
        yLine = yLine + LineHeight

        e.Graphics.DrawString("RX Series Refractometer", Font, Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(yLine), e.MarginBounds.Width, Font.GetHeight(e.Graphics)), TextFormat)
        TextFormat.Alignment = StringAlignment.Far
        ' The same rectangle is drawn twice, with Near and then Far alignment, which puts the
        ' product name on the left and the timestamp on the right of one line.
        e.Graphics.DrawString(Format(Now(), "dd MMM yyyy  HH:mm:ss"), Font, Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(yLine), e.MarginBounds.Width, Font.GetHeight(e.Graphics)), TextFormat)
        yLine = yLine + LineHeight

        TextFormat.Alignment = StringAlignment.Near
        Font = New Font("Book Antiqua", 24, FontStyle.Bold)
        e.Graphics.DrawString("Audit Trail Report", Font, Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(yLine), e.MarginBounds.Width, Font.GetHeight(e.Graphics)), TextFormat)
        yLine = yLine + LineHeight
        yLine = yLine + LineHeight

        Font = New Font("Book Antiqua", 12, FontStyle.Bold)
        TextFormat.Alignment = StringAlignment.Center

        ' TableTop is the y position where the vertical side borders drawn after the rows begin.
        TableTop = CInt(yLine)

        RowHt = LineHeight

        e.Graphics.DrawLine(Pens.Black, e.MarginBounds.Left, yLine, e.MarginBounds.Right, yLine)

        Col = 0



        For ColIdx = 0 To DataGridView5.Columns.Count - 1
            If DataGridView5.Columns(ColIdx).Visible = True Then
                TextWidth = e.Graphics.MeasureString(DataGridView5.Columns(ColIdx).HeaderText, Font).Width

                ' If any header is wider than its column, the whole header row becomes two lines
                ' tall so the text can wrap. For example, a 130-wide column with a header that
                ' measures 150 gives RowHt = 2 × LineHeight.
                If e.MarginBounds.Width / ColCnt < TextWidth Then RowHt = LineHeight * 2

                If DataGridView5.Columns(ColIdx).HeaderText = "Date Time" Then
                    e.Graphics.DrawString(DataGridView5.Columns(ColIdx).HeaderText, Font, Brushes.Black, New Rectangle(CInt(e.MarginBounds.Left + (Col * e.MarginBounds.Width) / ColCnt), CInt(yLine), CInt(e.MarginBounds.Width / ColCnt), RowHt), TextFormat)
                Else
                    e.Graphics.DrawString(FixNull(DataGridView5.Columns(ColIdx).HeaderText), Font, Brushes.Black, New Rectangle(CInt(e.MarginBounds.Left + (Col * e.MarginBounds.Width) / ColCnt), CInt(yLine), CInt(e.MarginBounds.Width / ColCnt), RowHt), TextFormat)
                End If


                Col = Col + 1
            End If

        Next


        yLine = yLine + RowHt

        Font = New Font("Book Antiqua", 12, FontStyle.Regular)
        TextFormat.Alignment = StringAlignment.Center

        e.Graphics.DrawLine(Pens.Black, e.MarginBounds.Left, yLine, e.MarginBounds.Right, yLine)

        ' Rows are scanned from AuditIndex onward. Rows that are not selected are not drawn, but
        ' they still advance AuditIndex.
        For RowIdx = AuditIndex To DataGridView5.Rows.Count - 1
            If DataGridView5.Rows(RowIdx).Selected Then
                Col = 0
                ' RowHt goes back to one line for each row and doubles only if one of that row's
                ' cells is too wide.
                RowHt = LineHeight

                For ColIdx = 0 To DataGridView5.Columns.Count - 1
                    If DataGridView5.Columns(ColIdx).Visible = True Then
                        If DataGridView5.Columns(ColIdx).HeaderText = "Date Time" Then
                            ' Date Time values are formatted before measuring, so the width that
                            ' is checked matches the text that is drawn.
                            TextWidth = e.Graphics.MeasureString(Format(DataGridView5.Item(ColIdx, RowIdx).Value, "dd MMM yyyy HH:mm:ss"), Font).Width
                            If e.MarginBounds.Width / ColCnt < TextWidth Then RowHt = LineHeight * 2

                            e.Graphics.DrawString(Format(DataGridView5.Item(ColIdx, RowIdx).Value, "dd MMM yyyy HH:mm:ss"), Font, Brushes.Black, New Rectangle(CInt(e.MarginBounds.Left + (Col * e.MarginBounds.Width) / ColCnt), CInt(yLine), CInt(e.MarginBounds.Width / ColCnt), RowHt), TextFormat)
                        Else
                            TextWidth = e.Graphics.MeasureString(FixNull(DataGridView5.Item(ColIdx, RowIdx).Value), Font).Width
                            If e.MarginBounds.Width / ColCnt < TextWidth Then RowHt = LineHeight * 2

                            e.Graphics.DrawString(FixNull(DataGridView5.Item(ColIdx, RowIdx).Value), Font, Brushes.Black, New Rectangle(CInt(e.MarginBounds.Left + (Col * e.MarginBounds.Width) / ColCnt), CInt(yLine), CInt(e.MarginBounds.Width / ColCnt), RowHt), TextFormat)
                        End If
                        Col = Col + 1

                    End If
                Next

                yLine = yLine + RowHt
                e.Graphics.DrawLine(Pens.Black, e.MarginBounds.Left, yLine, e.MarginBounds.Right, yLine)

                ' If the next line is near the bottom of the margin rectangle then set AuditIndex to 
                ' the next row to be printed and stop printing.

                If yLine > (e.MarginBounds.Bottom - (LineHeight * 5)) Then
                    ' This is the page break. Exit For skips the increment below, so the row just
                    ' drawn is counted here and the next page starts after it. For example, with
                    ' Bottom = 1000 and LineHeight = 30, the break comes once yLine passes 850.
                    AuditIndex = AuditIndex + 1
                    Exit For
                End If
            End If

            ' Every scanned row is counted, selected or not, so a loop that runs to the end leaves
            ' AuditIndex equal to Rows.Count.
            AuditIndex = AuditIndex + 1

        Next RowIdx
        ' The left and right table borders run from TableTop to the last row line.
        e.Graphics.DrawLine(Pens.Black, e.MarginBounds.Left, TableTop, e.MarginBounds.Left, yLine)
        e.Graphics.DrawLine(Pens.Black, e.MarginBounds.Right, TableTop, e.MarginBounds.Right, yLine)
        ' Each later row starts no lower than Bottom − 5 × LineHeight and adds at most 2 ×
        ' LineHeight. So this test fires only when the title block and first row already reach the
        ' footer area. The job is then cancelled.
        If yLine > (e.MarginBounds.Bottom - (LineHeight * 2)) Then
            Dialog.Label1.BackColor = Color.Transparent
            Dialog.OKBtn.Enabled = True
            Dialog.Label1.Text = "Print page set is small or landscape. Please change .. ."
            Dialog.ShowDialog()
            e.Cancel = True
            Exit Sub
        End If


        ' The two footer lines sit at fixed positions, two lines and one line above the bottom
        ' margin, no matter where the table ended.
        yLine = e.MarginBounds.Bottom - (LineHeight * 2)

        TextFormat.Alignment = StringAlignment.Near


        Font = New Font("Book Antiqua", 12, FontStyle.Regular)

        e.Graphics.DrawString(String.Concat("Report generated by : ", OperatorFullName), Font, Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(yLine), e.MarginBounds.Width, Font.GetHeight(e.Graphics)), TextFormat)
        TextFormat.Alignment = StringAlignment.Far
        e.Graphics.DrawString("Analysed By : ________________", Font, Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(yLine), e.MarginBounds.Width, Font.GetHeight(e.Graphics)), TextFormat)

        yLine = e.MarginBounds.Bottom - LineHeight


        TextFormat.Alignment = StringAlignment.Near


        Font = New Font("Book Antiqua", 12, FontStyle.Regular)


        e.Graphics.DrawString(String.Concat("Location : ", OperatorLocation), Font, Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(yLine), e.MarginBounds.Width, Font.GetHeight(e.Graphics)), TextFormat)
        TextFormat.Alignment = StringAlignment.Far
        e.Graphics.DrawString("Approved by : ________________", Font, Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(yLine), e.MarginBounds.Width, Font.GetHeight(e.Graphics)), TextFormat)

        ' Rows left after AuditIndex ask for another page. Otherwise AuditIndex goes back to 0, so
        ' the next preview or print starts from the top.
        If AuditIndex < DataGridView5.Rows.Count Then
            PageIndexReview = PageIndexReview + 1
            e.HasMorePages = True
        Else
            e.HasMorePages = False
            AuditIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' This handles both TextChanged and SelectedIndexChanged, so each keystroke refills the whole
    ''' table from the database. It rebuilds DataGridView4 with the rows whose SampleName equals the
    ''' box text. The values in Rows.Add must follow the grid's column order.
    ''' </summary>
    Private Sub SearchSampleCBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SearchSampleCBox.TextChanged, SearchSampleCBox.SelectedIndexChanged


        Dim SearchRow As DataSet1.DataRow
        Dim DataTable As New DataSet1.DataDataTable

        DataTableAdapter1.Fill(DataTable)
        DataGridView4.Rows.Clear()
        IdleTimer.Enabled = False
        IdleTimer.Interval = iLogOffTime * 60000
        IdleTimer.Enabled = True


        For Each SearchRow In DataTable
            If SearchRow.SampleName = SearchSampleCBox.Text Then
                DataGridView4.Rows.Add(SearchRow.RecordID, SearchRow.SampleName, SearchRow.BatchNo, SearchRow.JobRef, SearchRow.TestName, SearchRow.ReadingNd, SearchRow.ReadingBrix, SearchRow.ReadingUserScale, SearchRow.UserScaleName, SearchRow.Temp, SearchRow.UserName, SearchRow.DateTime, SearchRow.ProdTag, SearchRow.ProdModel, SearchRow.ProdSrNo, SearchRow.ProdLocation, SearchRow.Accept)

            End If
        Next

        DataGridView4.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells

    End Sub

    ''' <summary>
    ''' Matches rows on BatchNo and runs only on SelectedIndexChanged, so typing in the box without
    ''' choosing an item does not refilter.
    ''' </summary>
    Private Sub SearchBatchCBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchBatchCBox.SelectedIndexChanged


        Dim SearchRow As DataSet1.DataRow
        Dim DataTable As New DataSet1.DataDataTable

        IdleTimer.Enabled = False
        IdleTimer.Interval = iLogOffTime * 60000
        IdleTimer.Enabled = True
        DataTableAdapter1.Fill(DataTable)
        DataGridView4.Rows.Clear()

        For Each SearchRow In DataTable
            If SearchRow.BatchNo = SearchBatchCBox.Text Then

                DataGridView4.Rows.Add(SearchRow.RecordID, SearchRow.SampleName, SearchRow.BatchNo, SearchRow.JobRef, SearchRow.TestName, SearchRow.ReadingNd, SearchRow.ReadingBrix, SearchRow.ReadingUserScale, SearchRow.UserScaleName, SearchRow.Temp, SearchRow.UserName, SearchRow.DateTime, SearchRow.ProdTag, SearchRow.ProdModel, SearchRow.ProdSrNo, SearchRow.ProdLocation, SearchRow.Accept)


            End If
        Next
        DataGridView4.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
    End Sub

    Private Sub UserNameCBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserNameCBox.SelectedIndexChanged

        Dim i As Int16

        Dim UserTable As New DataSet1.UserInfoDataTable
        Try
            IdleTimer.Enabled = False
            IdleTimer.Interval = iLogOffTime * 60000
            IdleTimer.Enabled = True
            UserInfoTableAdapter1.Fill(UserTable)
            DataGridView2.DataSource = UserTable

            ' This is a linear search by name. If no row matches, the loop ends with i =
            ' Rows.Count, the check below fails, and the controls keep their current values.
            For i = 0 To UserTable.Rows.Count - 1
                If UserNameCBox.Text = UserTable.Item(i).Item(UserTable.UsrNameColumn.Ordinal) Then
                    Exit For
                End If
            Next

            If i < UserTable.Rows.Count Then
                ' The flag columns are compared with True. A DBNull in one of them makes the
                ' comparison throw, which ends in the Catch and its corrupt-data message.
                If UserTable.Item(i).Item(UserTable.UsrOperatorColumn.Ordinal) = True Then
                    CheckBox1.Checked = True
                Else
                    CheckBox1.Checked = False
                End If

                If UserTable.Item(i).Item(UserTable.UsrReviewerColumn.Ordinal) = True Then
                    CheckBox2.Checked = True
                Else
                    CheckBox2.Checked = False
                End If

                If UserTable.Item(i).Item(UserTable.UsrAdminColumn.Ordinal) = True Then
                    CheckBox3.Checked = True
                Else
                    CheckBox3.Checked = False
                End If

                If UserTable.Item(i).Item(UserTable.UserChangePasswordColumn.Ordinal) = True Then
                    RefreshDetails.Checked = True
                Else
                    RefreshDetails.Checked = False
                End If

                ' FixNull is applied to the text columns before they are put into the text boxes.
                FullNameEntry.Text = FixNull(UserTable.Item(i).Item(UserTable.UserFullNameColumn.Ordinal))
                LocationEntry.Text = FixNull(UserTable.Item(i).Item(UserTable.UserLocationColumn.Ordinal))

                PasswordResetHintTBox.Text = FixNull(UserTable.Item(i).Item(UserTable.UserHintColumn.Ordinal))
                PassRenewalTimeTBox.Text = FixNull(UserTable.Item(i).Item(UserTable.UserPasswordExpiryColumn.Ordinal))
                MinPassLengthTBox.Text = FixNull(UserTable.Item(i).Item(UserTable.UserMinimumCharColumn.Ordinal))
                AutoLogoutTimeTBox.Text = FixNull(UserTable.Item(i).Item(UserTable.UserLogoutTimeColumn.Ordinal))

                ' The password and answer boxes are cleared so that entries typed for the
                ' previously shown user do not carry over.
                UserPasswordTBox.Text = ""
                UserConfirmPasswordTBox.Text = ""
                PasswordResetAnsTBox.Text = ""

            End If

        Catch
            Dialog.Label1.BackColor = Color.OrangeRed
            Dialog.Label1.Text = "User data corrupt .. ."
            Dialog.OKBtn.Enabled = True
            Dialog.ShowDialog()
        End Try

    End Sub

End Class
