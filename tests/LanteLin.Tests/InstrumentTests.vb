''' <summary>Instruments on the administrator's page.</summary>
Public Class InstrumentTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test has its own Program and database.
    ''' Seeded are a user with operator and admin roles, REFRA-1 on the refractometer process's
    ''' port, and one REFRA-1 reading of Syrup.
    ''' </summary>
    Private ReadOnly program As New Program(Sub(p)
                                                 p.AddUser("boss", "pass@word1", True, False, True)
                                                 p.AddInstrument("REFRA-1", "/dev/ttyUSB9")
                                                 p.AddReading("REFRA-1", "boss", "Syrup", "B-1", DateTime.Now)
                                             End Sub)
    Private ReadOnly form As LanteLin.Form1

    Public Sub New()
        ' The refractometer process must start first, because StartRefractometer waits for the
        ' port file that Form1 later opens. Its single line answers every *START.
        program.StartRefractometer("/dev/ttyUSB9", "181226,1005,nD=1.33300,Brix=0.00,Sugar=12.5,T=20.0,")
        form = program.Start()
        program.LogIn("boss", "pass@word1")
        form.Tab1.SelectTab(form.SetPage)
        program.Pump()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        program.Dispose()
    End Sub

    ''' <summary>
    ''' Sets every field the add and save handlers read; only the tag changes between calls. The
    ''' port is selected from the list, not typed.
    ''' </summary>
    Private Sub Fill(ByVal tag As String)
        form.TagCBox.Text = tag
        form.ModelnameCBox.Text = "RFM 340"
        form.SrNoTBox.Text = "SN0002"
        form.LocationTBox.Text = "Plant 2"
        form.SelectComPortCBox.SelectedItem = "/dev/ttyUSB9"
        form.SetBaudrateCBox.Text = "9600"
        form.DateTimePicker1.Value = #6/30/2030 2:00:00 PM#
    End Sub

    ''' <summary>
    ''' The condition is pasted into the SQL; "1" counts every row.
    ''' </summary>
    Private Function Instruments(ByVal where As String) As Long
        Return program.Query("SELECT COUNT(*) FROM ProductSettings WHERE " & where)
    End Function

    <Fact>
    Public Sub AddAnInstrumentButNotWithAShortOrDuplicateTag()
        ' "AB", two characters, is rejected as too short.
        Fill("AB")
        program.Click(form.AddInstruBtn)
        Assert.Contains("Tag/ID name too small. Please update .. .", program.Messages)
        ' The seeded tag is rejected as a duplicate, leaving only the seeded row.
        Fill("REFRA-1")
        program.Click(form.AddInstruBtn)
        Assert.Contains("The instrument already exists !!", program.Messages)
        Assert.Equal(1L, Instruments("1"))

        Fill("REFRA-2")
        program.Click(form.AddInstruBtn)
        ' Fill sets no parity, data or stop bits, yet they are stored as None, 8 and 1. The
        ' picker's date is kept, but its 2 PM time becomes midnight.
        Assert.Equal(1L, Instruments("ProdTag = 'REFRA-2' AND ProdModel = 'RFM 340' AND ProdParity = 'None' AND ProdDataBits = '8' AND ProdStopBits = '1' AND ProdComPort = '/dev/ttyUSB9' AND ProdCalDue LIKE '2030-06-30%' AND time(ProdCalDue) = '00:00:00'"))
        Assert.Equal(1L, program.Events("New instrument addition"))
        ' The new tag also joins the measurement page's instrument list.
        Assert.Contains("REFRA-2", form.SelectInstrument.Items.Cast(Of Object).Select(Function(i) i.ToString()))
    End Sub

    <Fact>
    Public Sub SaveCreatesANewInstrumentAndUpdatesAKnownOneThenMeasurementGoesOn()
        Fill("AB")
        program.Click(form.InstrumentSaveBtn)
        Assert.Contains("Tag/ID name too small. Please update .. .", program.Messages)
        Fill("REFRA-2")
        program.Click(form.InstrumentSaveBtn)
        Assert.Equal(1L, program.Events("A new instrument added"))
        ' The progress message waits for no answer, and is closed once the checks have passed.
        Assert.DoesNotContain("Creating new instrument .. .", program.Messages)
        ' No Dialog window is left visible once the save is done.
        Assert.DoesNotContain(Application.OpenForms.OfType(Of LanteLin.Dialog)(), Function(d) d.Visible)
        Assert.Equal(1L, Instruments("ProdTag = 'REFRA-2' AND ProdCalDue LIKE '2030-06-30%'"))

        ' Picking a known tag loads its stored model and location over Fill's values. Save then
        ' updates that row instead of adding one, giving two rows: the seeded one and REFRA-2.
        form.TagCBox.SelectedItem = "REFRA-1"
        program.Pump()
        Assert.Equal("RFM 300", form.ModelnameCBox.Text)
        Assert.Equal("Lab REFRA-1", form.LocationTBox.Text)
        form.LocationTBox.Text = "Plant 9"
        program.Click(form.InstrumentSaveBtn)
        Assert.Equal(1L, program.Events("Instrument details updated"))
        Assert.Equal(1L, Instruments("ProdTag = 'REFRA-1' AND ProdLocation = 'Plant 9'"))
        Assert.Equal(2L, Instruments("1"))

        ' A reading taken after the save keeps the test name that the reload put back.
        form.Tab1.SelectTab(form.MeasurementPage)
        form.SelectInstrument.SelectedItem = "REFRA-1"
        program.Pump()
        program.Click(form.MeasureBtn)
        ' Two rows means the seeded reading plus the new one. The newest by RecordID carries the
        ' seeded reading's sample name as well, since nothing was typed on the measurement page.
        Assert.True(program.WaitFor(Function() program.Query("SELECT COUNT(*) FROM Data") = 2))
        Assert.Equal("Test|Syrup", program.Query("SELECT TestName || '|' || SampleName FROM Data ORDER BY RecordID DESC LIMIT 1"))
    End Sub

    <Fact>
    Public Sub DeleteAsksFirst()
        ' A message closed with OK first: Mono's ShowDialog would keep that result for the next run.
        Fill("AB")
        program.Click(form.AddInstruBtn)
        form.TagCBox.SelectedItem = "REFRA-1"
        ' None makes Program close the question as the close box would, with no result, so nothing
        ' may be deleted or audited.
        program.DialogAnswer = DialogResult.None
        program.Click(form.InstrumentDeleteBtn)
        Assert.Contains("Do you really want to delete REFRA-1 ?", program.Messages)
        Assert.Equal(1L, Instruments("1"))
        Assert.Equal(0L, program.Events("Deleted an instrument"))

        ' After OK, the row, the audit event and the list entry all follow.
        program.DialogAnswer = DialogResult.OK
        program.Click(form.InstrumentDeleteBtn)
        Assert.Equal(0L, Instruments("1"))
        Assert.Equal(1L, program.Events("Deleted an instrument"))
        Assert.DoesNotContain("REFRA-1", form.SelectInstrument.Items.Cast(Of Object).Select(Function(i) i.ToString()))
    End Sub
End Class
