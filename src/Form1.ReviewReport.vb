' Filters the stored readings into DataGridView4 by tag, location or date range, and prints the
' selected grid rows as a paged landscape report. Each filter handler reloads a fresh table
' through DataTableAdapter1, clears the grid and adds the matching rows in one fixed column order.
' The print click runs the print dialog and a preview, then prints to the chosen printer and logs
' an event row. PrintPage and the print click share ReviewIndex, the next grid row to consider,
' which is carried from page to page and reset to 0 when the report ends. Header double clicks
' hide or restore grid columns, and only visible columns are printed.
Imports System.Data.OleDb
Imports System.Data.OleDb.OleDbCommand
Imports System.Runtime.InteropServices

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows only rows whose ProdTag equals the text now in SearchTag, replacing whatever the grid
    ''' showed before.
    ''' </summary>
    Private Sub SearchTag_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchTag.SelectedIndexChanged

        Dim dt As New DataSet1.DataDataTable
        Dim drv As DataSet1.DataRow

        ' Turning the timer off and on again restarts its countdown; iLogOffTime is in minutes, so
        ' 5 gives 300000 ms before the idle timer fires.
        IdleTimer.Enabled = False
        IdleTimer.Interval = (iLogOffTime * 60000)
        IdleTimer.Enabled = True

        ' The whole table is loaded on every selection change and filtered in memory below, so
        ' each change sees the latest stored rows.
        DataTableAdapter1.Fill(dt)
        Me.DataGridView4.Rows.Clear()

        For Each drv In dt

            If drv.ProdTag = SearchTag.Text Then
                ' The values are added by position, so this order must match the grid's column
                ' order; the same order is used by every filter here.
                Me.DataGridView4.Rows.Add(drv.RecordID, drv.SampleName, drv.BatchNo, drv.JobRef, drv.TestName, drv.ReadingNd, drv.ReadingBrix, drv.ReadingUserScale, drv.UserScaleName, drv.Temp, drv.UserName, drv.DateTime, drv.ProdTag, drv.ProdModel, drv.ProdSrNo, drv.ProdLocation, drv.Accept)
            End If

        Next drv

        ' AllCells fits each column to the header and the rows just added.
        Me.DataGridView4.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells

    End Sub

    ''' <summary>
    ''' Same as the tag filter but matches ProdLocation against the text in SearchLocation.
    ''' </summary>
    Private Sub SearchLocation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchLocation.SelectedIndexChanged

        Dim dt As New DataSet1.DataDataTable
        Dim drv As DataSet1.DataRow

        IdleTimer.Enabled = False
        IdleTimer.Interval = (iLogOffTime * 60000)
        IdleTimer.Enabled = True

        DataTableAdapter1.Fill(dt)
        Me.DataGridView4.Rows.Clear()

        For Each drv In dt

            If drv.ProdLocation = SearchLocation.Text Then
                Me.DataGridView4.Rows.Add(drv.RecordID, drv.SampleName, drv.BatchNo, drv.JobRef, drv.TestName, drv.ReadingNd, drv.ReadingBrix, drv.ReadingUserScale, drv.UserScaleName, drv.Temp, drv.UserName, drv.DateTime, drv.ProdTag, drv.ProdModel, drv.ProdSrNo, drv.ProdLocation, drv.Accept)
            End If

        Next drv

        Me.DataGridView4.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells

    End Sub

    ''' <summary>
    ''' Shows rows dated from the start picker's day to the end picker's day, both days included;
    ''' only the date parts are compared, so times of day are ignored.
    ''' </summary>
    Private Sub EndDateTimePick_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EndDateTimePick.ValueChanged

        Dim dt As New DataSet1.DataDataTable
        Dim drv As DataSet1.DataRow

        IdleTimer.Enabled = False
        IdleTimer.Interval = (iLogOffTime * 60000)
        IdleTimer.Enabled = True

        ' A start day after the end day leaves the grid as it was instead of showing an empty
        ' list.
        If (StartDateTimePick.Value.Date > EndDateTimePick.Value.Date) Then
            Exit Sub
        End If

        DataTableAdapter1.Fill(dt)
        Me.DataGridView4.Rows.Clear()

        For Each drv In dt

            If (drv.DateTime.Date >= StartDateTimePick.Value.Date And drv.DateTime.Date <= EndDateTimePick.Value.Date) Then
                Me.DataGridView4.Rows.Add(drv.RecordID, drv.SampleName, drv.BatchNo, drv.JobRef, drv.TestName, drv.ReadingNd, drv.ReadingBrix, drv.ReadingUserScale, drv.UserScaleName, drv.Temp, drv.UserName, drv.DateTime, drv.ProdTag, drv.ProdModel, drv.ProdSrNo, drv.ProdLocation, drv.Accept)
            End If

        Next drv

        Me.DataGridView4.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells

    End Sub

    ''' <summary>
    ''' Runs the same range filter as the end picker, so changing either end refreshes the grid.
    ''' </summary>
    Private Sub StartDateTimePick_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartDateTimePick.ValueChanged

        Dim dt As New DataSet1.DataDataTable
        Dim drv As DataSet1.DataRow

        IdleTimer.Enabled = False
        IdleTimer.Interval = (iLogOffTime * 60000)
        IdleTimer.Enabled = True

        If (StartDateTimePick.Value.Date > EndDateTimePick.Value.Date) Then
            Exit Sub
        End If

        DataTableAdapter1.Fill(dt)
        Me.DataGridView4.Rows.Clear()

        For Each drv In dt

            If (drv.DateTime.Date >= StartDateTimePick.Value.Date And drv.DateTime.Date <= EndDateTimePick.Value.Date) Then
                Me.DataGridView4.Rows.Add(drv.RecordID, drv.SampleName, drv.BatchNo, drv.JobRef, drv.TestName, drv.ReadingNd, drv.ReadingBrix, drv.ReadingUserScale, drv.UserScaleName, drv.Temp, drv.UserName, drv.DateTime, drv.ProdTag, drv.ProdModel, drv.ProdSrNo, drv.ProdLocation, drv.Accept)
            End If

        Next drv

        Me.DataGridView4.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells

    End Sub

    ''' <summary>
    ''' Prints the grid rows the user has selected, after a preview, and records the print in the
    ''' events trail.
    ''' </summary>
    Private Sub ReviewerPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReviewerPrint.Click

        IdleTimer.Enabled = False
        IdleTimer.Interval = (iLogOffTime * 60000)
        IdleTimer.Enabled = True

        DataGridView4.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells

        ' Print dialog box 

        Me.PageSetupDialog1.Document = Me.PrintDocument2
        Me.PageSetupDialog1.PageSettings.Landscape = True
        ' PrintPage starts from row ReviewIndex, so it must be 0 before any page run begins.
        ReviewIndex = 0

        Me.PageSetupDialog1.AllowOrientation = False
        Me.PrintDialog1.UseEXDialog = True

        ' Nothing is previewed, printed or logged if the print dialog is cancelled.
        If (Me.PrintDialog1.ShowDialog() = DialogResult.OK) Then

            Me.PrintDocument2.DocumentName = "LanteLin"
            PageIndexReview = 1
            Me.PrintDocument2.PrinterSettings = Me.PrintDialog1.PrinterSettings
            PrintPreviewDialog1.Document = Me.PrintDocument2
            Me.PrintPreviewDialog1.ShowDialog()
            ' Mono's preview has no working print button and leaves the document on its preview controller, so the
            ' report goes to the chosen printer through a standard controller once the preview closes.
            ReviewIndex = 0
            ' The print goes through the same PrintPage handler, so ReviewIndex is set back to 0
            ' just before it.
            Me.PrintDocument2.PrintController = New System.Drawing.Printing.StandardPrintController()
            Me.PrintDocument2.Print()
            ' The event row is written after Print returns.
            Me.EventsTrailTableAdapter1.Insert("Reviewer report printed", Now, OperatorName, "")
        End If

    End Sub

    ''' <summary>
    ''' Draws one landscape page: header with logos and titles, a ruled table of the selected rows
    ''' from ReviewIndex on, then a footer pinned to the bottom margin.
    ''' </summary>
    Private Sub PrintDocument2_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument2.PrintPage

        ' NoClip: Mono's printing leaves out text laid out in a rectangle unless it may pass the rectangle's edge.
        Dim sf As New StringFormat(StringFormatFlags.NoClip)
        Dim fontHT As Font
        Dim LineHeight As Integer
        Dim ColCount As Integer
        Dim RowHeight, TableTop As Integer
        Dim LogoImage As Image
        Dim PgTop As Single
        Dim RowIndex, ColIndex, iCounter As Integer
        ' CellWidth holds a measured text width in whole units, compared with the width of one
        ' column slot.
        Dim CellWidth As Integer

        PgTop = e.MarginBounds.Top

        IdleTimer.Enabled = False
        IdleTimer.Interval = (iLogOffTime * 60000)
        IdleTimer.Enabled = True

        'IF no rows present OR row delected , then exit

        If Me.DataGridView4.SelectedRows.Count < 1 Then
            ' With no selected rows nothing is drawn and HasMorePages stays false, so the job ends
            ' after one blank page.
            Exit Sub
        End If

        e.PageSettings.Landscape = True

        ' ColCount counts column slots across the page: each visible column takes one slot and the
        ' "Date Time" column takes two; for example 17 visible columns give 18 slots.
        For iCounter = 0 To Me.DataGridView4.Columns.Count - 1
            If Me.DataGridView4.Columns(iCounter).Visible = True Then
                If Me.DataGridView4.Columns(iCounter).HeaderText = "Date Time" Then
                    ColCount = ColCount + 1
                End If
                ColCount = ColCount + 1

            End If

        Next

        fontHT = New Font("Book Antiqua", 18, FontStyle.Regular)

        ' LineHeight comes from the 18 point font and stays the unit for all vertical spacing,
        ' even after fontHT changes to smaller sizes.
        LineHeight = CInt(fontHT.GetHeight(e.Graphics))

        sf.Alignment = StringAlignment.Near

        ' A missing logo file is skipped, and the draw that follows is skipped with it, so the
        ' report still prints.
        On Error Resume Next
        LogoImage = System.Drawing.Image.FromFile("PrnCoLogo.jpg")
        On Error Resume Next
        ' The logo is centred on the top margin line by starting half its height above PgTop.
        e.Graphics.DrawImage(LogoImage, New Point(e.MarginBounds.Left, CInt(PgTop - LogoImage.Height / 2)))
        ' Disposed once drawn, so a missing second logo file does not bring this one back.
        LogoImage.Dispose()
        On Error Resume Next
        LogoImage = System.Drawing.Image.FromFile("PrnSoftLogo.jpg")
        On Error Resume Next
        e.Graphics.DrawImageUnscaled(LogoImage, New Point(e.MarginBounds.Right - LogoImage.Width, CInt(PgTop - LogoImage.Height / 2)))
        LogoImage.Dispose()
        PgTop = PgTop + LineHeight

        PgTop = PgTop + LineHeight
        fontHT = New Font("Book Antiqua", 12, FontStyle.Regular)
        ' The title and the timestamp share one rectangle; near alignment puts the title at the
        ' left and far alignment puts the time at the right.
        e.Graphics.DrawString("RX Series Refractometer", fontHT, Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(PgTop), e.MarginBounds.Width, CInt(fontHT.GetHeight(e.Graphics))), sf)
        sf.Alignment = StringAlignment.Far
        e.Graphics.DrawString(Format(Now, "dd MMM yyyy  HH:mm:ss"), fontHT, Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(PgTop), e.MarginBounds.Width, CInt(fontHT.GetHeight(e.Graphics))), sf)

        PgTop = PgTop + LineHeight

        sf.Alignment = StringAlignment.Near
        fontHT = New Font("Book Antiqua", 24, FontStyle.Bold)

        e.Graphics.DrawString("Data record for review", fontHT, Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(PgTop), e.MarginBounds.Width, CInt(fontHT.GetHeight(e.Graphics))), sf)

        PgTop = PgTop + LineHeight
        PgTop = PgTop + LineHeight

        ColIndex = 0
        fontHT = New Font("Book Antiqua", 10, FontStyle.Bold)
        e.Graphics.DrawLine(Pens.Black, e.MarginBounds.Left, PgTop, e.MarginBounds.Right, PgTop)
        RowHeight = LineHeight
        ' TableTop keeps the top of the table so the side borders can be drawn once all rows are
        ' known.
        TableTop = CInt(PgTop)
        sf.Alignment = StringAlignment.Center
        ' Header pass: each visible column gets ColIndex slots from the left margin, each slot
        ' being MarginBounds.Width / ColCount wide; with a width of 1000 and 18 slots a slot is
        ' about 55.6.
        For iCounter = 0 To Me.DataGridView4.Columns.Count - 1
            If Me.DataGridView4.Columns(iCounter).Visible = True Then
                CellWidth = e.Graphics.MeasureString(Me.DataGridView4.Columns(iCounter).HeaderText, fontHT).Width


                ' A header wider than its slot makes the whole header row two lines tall so the
                ' text can wrap. Once doubled, RowHeight stays doubled for every header cell.
                If (e.MarginBounds.Width / ColCount) < CellWidth Then
                    RowHeight = LineHeight * 2
                End If


                If Me.DataGridView4.Columns(iCounter).HeaderText = "Date Time" Then


                    ' The "Date Time" header spans two slots, so ColIndex moves on by one here and
                    ' by one more below.
                    e.Graphics.DrawString(Me.DataGridView4.Columns(iCounter).HeaderText, fontHT, Brushes.Black, New Rectangle(e.MarginBounds.Left + (ColIndex * e.MarginBounds.Width / ColCount), CInt(PgTop), e.MarginBounds.Width * 2 / ColCount, RowHeight), sf)

                    ColIndex = ColIndex + 1
                Else
                    e.Graphics.DrawString(FixNull(Me.DataGridView4.Columns(iCounter).HeaderText), fontHT, Brushes.Black, New Rectangle(e.MarginBounds.Left + (ColIndex * e.MarginBounds.Width / ColCount), CInt(PgTop), e.MarginBounds.Width / ColCount, RowHeight), sf)
                End If


                ColIndex = ColIndex + 1
            End If


        Next
        ' The header row's height is one or two lines, as set by the widest header.
        PgTop = PgTop + RowHeight

        e.Graphics.DrawLine(Pens.Black, e.MarginBounds.Left, PgTop, e.MarginBounds.Right, PgTop)

        fontHT = New Font("Book Antiqua", 10, FontStyle.Regular)


        sf.Alignment = StringAlignment.Center

        ' Rows before ReviewIndex were handled on earlier pages; each row visited here, selected
        ' or not, moves ReviewIndex on by one.
        For RowIndex = ReviewIndex To (Me.DataGridView4.Rows.Count - 1)
            If Me.DataGridView4.Rows(RowIndex).Selected = True Then

                ColIndex = 0
                ' RowHeight is the height of the current row, shared by all its cells. Any one cell
                ' wider than its slot makes the whole row double height.
                RowHeight = LineHeight

                For iCounter = 0 To Me.DataGridView4.Columns.Count - 1

                    If Me.DataGridView4.Columns(iCounter).Visible = True Then

                        If Me.DataGridView4.Columns(iCounter).HeaderText = "Date Time" Then
                            ' The date cell is measured to decide whether this row needs double
                            ' height, and is drawn across two slots.
                            CellWidth = e.Graphics.MeasureString(Format(DataGridView4.Item(iCounter, RowIndex).Value, "dd/MM/yyyy, HH:mm:ss"), fontHT).Width


                            If (e.MarginBounds.Width / ColCount) < CellWidth Then
                                RowHeight = LineHeight * 2
                            End If

                            e.Graphics.DrawString(Format(DataGridView4.Item(iCounter, RowIndex).Value, "dd MMM yyyy HH:mm:ss"), fontHT, Brushes.Black, New Rectangle(e.MarginBounds.Left + (ColIndex * e.MarginBounds.Width / ColCount), CInt(PgTop), e.MarginBounds.Width * 2 / ColCount, RowHeight), sf)


                            ColIndex = ColIndex + 1
                        Else
                            ' FixNull turns the cell value into the text to measure and draw.
                            CellWidth = e.Graphics.MeasureString(FixNull(DataGridView4.Item(iCounter, RowIndex).Value), fontHT).Width


                            If (e.MarginBounds.Width / ColCount) < CellWidth Then
                                RowHeight = LineHeight * 2
                            End If
                            e.Graphics.DrawString(FixNull(DataGridView4.Item(iCounter, RowIndex).Value), fontHT, Brushes.Black, New Rectangle(e.MarginBounds.Left + (ColIndex * e.MarginBounds.Width / ColCount), CInt(PgTop), e.MarginBounds.Width / ColCount, RowHeight), sf)
                        End If


                        ColIndex = ColIndex + 1
                    End If

                Next iCounter

                ' Each row moves PgTop down by its own height, one line or two.
                PgTop = PgTop + RowHeight


                e.Graphics.DrawLine(Pens.Black, e.MarginBounds.Left, PgTop, e.MarginBounds.Right, PgTop)

                ' The page breaks once fewer than four line heights remain above the bottom
                ' margin, leaving room for the two footer lines; with a bottom of 800 and a
                ' LineHeight of 28 that is any PgTop above 688.
                If PgTop > (e.MarginBounds.Bottom - (LineHeight * 4)) Then
                    ' This row was drawn, so it is counted before leaving, because the increment
                    ' at the end of the loop is skipped by Exit For.
                    ReviewIndex = ReviewIndex + 1
                    Exit For

                End If

            End If

            ReviewIndex = ReviewIndex + 1

        Next RowIndex


        ' If the table has run into the footer area, the user is told and the whole print is
        ' cancelled instead of printing an overlapped page.
        If PgTop > (e.MarginBounds.Bottom - (LineHeight * 2)) Then
            Dialog.Label1.BackColor = Color.Transparent
            Dialog.OKBtn.Enabled = True
            Dialog.Label1.Text = "Print page set is small or landscape. Please change .. ."
            Dialog.ShowDialog()
            e.Cancel = True
            Exit Sub
        End If

        ' The side borders run from the line above the headers to the line under the last row
        ' drawn on this page.
        e.Graphics.DrawLine(Pens.Black, e.MarginBounds.Left, TableTop, e.MarginBounds.Left, PgTop)
        e.Graphics.DrawLine(Pens.Black, e.MarginBounds.Right, TableTop, e.MarginBounds.Right, PgTop)

        ' The footer sits at fixed positions two lines and one line above the bottom margin,
        ' whatever the table's length.
        PgTop = e.MarginBounds.Bottom - (LineHeight * 2)

        sf.Alignment = StringAlignment.Near
        fontHT = New Font("Book Antiqua", 12, FontStyle.Regular)
        e.Graphics.DrawString("Report generated by : " & OperatorFullName,
                              fontHT,
                              Brushes.Black,
                              New Rectangle(e.MarginBounds.Left,
                                            CInt(PgTop),
                                            e.MarginBounds.Width,
                                            CInt(fontHT.GetHeight(e.Graphics))),
                              sf)

        sf.Alignment = StringAlignment.Far
        e.Graphics.DrawString("Analysed By : ________________",
                              fontHT,
                              Brushes.Black,
                              New Rectangle(e.MarginBounds.Left,
                                            CInt(PgTop),
                                            e.MarginBounds.Width,
                                            CInt(fontHT.GetHeight(e.Graphics))),
                              sf)

        PgTop = e.MarginBounds.Bottom - LineHeight
        sf.Alignment = StringAlignment.Near
        fontHT = New Font("Book Antiqua", 12, FontStyle.Regular)

        e.Graphics.DrawString("Location : " & OperatorLocation,
                              fontHT,
                              Brushes.Black,
                              New Rectangle(e.MarginBounds.Left,
                                            CInt(PgTop),
                                            e.MarginBounds.Width,
                                            CInt(fontHT.GetHeight(e.Graphics))),
                              sf)

        sf.Alignment = StringAlignment.Far

        e.Graphics.DrawString("Approved by : ________________",
                              fontHT,
                              Brushes.Black,
                              New Rectangle(e.MarginBounds.Left,
                                            CInt(PgTop),
                                            e.MarginBounds.Width,
                                            CInt(fontHT.GetHeight(e.Graphics))),
                              sf)

        ' More pages follow while rows remain; for example with 30 rows and a break after row 11,
        ' ReviewIndex is 12 and the next page starts there.
        If ReviewIndex < Me.DataGridView4.Rows.Count Then
            PageIndexReview = PageIndexReview + 1
            e.HasMorePages = True
        Else
            e.HasMorePages = False
            ' Resetting here lets the next page run, such as the print after the preview, start
            ' again at the first row.
            ReviewIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' A left double click hides the clicked column; any other button shows every column again.
    ''' </summary>
    Private Sub DataGridView4_ColumnHeaderMouseDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView4.ColumnHeaderMouseDoubleClick

        Dim ColCounter As Int16
        Dim ColVisible As Int16

        IdleTimer.Enabled = False
        IdleTimer.Interval = (iLogOffTime * 60000)
        IdleTimer.Enabled = True

        If e.Button = Windows.Forms.MouseButtons.Left Then

            ColVisible = 0

            ' Counts the visible columns so the last visible one is never hidden.
            For ColCounter = 0 To Me.DataGridView4.Columns.Count - 1
                If DataGridView4.Columns(ColCounter).Visible = True Then
                    ColVisible = ColVisible + 1
                End If

            Next

            If ColVisible > 1 Then
                ' A hidden column also drops out of the printed report, which only lays out
                ' visible columns.
                DataGridView4.Columns(e.ColumnIndex).Visible = False
            End If

        Else
            For ColCounter = 0 To (Me.DataGridView4.Columns.Count - 1)
                Me.DataGridView4.Columns(ColCounter).Visible = True
            Next

        End If

    End Sub
    
    ''' <summary>
    ''' Mono's DataGridView never raises ColumnHeaderMouseDoubleClick, so a double click that HitTest finds on a column
    ''' header is handed on here to the header handler of its grid.
    ''' </summary>
    Private Sub DataGridView_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridView1.MouseDoubleClick, DataGridView4.MouseDoubleClick
        Dim Hit As DataGridView.HitTestInfo = DirectCast(sender, DataGridView).HitTest(e.X, e.Y)
        If Hit.Type <> DataGridViewHitTestType.ColumnHeader Then Exit Sub
        ' Row index -1 marks the header row, and the original mouse event is passed on so the
        ' header handler can still read which button was used.
        Dim HeaderArgs As New DataGridViewCellMouseEventArgs(Hit.ColumnIndex, -1, e.X, e.Y, e)
        ' The grids are compared by reference to choose which header handler gets the click.
        If sender Is DataGridView1 Then
            DataGridView1_ColumnHeaderMouseDoubleClick(sender, HeaderArgs)
        Else
            DataGridView4_ColumnHeaderMouseDoubleClick(sender, HeaderArgs)
        End If
    End Sub
End Class
