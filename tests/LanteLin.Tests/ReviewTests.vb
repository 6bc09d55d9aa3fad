''' <summary>Review and audit.</summary>
Public Class ReviewTests
    Implements IDisposable

    ''' <summary>
    ''' The fixture seeds a reviewer, an operator, two instruments and three readings; the
    ''' expectations below treat the readings as records 1, 2 and 3 in the order they are added
    ''' here.
    ''' </summary>
    Private ReadOnly program As New Program(Sub(p)
                                                 p.AddUser("revi", "pass@word1", False, True, False)
                                                 p.AddUser("oper", "pass@word1", True, False, False)
                                                 p.AddInstrument("T-1", "/dev/ttyUSB9")
                                                 p.AddInstrument("T-2", "/dev/ttyUSB9")
                                                 p.AddReading("T-1", "oper", "Syrup", "B-1", #1/10/2026 9:00:00 AM#)
                                                 p.AddReading("T-2", "revi", "Juice", "B-2", #3/10/2026 9:00:00 AM#)
                                                 p.AddReading("T-2", "oper", "Juice", "B-1", #5/10/2026 9:00:00 AM#)
                                             End Sub)
    Private ReadOnly form As LanteLin.Form1

    ''' <summary>
    ''' Each test gets a fresh Program, and logging in as the reviewer means every test starts on
    ''' the review and audit pages.
    ''' </summary>
    Public Sub New()
        form = program.Start()
        program.LogIn("revi", "pass@word1")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        program.Dispose()
    End Sub

    ''' <summary>
    ''' Joins each row as "id:Accept", with cell 0 as the record id, so one string checks both which
    ''' records a filter left and their acceptance state.
    ''' </summary>
    Private Function Shown() As String
        Return String.Join(" ", form.DataGridView4.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value & ":" & r.Cells("Accept").Value))
    End Function

    <Fact>
    Public Sub EachFilterShowsOnlyItsReadings()
        Assert.Equal({"ReviewPage", "AuditTrailPage"}, program.Pages())
        form.SearchTag.SelectedItem = "T-1"
        Assert.Equal("1:Not Accepted", Shown())
        ' The location filter does not narrow the tag result: tag T-1 alone gave record 1, yet now
        ' records 2 and 3 show, so each filter choice replaces the previous one rather than
        ' combining with it.
        form.SearchLocation.SelectedItem = "Lab T-2"
        Assert.Equal("2:Not Accepted 3:Not Accepted", Shown())
        form.SearchOperator.Text = "revi"
        Assert.Equal("2:Not Accepted", Shown())
        form.SearchSampleCBox.SelectedItem = "Syrup"
        Assert.Equal("1:Not Accepted", Shown())
        form.SearchBatchCBox.SelectedItem = "B-1"
        Assert.Equal("1:Not Accepted 3:Not Accepted", Shown())
        form.StartDateTimePick.Value = #2/1/2026#
        ' Record 2 is stamped 9:00 on 10 March, after this 8:00 end, and still shows, so the range
        ' is expected to include the whole end day while excluding records 1 and 3.
        form.EndDateTimePick.Value = #3/10/2026 8:00:00 AM#
        Assert.Equal("2:Not Accepted", Shown())
        ' An end date before the start date leaves the result at record 2.
        form.EndDateTimePick.Value = #1/1/2026#
        Assert.Equal("2:Not Accepted", Shown())
    End Sub

    <Fact>
    Public Sub AcceptAndRejectChangeTheStoredReadingAndAreAudited()
        ' Filtering by "oper" leaves records 1 and 3, so grid row 0 is record 1 and row 1 is
        ' record 3.
        form.SearchOperator.Text = "oper"
        form.DataGridView4.Rows(0).Selected = True
        program.Click(form.AcceptBtn)
        ' Clearing first makes Reject act on record 3 alone instead of on both selected rows.
        form.DataGridView4.ClearSelection()
        form.DataGridView4.Rows(1).Selected = True
        program.Click(form.RejectBtn)
        Assert.Equal("1:Accepted 3:Rejected", Shown())
        Assert.Equal("Accepted", program.Query("SELECT Accept FROM Data WHERE RecordID = 1"))
        Assert.Equal("Rejected", program.Query("SELECT Accept FROM Data WHERE RecordID = 3"))
        ' Record 2 keeps its state, which shows the buttons change only the selected rows.
        Assert.Equal("Not Accepted", program.Query("SELECT Accept FROM Data WHERE RecordID = 2"))

        form.Tab1.SelectTab(form.AuditTrailPage)
        ' Pump lets the audit grid fill after the tab change before its rows are read.
        program.Pump()
        Dim events = form.DataGridView5.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("EventNameDataGridViewTextBoxColumn").Value).ToList()
        ' The grid row count must equal the EventsTrail row count, so the audit page shows the
        ' whole trail.
        Assert.Equal(program.Query("SELECT COUNT(*) FROM EventsTrail"), CLng(events.Count))
        Assert.Contains("Reading 1 accepted", events)
        Assert.Contains("Reading 3 rejected", events)
    End Sub

    <Fact>
    Public Sub DoubleClickingAHeaderHidesItsColumnAndAnotherButtonShowsAllAgain()
        ' A left double-click on a header hides that column; a right double-click on any header
        ' makes every column visible again.
        program.DoubleClickHeader(form.DataGridView4, 3, MouseButtons.Left)
        Assert.False(form.DataGridView4.Columns(3).Visible)
        program.DoubleClickHeader(form.DataGridView4, 0, MouseButtons.Right)
        Assert.True(form.DataGridView4.Columns.Cast(Of DataGridViewColumn).All(Function(c) c.Visible))
    End Sub
End Class
