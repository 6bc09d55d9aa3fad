''' <summary>Measurement, through the refractometer's stand-in on a pty.</summary>
Public Class MeasurementTests
    Implements IDisposable

    ''' <summary>
    ''' The instrument row and the refractometer process share one port, so selecting the instrument
    ''' opens the pty that process serves.
    ''' </summary>
    Private Const Port As String = "/dev/ttyUSB9"
    Private ReadOnly program As New Program(Sub(p)
                                                 p.AddUser("oper", "pass@word1", True, False, False)
                                                 p.AddInstrument("REFRA-1", Port)
                                             End Sub)
    Private ReadOnly form As LanteLin.Form1

    Public Sub New()
        ' Successive *START lines are answered with these three lines in turn, wrapping after the
        ' last. Tests that click several times get them in this order.
        program.StartRefractometer(Port, "181226,1005,nD=1.33300,Brix=0.00,Sugar=12.5,T=20.0,",
                                   "181226,1006,nD=over,Brix=over,Sugar=over,T=20.1,",
                                   "OUT OF WATER")
        form = program.Start()
        program.LogIn("oper", "pass@word1")
        ' Selecting the instrument opens its port; the four entries are stored with each reading.
        form.SelectInstrument.SelectedItem = "REFRA-1"
        program.Pump()
        form.TestNameEntry.Text = "Sugar test"
        form.SampleNameEntry.Text = "Syrup"
        form.BatchNoEntry.Text = "B-17"
        form.JobRefEntry.Text = "J-4"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        program.Dispose()
    End Sub

    Private Function Readings() As Long
        Return program.Query("SELECT COUNT(*) FROM Data")
    End Function

    <Fact>
    Public Sub SelectingAnInstrumentOpensItsPort()
        ' The port opened is the instrument's stored one, and no port error was shown.
        Assert.True(form.SDev.IsOpen)
        Assert.Equal(Port, form.SDev.PortName)
        Assert.DoesNotContain(program.Messages, Function(m) m.StartsWith("Communication port"))
    End Sub

    <Fact>
    Public Sub TheNextLoginOpensThePortOfTheInstrumentLastMeasuredWith()
        program.Click(form.MeasureBtn)
        Assert.True(program.WaitFor(Function() Readings() = 1))
        ' The second Form1 uses the same database, so on login it preselects the instrument of the
        ' stored reading and opens its port.
        form.Close()
        Using again = program.Start()
            program.LogIn("oper", "pass@word1")
            Assert.Equal("REFRA-1", again.SelectInstrument.Text)
            Assert.True(again.SDev.IsOpen)
        End Using
    End Sub

    <Fact>
    Public Sub AReadingSentOnStartIsStoredListedAndShown()
        ' Only *START brings a reading, so a stored row shows the form sent a line the process
        ' reads as *START.
        program.Click(form.MeasureBtn)
        Assert.True(program.WaitFor(Function() form.DataGridView1.Rows.Count = 1))
        ' nD goes to ReadingNd, Brix to ReadingBrix, the third name and value to UserScaleName and
        ' ReadingUserScale, and T to Temp. A new reading starts as 'Not Accepted'.
        Assert.Equal(1L, program.Query("SELECT COUNT(*) FROM Data WHERE Accept = 'Not Accepted' AND ReadingNd = '1.33300' AND ReadingBrix = '0.00' AND UserScaleName = 'Sugar' AND ReadingUserScale = '12.5' AND Temp = '20.0' AND TestName = 'Sugar test' AND SampleName = 'Syrup' AND BatchNo = 'B-17' AND JobRef = 'J-4' AND ProdTag = 'REFRA-1' AND UserName = 'oper'"))
        Assert.Equal(DateTime.Today, CDate(program.Query("SELECT DateTime FROM Data")).Date)
        ' The display starts on nD, with the date shown as dd-MMM-yyyy.
        Assert.Equal("1.33300", form.ReadingDisplay.Text)
        Assert.Equal("nD", form.UnitDisplay.Text)
        Assert.Equal(Format(DateTime.Today, "dd-MMM-yyyy"), form.ReadingDate.Text)
        Assert.Equal(1L, program.Events("Instrument data received"))
    End Sub

    <Fact>
    Public Sub AnOverRangeNdAndOutOfWaterAreAuditedAndNotStored()
        program.Click(form.StartBtn)
        ' Each answer is awaited before the next click so the three lines stay in order. The first
        ' is stored, "over" shows OUT OF RANGE, and OUT OF WATER is shown; both errors are
        ' audited.
        Assert.True(program.WaitFor(Function() Readings() = 1))
        program.Click(form.StartBtn)
        Assert.True(program.WaitFor(Function() form.ReadingDisplay.Text = "OUT OF RANGE"))
        Assert.Equal(1L, program.Events("OUT OF RANGE"))
        program.Click(form.StartBtn)
        Assert.True(program.WaitFor(Function() program.Events("OUT OF WATER") = 1))
        Assert.Equal("OUT OF WATER", form.ReadingDisplay.Text)
        ' Neither error line added a row to Data or to the grid.
        Assert.Equal(1L, Readings())
        Assert.Equal(1, form.DataGridView1.Rows.Count)
    End Sub

    <Fact>
    Public Sub ZeroBringsZeroSetEndAndStoresNothing()
        program.Click(form.ZeroBtn)
        ' *ZERO is answered with ZERO SET END, which is shown and audited but not stored.
        Assert.True(program.WaitFor(Function() program.Events("ZERO SET END") = 1))
        Assert.Equal("ZERO SET END", form.ReadingDisplay.Text)
        Assert.Equal(0L, Readings())
        Assert.Equal(0, form.DataGridView1.Rows.Count)
    End Sub

    <Fact>
    Public Sub ScaleStepsTheUnitAndTheNextReadingCarriesIt()
        ' Scale steps from nD to Brix, then to the user scale. A reading taken on Brix stores Brix
        ' as its scale and shows its Brix value.
        program.Click(form.ScaleBtn)
        Assert.True(form.UnitSelectBrix.Checked)
        program.Click(form.MeasureBtn)
        Assert.True(program.WaitFor(Function() Readings() = 1))
        Assert.Equal("Brix", program.Query("SELECT SelectedScale FROM Data"))
        Assert.Equal("0.00", form.ReadingDisplay.Text)
        program.Click(form.ScaleBtn)
        Assert.Equal("12.5", form.ReadingDisplay.Text)
        Assert.Equal("Sugar", form.UnitDisplay.Text)
        ' Checking the nD button directly shows the nD value again.
        form.UnitSelectNd.Checked = True
        Assert.Equal("1.33300", form.ReadingDisplay.Text)
    End Sub

    <Fact>
    Public Sub APortThatCannotOpenIsReported()
        ' No pty exists for this port, so opening it fails. The row is added after Form1 started,
        ' so its tag is put in the list by hand.
        program.AddInstrument("BROKEN-1", "/dev/ttyUSB98")
        form.SelectInstrument.Items.Add("BROKEN-1")
        form.SelectInstrument.SelectedItem = "BROKEN-1"
        program.Pump()
        Assert.Contains("Communication port is not available !!  Check serial port settings of this instrument", program.Messages)
        Assert.Equal(1L, program.Events("Communication port error"))
    End Sub

    <Fact>
    Public Sub DoubleClickingAHeaderHidesItsColumnAndAnotherButtonShowsAllAgain()
        ' Row -1 gives the header cell's rectangle, and the double click lands at its centre. A
        ' left double click hides that column; a right one on any header shows every column again.
        program.DoubleClickHeader(form.DataGridView1, 2, MouseButtons.Left)
        Assert.False(form.DataGridView1.Columns(2).Visible)
        program.DoubleClickHeader(form.DataGridView1, 0, MouseButtons.Right)
        Assert.True(form.DataGridView1.Columns.Cast(Of DataGridViewColumn).All(Function(c) c.Visible))
    End Sub
End Class
