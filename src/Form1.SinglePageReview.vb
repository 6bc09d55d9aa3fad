' Prints a single-measurement report for each selected row of DataGridView4, and handles a few
' form actions: the backup-interval box saves to the settings table, two buttons send start and
' zero commands to the instrument, and one button steps the display unit. The print handler runs
' once per page and shares PageIndexReview with whatever starts the job. Each call prints the row
' at PageIndexReview - 1 and then advances the counter while rows remain. The counter is read but
' never reset here, so it must hold 1 when a job starts for the first selected row to come out
' first. User actions restart IdleTimer for another iLogOffTime minutes.
Option Explicit On
Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports System.Drawing.Text

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " All PrintDialog1 PrintDocument4 DataGridView4 objects/code on printing reports "
    ''' <summary>
    ''' Lays out the page top-down with a running cursor Y in page units, starting at the top margin
    ''' and stepping by Spacing. Each label is left-aligned in a rectangle spanning the margin
    ''' width. Its value is drawn at the same Y from the horizontal middle of the margin area,
    ''' giving a two-column report.
    ''' </summary>
    Private Sub PrintDocument4_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument4.PrintPage
        Dim Spacing As Int32
        Dim printFont As Font
        Dim Y As Single
        Dim Top As Single

        ' NoClip: Mono's printing leaves out text laid out in a rectangle unless it may pass the rectangle's edge.
        Dim sf As New StringFormat(StringFormatFlags.NoClip)
        Top = e.MarginBounds.Top

        ' Now reset the LogOff logic
        IdleTimer.Enabled = False
        ' The interval is in milliseconds, so minutes are multiplied by 60000; 5 minutes gives
        ' 300000. Turning the timer off and on again restarts its countdown from zero.
        IdleTimer.Interval = iLogOffTime * 60000
        IdleTimer.Enabled = True

        ' With nothing selected, nothing is drawn and HasMorePages stays False, so the job ends
        ' after this one empty page.
        If DataGridView4.SelectedRows.Count < 1 Then Exit Sub

        ' PageIndexReview is 1-based while SelectedRows is 0-based, hence the - 1. The value must
        ' lie between 1 and SelectedRows.Count.
        If DataGridView4.SelectedRows(PageIndexReview - 1).Selected = True Then
            printFont = New Font("Book Antiqua", 18, FontStyle.Regular)
            ' Spacing is taken once from the 18-point font and used for every line on the page.
            ' The gap is the same after 24-point headings and 12-point footer text alike.
            Spacing = CInt(printFont.GetHeight(e.Graphics))

            Y = Top
            sf.Alignment = StringAlignment.Near
            ' Print Company Logo
            printFont = New Font("Book Antiqua", 12, FontStyle.Regular)
            Dim LogoImage As Image
            ' If a logo file cannot be loaded or drawn, execution carries on with the next
            ' statement, so the report still prints without it.
            On Error Resume Next
            LogoImage = System.Drawing.Image.FromFile("PrnCoLogo.jpg")
            On Error Resume Next
            ' The logo is centred on the top margin line, with its top edge at Y - height / 2. An
            ' image 80 units high starts 40 units above the margin.
            e.Graphics.DrawImage(LogoImage, _
            New Point(e.MarginBounds.Left, CInt(Y - LogoImage.Height / 2)))
            ' Disposed once drawn, so a missing second logo file does not bring this one back.
            LogoImage.Dispose()
            ' Print Software Logo
            On Error Resume Next
            LogoImage = System.Drawing.Image.FromFile("PrnSoftLogo.jpg")
            On Error Resume Next
            ' The second logo's left edge is the right margin minus its width, so its right edge
            ' sits on the right margin. It is drawn at its own size.
            e.Graphics.DrawImageUnscaled(LogoImage, _
            New Point(e.MarginBounds.Right - LogoImage.Width, CInt(Y - LogoImage.Height / 2)))
            LogoImage.Dispose()
            ' The cursor moves two Spacing steps below the logos before the title line.
            Y = Y + Spacing
            Y = Y + Spacing

            ' Print Title
            e.Graphics.DrawString("RX Series Refractometer", printFont, _
            Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(Y), _
                e.MarginBounds.Width, CInt(printFont.GetHeight(e.Graphics))), sf)
            ' The date and time go on the same Y as the title, right-aligned in the same
            ' rectangle, so both share one line at opposite edges.
            sf.Alignment = StringAlignment.Far
            ' Print Date/Time
            e.Graphics.DrawString(Format(Now, "dd MMM yyyy  HH:mm:ss"), printFont, _
            Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(Y), _
                e.MarginBounds.Width, CInt(printFont.GetHeight(e.Graphics))), sf)
            Y = Y + Spacing
            Y = Y + Spacing

            ' Print Text
            sf.Alignment = StringAlignment.Near
            printFont = New Font("Book Antiqua", 24, FontStyle.Bold)
            ' The heading is 24-point, yet Y advances by only one 18-point Spacing below it.
            e.Graphics.DrawString("Measurement Details", printFont, _
            Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(Y), _
                e.MarginBounds.Width, CInt(printFont.GetHeight(e.Graphics))), sf)
            Y = Y + Spacing

            ' Print Test Name
            sf.Alignment = StringAlignment.Near
            printFont = New Font("Book Antiqua", 16, FontStyle.Bold)
            e.Graphics.DrawString("Test Name", printFont, _
            Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(Y), _
                e.MarginBounds.Width, CInt(printFont.GetHeight(e.Graphics))), sf)
            ' Values are drawn at a point, not in a rectangle, so long text is not wrapped or cut
            ' at the right margin. The grid columns are read by fixed position; cell 4 is printed
            ' as the test name.
            e.Graphics.DrawString(": " & DataGridView4.SelectedRows(PageIndexReview - 1).Cells(4).Value, printFont, _
            Brushes.Black, CSng(e.MarginBounds.Left + e.MarginBounds.Width / 2), Y, sf)
            Y = Y + Spacing
            Y = Y + Spacing

            ' Print Sample Reference
            sf.Alignment = StringAlignment.Near
            printFont = New Font("Book Antiqua", 16, FontStyle.Bold)
            e.Graphics.DrawString("Sample Reference", printFont, _
            Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(Y), _
                e.MarginBounds.Width, CInt(printFont.GetHeight(e.Graphics))), sf)
            Y = Y + Spacing

            ' Print Sample Name
            sf.Alignment = StringAlignment.Near
            printFont = New Font("Book Antiqua", 14, FontStyle.Regular)
            e.Graphics.DrawString("Sample Name", printFont, _
            Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(Y), _
                e.MarginBounds.Width, CInt(printFont.GetHeight(e.Graphics))), sf)
            ' Sample name, batch and job reference come from cells 1, 2 and 3 of the same row.
            e.Graphics.DrawString(": " & DataGridView4.SelectedRows(PageIndexReview - 1).Cells(1).Value, printFont, _
            Brushes.Black, CSng(e.MarginBounds.Left + e.MarginBounds.Width / 2), Y, sf)
            Y = Y + Spacing
            ' Print Batch No.
            e.Graphics.DrawString("Batch No.", printFont, _
            Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(Y), _
                e.MarginBounds.Width, CInt(printFont.GetHeight(e.Graphics))), sf)
            e.Graphics.DrawString(": " & DataGridView4.SelectedRows(PageIndexReview - 1).Cells(2).Value, printFont, _
            Brushes.Black, CSng(e.MarginBounds.Left + e.MarginBounds.Width / 2), Y, sf)
            Y = Y + Spacing

            ' Print Job Reference 
            e.Graphics.DrawString("Job Reference", printFont, _
            Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(Y), _
                e.MarginBounds.Width, CInt(printFont.GetHeight(e.Graphics))), sf)
            e.Graphics.DrawString(": " & DataGridView4.SelectedRows(PageIndexReview - 1).Cells(3).Value, printFont, _
            Brushes.Black, CSng(e.MarginBounds.Left + e.MarginBounds.Width / 2), Y, sf)
            Y = Y + Spacing
            Y = Y + Spacing


            ' Print Text
            printFont = New Font("Book Antiqua", 16, FontStyle.Bold)
            e.Graphics.DrawString("Measurement Data", printFont, _
            Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(Y), _
                e.MarginBounds.Width, CInt(printFont.GetHeight(e.Graphics))), sf)
            Y = Y + Spacing

            ' Print Refractive Index
            printFont = New Font("Book Antiqua", 14, FontStyle.Regular)
            e.Graphics.DrawString("Refractive Index", printFont, _
            Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(Y), _
                e.MarginBounds.Width, CInt(printFont.GetHeight(e.Graphics))), sf)
            ' Trim removes padding around the numeric readings from cells 5, 6 and 7 before they
            ' print.
            e.Graphics.DrawString(": " & Trim(DataGridView4.SelectedRows(PageIndexReview - 1).Cells(5).Value), printFont, _
            Brushes.Black, CSng(e.MarginBounds.Left + e.MarginBounds.Width / 2), Y, sf)
            Y = Y + Spacing
            ' Print Brix Value
            e.Graphics.DrawString("Brix Value", printFont, _
            Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(Y), _
                e.MarginBounds.Width, CInt(printFont.GetHeight(e.Graphics))), sf)
            e.Graphics.DrawString(": " & Trim(DataGridView4.SelectedRows(PageIndexReview - 1).Cells(6).Value), printFont, _
            Brushes.Black, CSng(e.MarginBounds.Left + e.MarginBounds.Width / 2), Y, sf)
            Y = Y + Spacing
            ' Print Factor Value
            e.Graphics.DrawString(CStr(DataGridView4.SelectedRows(PageIndexReview - 1).Cells(8).Value), printFont, _
            Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(Y), _
                e.MarginBounds.Width, CInt(printFont.GetHeight(e.Graphics))), sf)
            ' On this line the label itself comes from cell 8 of the row rather than fixed text,
            ' and cell 7 supplies the value beside it.
            e.Graphics.DrawString(": " & Trim(DataGridView4.SelectedRows(PageIndexReview - 1).Cells(7).Value), printFont, _
            Brushes.Black, CSng(e.MarginBounds.Left + e.MarginBounds.Width / 2), Y, sf)
            Y = Y + Spacing
            ' Print Sample Temperature
            e.Graphics.DrawString("Sample Temperature", printFont, _
            Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(Y), _
                e.MarginBounds.Width, CInt(printFont.GetHeight(e.Graphics))), sf)
            ' Chr(176) is the degree sign, so a value of 20 prints as ": 20°C".
            e.Graphics.DrawString(": " & DataGridView4.SelectedRows(PageIndexReview - 1).Cells(9).Value & Chr(176) & "C", printFont, _
            Brushes.Black, CSng(e.MarginBounds.Left + e.MarginBounds.Width / 2), Y, sf)
            Y = Y + Spacing
            ' Print Date of Measurement
            e.Graphics.DrawString("Date of measurement", printFont, _
            Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(Y), _
                e.MarginBounds.Width, CInt(printFont.GetHeight(e.Graphics))), sf)
            ' Cell 11 holds both date and time. It is formatted twice, here as the date and on the
            ' next line as the time.
            e.Graphics.DrawString(": " & Format(DataGridView4.SelectedRows(PageIndexReview - 1).Cells(11).Value, "dd MMM yyyy"), printFont, _
            Brushes.Black, CSng(e.MarginBounds.Left + e.MarginBounds.Width / 2), Y, sf)
            Y = Y + Spacing
            ' Print Time of Measurement
            e.Graphics.DrawString("Time", printFont, _
            Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(Y), _
                e.MarginBounds.Width, CInt(printFont.GetHeight(e.Graphics))), sf)
            e.Graphics.DrawString(": " & Format(DataGridView4.SelectedRows(PageIndexReview - 1).Cells(11).Value, "HH:mm:ss"), printFont, _
            Brushes.Black, CSng(e.MarginBounds.Left + e.MarginBounds.Width / 2), Y, sf)
            Y = Y + Spacing
            ' Print Approval Status
            e.Graphics.DrawString("Approval Status", printFont, _
            Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(Y), _
                e.MarginBounds.Width, CInt(printFont.GetHeight(e.Graphics))), sf)
            ' Cell 16 is printed as the approval status.
            e.Graphics.DrawString(": " & DataGridView4.SelectedRows(PageIndexReview - 1).Cells(16).Value, printFont, _
            Brushes.Black, CSng(e.MarginBounds.Left + e.MarginBounds.Width / 2), Y, sf)
            Y = Y + Spacing
            Y = Y + Spacing

            ' Print Text
            printFont = New Font("Book Antiqua", 16, FontStyle.Bold)
            e.Graphics.DrawString("Instrument Details", printFont, _
            Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(Y), _
                e.MarginBounds.Width, CInt(printFont.GetHeight(e.Graphics))), sf)
            Y = Y + Spacing

            ' Print Instrument Tag
            printFont = New Font("Book Antiqua", 14, FontStyle.Regular)
            e.Graphics.DrawString("Instrument Tag/ID", printFont, _
            Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(Y), _
                e.MarginBounds.Width, CInt(printFont.GetHeight(e.Graphics))), sf)
            ' Instrument tag, model, serial number and location come from cells 12 to 15, and the
            ' operator from cell 10.
            e.Graphics.DrawString(": " & DataGridView4.SelectedRows(PageIndexReview - 1).Cells(12).Value, printFont, _
            Brushes.Black, CSng(e.MarginBounds.Left + e.MarginBounds.Width / 2), Y, sf)
            Y = Y + Spacing
            ' Print Instrument Model
            e.Graphics.DrawString("Instrument Model", printFont, _
            Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(Y), _
                e.MarginBounds.Width, CInt(printFont.GetHeight(e.Graphics))), sf)
            e.Graphics.DrawString(": " & DataGridView4.SelectedRows(PageIndexReview - 1).Cells(13).Value, printFont, _
            Brushes.Black, CSng(e.MarginBounds.Left + e.MarginBounds.Width / 2), Y, sf)
            Y = Y + Spacing
            ' Print Instrument Sr. No.
            e.Graphics.DrawString("Instrument Sr. No.", printFont, _
            Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(Y), _
                e.MarginBounds.Width, CInt(printFont.GetHeight(e.Graphics))), sf)
            e.Graphics.DrawString(": " & DataGridView4.SelectedRows(PageIndexReview - 1).Cells(14).Value, printFont, _
            Brushes.Black, CSng(e.MarginBounds.Left + e.MarginBounds.Width / 2), Y, sf)
            Y = Y + Spacing
            ' Print Instrument Location
            e.Graphics.DrawString("Instrument Location", printFont, _
            Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(Y), _
                e.MarginBounds.Width, CInt(printFont.GetHeight(e.Graphics))), sf)
            e.Graphics.DrawString(": " & DataGridView4.SelectedRows(PageIndexReview - 1).Cells(15).Value, printFont, _
            Brushes.Black, CSng(e.MarginBounds.Left + e.MarginBounds.Width / 2), Y, sf)
            Y = Y + Spacing
            ' Print Operator Name
            e.Graphics.DrawString("Operator", printFont, _
            Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(Y), _
                e.MarginBounds.Width, CInt(printFont.GetHeight(e.Graphics))), sf)
            e.Graphics.DrawString(": " & DataGridView4.SelectedRows(PageIndexReview - 1).Cells(10).Value, printFont, _
            Brushes.Black, CSng(e.MarginBounds.Left + e.MarginBounds.Width / 2), Y, sf)
            Y = Y + Spacing


            ' The footer occupies the last two Spacing lines above the bottom margin. If the body
            ' has reached that band, the footer would overlap it. The user is told, and e.Cancel
            ' stops the whole job, including any remaining selected rows. With a bottom margin of
            ' 1050 and a Spacing of 30, any Y above 990 cancels.
            If Y > e.MarginBounds.Bottom - (Spacing * 2) Then
                Dialog.Label1.BackColor = Color.Transparent
                Dialog.OKBtn.Enabled = True
                Dialog.Label1.Text = "Print page set is small or landscape. Please change .. ."
                Dialog.ShowDialog()
                e.Cancel = True
                Exit Sub
            End If

            ' Bottom Layout
            Y = e.MarginBounds.Bottom - (Spacing * 2)
            sf.Alignment = StringAlignment.Near
            printFont = New Font("Book Antiqua", 12, FontStyle.Regular)
            ' The footer is pinned relative to the bottom margin, not to where the body ended. The
            ' left side shows the logged-in operator's name and location, and the right side
            ' leaves blank signature lines.
            e.Graphics.DrawString("Report generated by : " & OperatorFullName, printFont, _
            Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(Y), _
                e.MarginBounds.Width, CInt(printFont.GetHeight(e.Graphics))), sf)
            sf.Alignment = StringAlignment.Far
            e.Graphics.DrawString("Analysed By : " & ("________________"), printFont, _
            Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(Y), _
                e.MarginBounds.Width, CInt(printFont.GetHeight(e.Graphics))), sf)

            ' Bottom Layout
            Y = e.MarginBounds.Bottom - Spacing
            ' The second footer line sits one Spacing above the bottom margin, directly under the
            ' first.
            sf.Alignment = StringAlignment.Near
            printFont = New Font("Book Antiqua", 12, FontStyle.Regular)
            e.Graphics.DrawString("Location : " & OperatorLocation, printFont, _
            Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(Y), _
                e.MarginBounds.Width, CInt(printFont.GetHeight(e.Graphics))), sf)
            sf.Alignment = StringAlignment.Far
            e.Graphics.DrawString("Approved by : " & ("________________"), printFont, _
            Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(Y), _
                e.MarginBounds.Width, CInt(printFont.GetHeight(e.Graphics))), sf)

        End If

        ' Pagination works like this: with 3 selected rows, calls run with 1, 2 and 3. After the
        ' third call, 3 < 3 is False, so HasMorePages stays False and the job ends with
        ' PageIndexReview left at 3.
        If (PageIndexReview < DataGridView4.SelectedRows.Count) Then
            PageIndexReview = PageIndexReview + 1
            e.HasMorePages = True
        End If

    End Sub

