' Prints one report page per selected row of DataGridView1, and keeps the idle logoff timer and
' the entry fields in step with user input. The print handler draws a fixed layout of labels and
' cell values for the row at PageIndex - 1. It then advances PageIndex and asks for another page
' until every selected row has been printed. The text boxes copy their text into the shared
' SampleName, BatchNo and JobRef fields, and the operator search reloads the whole data table to
' list that user's records in DataGridView4. Every handler restarts IdleTimer, so each of these
' actions counts as activity.
Imports System.Data.OleDb
Imports System.Drawing
Imports System.IO.Ports
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.Drawing.Drawing2D
Imports System.Threading


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Called once per page. PageIndex is 1-based and picks the selected row for this page; the
    ''' handler only ever increments it, so it must be set to 1 before each print job starts. With
    ''' three selected rows, pages use rows 0, 1 and 2.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Whole-pixel row spacing taken from the 18 pt font and used for every step down the page,
        ' whatever font the row is drawn in.
        Dim LineHeight As Integer
        Dim YPos As Single
        Dim Prnfont As Drawing.Font
        Dim TopMargin As Single

        ' NoClip: Mono's printing leaves out text laid out in a rectangle unless it may pass the rectangle's edge.
        Dim fmt As New StringFormat(StringFormatFlags.NoClip)

        Dim PrnImage As Image

        TopMargin = e.MarginBounds.Top

        IdleTimer.Enabled = False
        ' Converts minutes to milliseconds, e.g. iLogOffTime 5 gives 300000. Switching the timer
        ' off and on again starts the countdown over, so printing counts as activity.
        IdleTimer.Interval = iLogOffTime * 60000
        IdleTimer.Enabled = True

        ' With nothing selected, no page is drawn and HasMorePages stays False, which ends the
        ' job.
        If DataGridView1.SelectedRows.Count < 1 Then Exit Sub

        If DataGridView1.SelectedRows(PageIndex - 1).Selected = True Then

            ' Created only to measure LineHeight; the next line replaces it with the 12 pt font
            ' used for the header text.
            Prnfont = New Font("Book Antiqua", 18, FontStyle.Regular)
            LineHeight = Prnfont.GetHeight(e.Graphics)
            YPos = TopMargin
            fmt.Alignment = StringAlignment.Near

            Prnfont = New Font("Book Antiqua", 12, FontStyle.Regular)

            ' From here to the end of the handler, any runtime error skips the failing statement
            ' instead of stopping the print, so a missing logo file just leaves that logo out.
            On Error Resume Next
            PrnImage = Image.FromFile("PrnCoLogo.jpg")
            On Error Resume Next


            ' Centres the company logo vertically on the top margin line, e.g. top margin 100 and
            ' image height 80 put the image at y = 60, half above the margin.
            e.Graphics.DrawImage(PrnImage, New Point(e.MarginBounds.Left, YPos - (PrnImage.Height / 2)))
            ' Disposed once drawn, so a missing second logo file does not bring this one back.
            PrnImage.Dispose()

            On Error Resume Next
            PrnImage = Image.FromFile("PrnSoftLogo.jpg")
            On Error Resume Next

            ' The second logo is placed flush with the right margin by subtracting its own width,
            ' at the same vertical centre as the first.
            e.Graphics.DrawImageUnscaled(PrnImage, New Point(e.MarginBounds.Right - PrnImage.Width, YPos - (PrnImage.Height / 2)))
            PrnImage.Dispose()

            YPos += LineHeight

            YPos += LineHeight
            e.Graphics.DrawString("RX Series Refractometer", Prnfont, Brushes.Black, New System.Drawing.Rectangle(e.MarginBounds.Left, YPos, e.MarginBounds.Width, Prnfont.GetHeight(e.Graphics)), fmt)


            fmt.Alignment = StringAlignment.Far
            ' Uses the same rectangle as the title, with Far alignment, so the print time sits
            ' right-justified on the same line. This is the time of printing, not of the
            ' measurement.
            e.Graphics.DrawString(Format(Now(), "dd MMM yyyy  HH:mm:ss"), Prnfont, Brushes.Black, New System.Drawing.Rectangle(e.MarginBounds.Left, YPos, e.MarginBounds.Width, Prnfont.GetHeight(e.Graphics)), fmt)

            YPos += LineHeight
            YPos += LineHeight

            fmt.Alignment = StringAlignment.Near
            Prnfont = New Font("Book Antiqua", 24, FontStyle.Bold)
            e.Graphics.DrawString("Measurement Details", Prnfont, Brushes.Black, New System.Drawing.Rectangle(e.MarginBounds.Left, YPos, e.MarginBounds.Width, Prnfont.GetHeight(e.Graphics)), fmt)
            YPos += LineHeight


            '**********************TEST NAME
            fmt.Alignment = StringAlignment.Near
            Prnfont = New Font("Book Antiqua", 16, FontStyle.Bold)
            e.Graphics.DrawString("Test Name", Prnfont, Brushes.Black, New System.Drawing.Rectangle(e.MarginBounds.Left, YPos, e.MarginBounds.Width, Prnfont.GetHeight(e.Graphics)), fmt)

            ' Values start at the middle of the margin area, e.g. left 100 and width 650 put them
            ' at x = 425, so labels longer than half the width would run into them.
            e.Graphics.DrawString(": " & DataGridView1.SelectedRows(PageIndex - 1).Cells(3).Value, Prnfont, Brushes.Black, e.MarginBounds.Left + (e.MarginBounds.Width / 2), YPos, fmt)
            YPos += LineHeight
            YPos += LineHeight
            '************************************

            '**********************SAMPLE NAME
            fmt.Alignment = StringAlignment.Near
            Prnfont = New Font("Book Antiqua", 16, FontStyle.Bold)
            e.Graphics.DrawString("Sample Reference", Prnfont, Brushes.Black, New System.Drawing.Rectangle(e.MarginBounds.Left, YPos, e.MarginBounds.Width, Prnfont.GetHeight(e.Graphics)), fmt)
            YPos += LineHeight

            fmt.Alignment = StringAlignment.Near
            Prnfont = New Font("Book Antiqua", 14, FontStyle.Regular)
            e.Graphics.DrawString("Sample Name", Prnfont, Brushes.Black, New System.Drawing.Rectangle(e.MarginBounds.Left, YPos, e.MarginBounds.Width, Prnfont.GetHeight(e.Graphics)), fmt)

            ' Row cells are read by fixed position: 0 sample name, 1 batch, 2 job reference, 3
            ' test name, 4 to 8 readings and temperature, 9 operator, 10 date and time, 11 to 14
            ' instrument details. Changing the grid's column order changes the report.
            e.Graphics.DrawString(": " & DataGridView1.SelectedRows(PageIndex - 1).Cells(0).Value, Prnfont, Brushes.Black, e.MarginBounds.Left + (e.MarginBounds.Width / 2), YPos, fmt)
            YPos += LineHeight

            e.Graphics.DrawString("Batch No.", Prnfont, Brushes.Black, New System.Drawing.Rectangle(e.MarginBounds.Left, YPos, e.MarginBounds.Width, Prnfont.GetHeight(e.Graphics)), fmt)

            e.Graphics.DrawString(": " & DataGridView1.SelectedRows(PageIndex - 1).Cells(1).Value, Prnfont, Brushes.Black, e.MarginBounds.Left + (e.MarginBounds.Width / 2), YPos, fmt)
            YPos += LineHeight

            e.Graphics.DrawString("Job Reference", Prnfont, Brushes.Black, New System.Drawing.Rectangle(e.MarginBounds.Left, YPos, e.MarginBounds.Width, Prnfont.GetHeight(e.Graphics)), fmt)

            e.Graphics.DrawString(": " & DataGridView1.SelectedRows(PageIndex - 1).Cells(2).Value, Prnfont, Brushes.Black, e.MarginBounds.Left + (e.MarginBounds.Width / 2), YPos, fmt)
            YPos += LineHeight
            YPos += LineHeight
            '************************************

            '*******REFRACTIVE INDEX
            Prnfont = New Font("Book Antiqua", 16, FontStyle.Bold)
            e.Graphics.DrawString("Measurement Data", Prnfont, Brushes.Black, New System.Drawing.Rectangle(e.MarginBounds.Left, YPos, e.MarginBounds.Width, Prnfont.GetHeight(e.Graphics)), fmt)
            YPos += LineHeight

            Prnfont = New Font("Book Antiqua", 14, FontStyle.Regular)
            e.Graphics.DrawString("Refractive Index", Prnfont, Brushes.Black, New System.Drawing.Rectangle(e.MarginBounds.Left, YPos, e.MarginBounds.Width, Prnfont.GetHeight(e.Graphics)), fmt)
            ' Trim removes padding around the stored reading before it is printed.
            e.Graphics.DrawString(": " & Trim(DataGridView1.SelectedRows(PageIndex - 1).Cells(4).Value), Prnfont, Brushes.Black, e.MarginBounds.Left + (e.MarginBounds.Width / 2), YPos, fmt)
            YPos += LineHeight
            '*************************************

            '*************************************
            '*********BRIX VALUE
            e.Graphics.DrawString("Brix Value", Prnfont, Brushes.Black, New System.Drawing.Rectangle(e.MarginBounds.Left, YPos, e.MarginBounds.Width, Prnfont.GetHeight(e.Graphics)), fmt)
            e.Graphics.DrawString(": " & Trim(DataGridView1.SelectedRows(PageIndex - 1).Cells(5).Value), Prnfont, Brushes.Black, e.MarginBounds.Left + (e.MarginBounds.Width / 2), YPos, fmt)
            YPos += LineHeight
            '************************************

            '**********CONCENTRATION
            e.Graphics.DrawString(DataGridView1.SelectedRows(PageIndex - 1).Cells(7).Value, Prnfont, Brushes.Black, New System.Drawing.Rectangle(e.MarginBounds.Left, YPos, e.MarginBounds.Width, Prnfont.GetHeight(e.Graphics)), fmt)
            e.Graphics.DrawString(": " & Trim(DataGridView1.SelectedRows(PageIndex - 1).Cells(6).Value), Prnfont, Brushes.Black, e.MarginBounds.Left + (e.MarginBounds.Width / 2), YPos, fmt)
            YPos += LineHeight
            '**********************

            '**********SAMPLE TEMP
            e.Graphics.DrawString("Sample Temperature", Prnfont, Brushes.Black, New System.Drawing.Rectangle(e.MarginBounds.Left, YPos, e.MarginBounds.Width, Prnfont.GetHeight(e.Graphics)), fmt)
            ' Chr(176) adds the degree sign, so a stored 20.0 prints as ": 20.0°C".
            e.Graphics.DrawString(": " & DataGridView1.SelectedRows(PageIndex - 1).Cells(8).Value & Chr(176) & "C", Prnfont, Brushes.Black, e.MarginBounds.Left + (e.MarginBounds.Width / 2), YPos, fmt)
            YPos += LineHeight
            '**********************

            '***DATE
            e.Graphics.DrawString("Date of measurement", Prnfont, Brushes.Black, New System.Drawing.Rectangle(e.MarginBounds.Left, YPos, e.MarginBounds.Width, Prnfont.GetHeight(e.Graphics)), fmt)
            ' Cell 10 holds one date and time value; it is printed twice, once with a date pattern
            ' here and once with a time pattern below.
            e.Graphics.DrawString(": " & Format(DataGridView1.SelectedRows(PageIndex - 1).Cells(10).Value, "dd MMM yyyy"), Prnfont, Brushes.Black, e.MarginBounds.Left + (e.MarginBounds.Width / 2), YPos, fmt)
            YPos += LineHeight
            '********

            '***TIME
            e.Graphics.DrawString("Time", Prnfont, Brushes.Black, New System.Drawing.Rectangle(e.MarginBounds.Left, YPos, e.MarginBounds.Width, Prnfont.GetHeight(e.Graphics)), fmt)
            e.Graphics.DrawString(": " & Format(DataGridView1.SelectedRows(PageIndex - 1).Cells(10).Value, "HH:mm:ss"), Prnfont, Brushes.Black, e.MarginBounds.Left + (e.MarginBounds.Width / 2), YPos, fmt)
            YPos += LineHeight
            YPos += LineHeight
            '********

            Prnfont = New Font("Book Antiqua", 16, FontStyle.Bold)
            e.Graphics.DrawString("Instrument Details", Prnfont, Brushes.Black, New System.Drawing.Rectangle(e.MarginBounds.Left, YPos, e.MarginBounds.Width, Prnfont.GetHeight(e.Graphics)), fmt)
            YPos += LineHeight

            Prnfont = New Font("Book Antiqua", 14, FontStyle.Regular)
            e.Graphics.DrawString("Instrument Tag/ID", Prnfont, Brushes.Black, New System.Drawing.Rectangle(e.MarginBounds.Left, YPos, e.MarginBounds.Width, Prnfont.GetHeight(e.Graphics)), fmt)
            e.Graphics.DrawString(": " & DataGridView1.SelectedRows(PageIndex - 1).Cells(11).Value, Prnfont, Brushes.Black, e.MarginBounds.Left + (e.MarginBounds.Width / 2), YPos, fmt)
            YPos += LineHeight

            e.Graphics.DrawString("Instrument Model", Prnfont, Brushes.Black, New System.Drawing.Rectangle(e.MarginBounds.Left, YPos, e.MarginBounds.Width, Prnfont.GetHeight(e.Graphics)), fmt)
            e.Graphics.DrawString(": " & DataGridView1.SelectedRows(PageIndex - 1).Cells(12).Value, Prnfont, Brushes.Black, e.MarginBounds.Left + (e.MarginBounds.Width / 2), YPos, fmt)
            YPos += LineHeight

            e.Graphics.DrawString("Instrument Sr. No.", Prnfont, Brushes.Black, New System.Drawing.Rectangle(e.MarginBounds.Left, YPos, e.MarginBounds.Width, Prnfont.GetHeight(e.Graphics)), fmt)
            e.Graphics.DrawString(": " & DataGridView1.SelectedRows(PageIndex - 1).Cells(13).Value, Prnfont, Brushes.Black, e.MarginBounds.Left + (e.MarginBounds.Width / 2), YPos, fmt)
            YPos += LineHeight

            e.Graphics.DrawString("Instrument Location", Prnfont, Brushes.Black, New System.Drawing.Rectangle(e.MarginBounds.Left, YPos, e.MarginBounds.Width, Prnfont.GetHeight(e.Graphics)), fmt)
            e.Graphics.DrawString(": " & DataGridView1.SelectedRows(PageIndex - 1).Cells(14).Value, Prnfont, Brushes.Black, e.MarginBounds.Left + (e.MarginBounds.Width / 2), YPos, fmt)
            YPos += LineHeight

            e.Graphics.DrawString("Operator", Prnfont, Brushes.Black, New System.Drawing.Rectangle(e.MarginBounds.Left, YPos, e.MarginBounds.Width, Prnfont.GetHeight(e.Graphics)), fmt)
            e.Graphics.DrawString(": " & DataGridView1.SelectedRows(PageIndex - 1).Cells(9).Value, Prnfont, Brushes.Black, e.MarginBounds.Left + (e.MarginBounds.Width / 2), YPos, fmt)
            YPos += LineHeight

            ' The body must end above the two footer lines. If it runs past them, the user is told
            ' to change the page setup and the whole job is cancelled rather than printing
            ' overlapping text.
            If YPos > (e.MarginBounds.Bottom - (LineHeight * 2)) Then
                Dialog.Label1.BackColor = Color.Transparent
                Dialog.OKBtn.Enabled = True
                Dialog.Label1.Text = "Print page set is small or landscape. Please change .. ."
                Dialog.ShowDialog()
                e.Cancel = True
                Exit Sub
            End If
            '*****************************************

            '*****PRINT OPERATOR
            YPos = e.MarginBounds.Bottom - (LineHeight * 2)
            fmt.Alignment = StringAlignment.Near
            Prnfont = New Font("Book Antiqua", 12, FontStyle.Regular)
            e.Graphics.DrawString("Report generated by : " & OperatorFullName, Prnfont, Brushes.Black, New System.Drawing.Rectangle(e.MarginBounds.Left, YPos, e.MarginBounds.Width, Prnfont.GetHeight(e.Graphics)), fmt)
            fmt.Alignment = StringAlignment.Far
            ' Same rectangle as the line above with Far alignment, so the signature blank shares
            ' the line, right-justified.
            e.Graphics.DrawString("Analysed By : ________________", Prnfont, Brushes.Black, New System.Drawing.Rectangle(e.MarginBounds.Left, YPos, e.MarginBounds.Width, Prnfont.GetHeight(e.Graphics)), fmt)
            '*****************************

            '*****PRINT LOCATION
            YPos = e.MarginBounds.Bottom - LineHeight
            fmt.Alignment = StringAlignment.Near
            Prnfont = New Font("Book Antiqua", 12, FontStyle.Regular)
            e.Graphics.DrawString("Location : " & OperatorLocation, Prnfont, Brushes.Black, New System.Drawing.Rectangle(e.MarginBounds.Left, YPos, e.MarginBounds.Width, Prnfont.GetHeight(e.Graphics)), fmt)
            fmt.Alignment = StringAlignment.Far
            e.Graphics.DrawString("Approved by : ________________", Prnfont, Brushes.Black, New System.Drawing.Rectangle(e.MarginBounds.Left, YPos, e.MarginBounds.Width, Prnfont.GetHeight(e.Graphics)), fmt)
            '*****************************
        End If

        ' Requests another page while rows remain, e.g. with 3 rows, pages 1 and 2 set
        ' HasMorePages and page 3 ends the job.
        If PageIndex < DataGridView1.SelectedRows.Count Then
            PageIndex = PageIndex + 1
            e.HasMorePages = True
        End If

    End Sub

    ''' <summary>
    ''' Keeps the shared SampleName in step with every keystroke and restarts the idle countdown.
    ''' The batch and job reference handlers below do the same for BatchNo and JobRef.
    ''' </summary>
    Private Sub SampleNameEntry_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SampleNameEntry.TextChanged
        SampleName = SampleNameEntry.Text
        IdleTimer.Enabled = False
        IdleTimer.Interval = iLogOffTime * 60000
        IdleTimer.Enabled = True
    End Sub

    Private Sub BatchNoEntry_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BatchNoEntry.TextChanged
        IdleTimer.Enabled = False
        IdleTimer.Interval = iLogOffTime * 60000
        IdleTimer.Enabled = True
        BatchNo = BatchNoEntry.Text
    End Sub

    Private Sub JobRefEntry_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JobRefEntry.TextChanged
        IdleTimer.Enabled = False
        IdleTimer.Interval = iLogOffTime * 60000
        IdleTimer.Enabled = True
        JobRef = JobRefEntry.Text
    End Sub

    ''' <summary>
    ''' Runs on both list selection and typing, so the result list is rebuilt on every keystroke.
    ''' </summary>
    Private Sub SearchOperator_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchOperator.SelectedIndexChanged, SearchOperator.TextChanged
        Dim DataRow As DataSet1.DataRow
        Dim DataTable1 = New DataSet1.DataDataTable
        IdleTimer.Enabled = False
        IdleTimer.Interval = iLogOffTime * 60000
        IdleTimer.Enabled = True
        ' Loads the full table into a new DataTable each time and filters in memory, so the grid
        ' always reflects the current database contents.
        DataTableAdapter1.Fill(DataTable1)
        DataGridView4.Rows.Clear()
        For Each DataRow In DataTable1
            ' Only rows whose UserName equals the whole search text are listed, so partial names
            ' show nothing.
            If DataRow.UserName = SearchOperator.Text Then
                ' Column order here must match DataGridView4's column layout, since values are
                ' added by position.
                DataGridView4.Rows.Add(DataRow.RecordID, DataRow.SampleName, DataRow.BatchNo, DataRow.JobRef, DataRow.TestName, DataRow.ReadingNd, DataRow.ReadingBrix, DataRow.ReadingUserScale, DataRow.UserScaleName, DataRow.Temp, DataRow.UserName, DataRow.DateTime, DataRow.ProdTag, DataRow.ProdModel, DataRow.ProdSrNo, DataRow.ProdLocation, DataRow.Accept)
            End If
        Next
        ' Resizes columns to fit the newly added cell contents.
        DataGridView4.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
    End Sub

End Class
