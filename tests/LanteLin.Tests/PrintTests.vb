' Checks the four printed reports through a PDF printer. PrintedPages clicks a button, waits for a
' new file in the user's PDF folder and an empty print queue, and splits pdftotext's text on form
' feeds into pages. Meanwhile Program's timer answers modal windows and closes the preview after
' about fifteen ticks. SelectRows shows a tab, lets it load, then selects grid rows by index. The
' theories run the cancel and small-margin cases for every report.
Imports System.Drawing.Printing
Imports System.Text.RegularExpressions

''' <summary>The printed reports, through the print dialog and the preview to the PDF printer.</summary>
Public Class PrintTests
    Implements IDisposable

    ''' <summary>
    ''' The user has every role, so every tab is open. Three readings, Sample1 to Sample3, are
    ''' stored on tag T-1.
    ''' </summary>
    Private ReadOnly program As New Program(Sub(p)
                                                 p.AddUser("all", "pass@word1", True, True, True)
                                                 For sample = 1 To 3
                                                     p.AddReading("T-1", "all", "Sample" & sample, "B-1", DateTime.Now)
                                                 Next
                                             End Sub)
    Private ReadOnly form As LanteLin.Form1

    Public Sub New()
        form = program.Start()
        program.LogIn("all", "pass@word1")
        For sample = 1 To 3
            ' The measurement grid is filled directly, one row per sample in column order, with nD
            ' values 1.33301 to 1.33303.
            form.DataGridView1.Rows.Add("Sample" & sample, "B-1", "J-1", "Test", "1.3330" & sample, "0.0" & sample, "12." & sample, "Sugar", "20.0", "all", DateTime.Now, "T-1", "RFM 300", "SN0001", "Lab")
        Next
        form.SearchOperator.Text = "all"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        program.Dispose()
    End Sub

    ''' <summary>
    ''' Pumping after the tab change lets the page fill its grid. ClearSelection drops any default
    ''' selection, so only the listed indexes end up selected, and none when none are given.
    ''' </summary>
    Private Sub SelectRows(ByVal page As TabPage, ByVal grid As DataGridView, ParamArray rows() As Integer)
        form.Tab1.SelectTab(page)
        program.Pump()
        grid.ClearSelection()
        For Each row In rows
            grid.Rows(row).Selected = True
        Next
    End Sub

    Private Sub SelectAllRows()
        SelectRows(form.AuditTrailPage, form.DataGridView5)
        For Each row As DataGridViewRow In form.DataGridView5.Rows
            row.Selected = True
        Next
    End Sub

    Private Function Print(ByVal button As Button) As String()
        Return program.PrintedPages(Sub() program.Click(button))
    End Function

    <Fact>
    Public Sub TheSingleSampleReportPrintsAPagePerSelectedReading()
        ' Rows 0 and 2 give one page each. Pages are compared sorted because their order is not
        ' checked, and the whole print logs one event.
        SelectRows(form.MeasurementPage, form.DataGridView1, 0, 2)
        Dim pages = Print(form.SinglePrint)
        Assert.Equal(2, pages.Length)
        Assert.Equal({"Sample1", "Sample3"}, pages.Select(Function(p) Regex.Match(p, "Sample\d").Value).OrderBy(Function(s) s))
        Assert.All(pages, Sub(p) Assert.Contains("Sample Name", p))
        Assert.Equal(1L, program.Events("Single sample report printed"))
    End Sub

    <Fact>
    Public Sub TheReviewerReportPrintsTheSelectedReadings()
        SelectRows(form.ReviewPage, form.DataGridView4, 0, 2)
        Dim pages = Print(form.ReviewerPrint)
        Assert.Single(pages)
        ' Both selected readings share one page; the regex takes the digit at the head of each
        ' sample line.
        Assert.Equal({"1", "3"}, Regex.Matches(pages(0), "^\s*(\d)\s+Sample", RegexOptions.Multiline).Cast(Of Match).Select(Function(m) m.Groups(1).Value))
        Assert.Equal(1L, program.Events("Reviewer report printed"))
    End Sub

    <Fact>
    Public Sub TheSinglePageReviewPrintsAPagePerSelectedReading()
        SelectRows(form.ReviewPage, form.DataGridView4, 1, 2)
        Dim pages = Print(form.ReviewSinglePage)
        Assert.Equal({"Sample2", "Sample3"}, pages.Select(Function(p) Regex.Match(p, "Sample\d").Value).OrderBy(Function(s) s))
        ' Each page shows the user scale line, Sugar then 12.5, with any spacing before the colon.
        Assert.All(pages, Sub(p) Assert.Matches("Sugar\s+: 12\.5", p))
        Assert.Equal(1L, program.Events("Reviewer Single Page printed"))
    End Sub

    <Fact>
    Public Sub TheAuditTrailPrintsItsSelectedEventsOnTheirPages()
        ' Eighty events, named with three-digit numbers, are more than one page holds.
        For n = 1 To 80
            program.Query("INSERT INTO EventsTrail (EventName, EventTime, EventOwner, EventComment) VALUES (?, ?, 'all', '')", "Event " & n.ToString("000"), DateTime.Now)
        Next
        SelectAllRows()
        Dim pages = Print(form.AuditPrintBtn)
        Assert.True(pages.Length > 1)
        ' The number heading page 2, minus one, is how many rows fit on page 1: if page 2 starts
        ' at 41, page 1 holds 40.
        Dim rowsOnFirstPage = CInt(Regex.Match(pages(1), "^\s+(\d+)\s", RegexOptions.Multiline).Groups(1).Value) - 1

        ' As many events as fill the first page, and one more, need a second page for that one.
        program.Query("DELETE FROM EventsTrail WHERE EventId > ?", rowsOnFirstPage + 1)
        ' Visiting another tab and coming back reloads the audit grid with the shorter list.
        SelectRows(form.ReviewPage, form.DataGridView4)
        SelectAllRows()
        pages = Print(form.AuditPrintBtn)
        Assert.Equal(2, pages.Length)
        Assert.Equal(CStr(rowsOnFirstPage + 1), Regex.Match(pages(1), "^\s+(\d+)\s", RegexOptions.Multiline).Groups(1).Value)
    End Sub

    <Theory>
    <InlineData("MeasurementPage", "DataGridView1", "SinglePrint", "Single sample report printed")>
    <InlineData("ReviewPage", "DataGridView4", "ReviewerPrint", "Reviewer report printed")>
    <InlineData("ReviewPage", "DataGridView4", "ReviewSinglePage", "Reviewer Single Page printed")>
    <InlineData("AuditTrailPage", "DataGridView5", "AuditPrintBtn", "Audit trail printed")>
    Public Sub ACancelledPrintDialogIsNotAudited(ByVal page As String, ByVal grid As String, ByVal button As String, ByVal printed As String)
        ' Member fetches the page, grid and button by name. Cancel makes Program press the print
        ' dialog's Cancel button.
        SelectRows(program.Member(page), program.Member(grid), 0)
        program.DialogAnswer = DialogResult.Cancel
        program.Click(program.Member(button))
        Assert.Equal(0L, program.Events(printed))
    End Sub

    <Theory>
    <InlineData("MeasurementPage", "DataGridView1", "SinglePrint", "PrintDocument1", 700)>
    <InlineData("ReviewPage", "DataGridView4", "ReviewerPrint", "PrintDocument2", 600)>
    <InlineData("ReviewPage", "DataGridView4", "ReviewSinglePage", "PrintDocument4", 700)>
    <InlineData("AuditTrailPage", "DataGridView5", "AuditPrintBtn", "PrintDocument3", 900)>
    Public Sub APageSetTooSmallIsReported(ByVal page As String, ByVal grid As String, ByVal button As String, ByVal document As String, ByVal topMargin As Integer)
        SelectRows(program.Member(page), program.Member(grid), 0)
        ' Margins are in hundredths of an inch. 350 on each side plus a per-report top margin
        ' leave too little page, so the report warns instead of printing.
        DirectCast(program.Member(document), PrintDocument).DefaultPageSettings.Margins = New Margins(350, 350, topMargin, 50)
        program.Click(program.Member(button))
        Assert.Contains("Print page set is small or landscape. Please change .. .", program.Messages)
    End Sub
End Class