#End Region

#Region " All AutoBAckupTime textbox object/code "
    ''' <summary>
    ''' Runs on every focus loss of the box and stores the entered minutes both in memory and as a
    ''' new Settings row.
    ''' </summary>
    Private Sub AutoBackupTimeTBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles AutoBackupTimeTBox.LostFocus
        Try
            ' Val reads only the leading numeric part: "15 min" gives 15 and "abc" gives 0. CInt
            ' then rounds fractions to the nearest even whole number, so "2.5" becomes 2. The
            ' in-memory value is updated before the insert, so it keeps the new number even when
            ' the insert fails.
            iAutoBackupTime = CInt(Val(AutoBackupTimeTBox.Text))
            ' Every focus loss inserts a new Settings row, even when the text has not changed. The
            ' backup path and date are written as currently held. A number above 32767 does not
            ' fit, so nothing is stored here; Validating stores 999 for it.
            SettingsTableAdapter1.Insert(CShort(iAutoBackupTime), strBackupPath, dtBackupDate)
        Catch
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' One handler serves both MeasureBtn and StartBtn. Either button sends the same start command,
    ''' terminated with carriage return and line feed.
    ''' </summary>
    Private Sub MeasureBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MeasureBtn.Click, StartBtn.Click
        ' Now reset the LogOff logic
        IdleTimer.Enabled = False
        IdleTimer.Interval = iLogOffTime * 60000
        IdleTimer.Enabled = True
        Try ' Need to handle this errror as there may not be an Instrument Port currently open
            ' The command is sent only when SelectedInstrument is numeric. Otherwise the click
            ' does nothing beyond restarting the idle timer, and no message appears.
            If IsNumeric(SelectedInstrument) Then SDev.Write("*START" & Chr(13) & Chr(10))
        Catch ex As Exception
            ' A failed write is reported using InstrumentModel as the device name.
            MsgBox("Error in communicating to " & InstrumentModel, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Sends the zero command to the instrument, which answers "ZERO SET END".
    ''' </summary>
    Private Sub ZeroBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZeroBtn.Click
        ' Restarts the idle countdown in the same way as the other user actions.
        IdleTimer.Enabled = False
        IdleTimer.Interval = iLogOffTime * 60000
        IdleTimer.Enabled = True
        Try
            ' Uses the same numeric check and CR LF ending as the start command.
            If IsNumeric(SelectedInstrument) Then SDev.Write("*ZERO" & Chr(13) & Chr(10))
        Catch ex As Exception
            MsgBox("Error in communicating to " & InstrumentModel, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Steps the unit buttons nD, Brix and user scale in turn and keeps the chosen scale, which each
    ''' stored reading carries.
    ''' </summary>
    Private Sub ScaleBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScaleBtn.Click
        ' Cycles nD to Brix, Brix to user scale, and user scale back to nD. The final branch also
        ' selects nD when none of the three is checked.
        If UnitSelectNd.Checked = True Then
            UnitSelectBrix.Checked = True
        ElseIf UnitSelectBrix.Checked = True Then
            UnitSelectUser.Checked = True
        Else
            UnitSelectNd.Checked = True
        End If
        ' The stored scale is whatever text UnitDisplay holds once the new button is checked, not
        ' a value derived here from which button is checked.
        SelectedScale = UnitDisplay.Text
    End Sub
End Class
