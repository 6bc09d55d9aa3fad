''' <summary>Start and leave.</summary>
Public Class StartTests

    <Fact>
    Public Sub StartsThroughMyApplicationOnTheLoginPageAlone()
        Using program As New Program()
            Dim form = program.Start()
            Assert.IsType(Of LanteLin.Form1)(form)
            ' Before any login only the login page is shown and the status strip stays hidden.
            Assert.Equal({"LoginPage"}, program.Pages())
            Assert.False(form.StatusStrip1.Visible)
            Assert.Equal(1L, program.Events("Application started"))
            ' Startup records exactly one "Application started" event and raises no message.
            Assert.Empty(program.Messages)
        End Using
    End Sub

    <Theory>
    <InlineData("ExitToolStripMenuItem")>
    <InlineData("MainCloseBtn")>
    Public Sub ExitAuditsTheShutdownAndSavesTheLayout(ByVal item As String)
        Using program As New Program()
            program.Start()
            ' Writing "0" first means the final check can pass only if exiting wrote the form's
            ' current width.
            SaveSetting("LanteLin", "Layout", "Width", "0")
            ' The theory runs both exit routes; Member finds the item by its field name.
            DirectCast(program.Member(item), ToolStripItem).PerformClick()
            ' Pump processes the close so the form is disposed before the assertions.
            program.Pump()
            Assert.True(program.Form.IsDisposed)
            Assert.Equal(1L, program.Events("Application shutdown"))
            Assert.Equal(program.Form.Width.ToString(), GetSetting("LanteLin", "Layout", "Width"))
        End Using
    End Sub

    <Fact>
    Public Sub TheMainIconOpensTheAboutBox()
        Using program As New Program()
            program.Start()
            program.Form.MainIcon.PerformClick()
            program.Pump()
            ' Single also asserts that exactly one about box is open.
            Dim about = Application.OpenForms.OfType(Of LanteLin.AboutBox1)().Single()
            Assert.True(about.Visible)
            Assert.Equal("Version " & GetType(LanteLin.Form1).Assembly.GetName().Version.ToString(), about.LabelVersion.Text)
            Assert.Equal("Copyright © LanteLin developers", about.LabelCopyright.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AnInstrumentPastItsCalibrationDateIsWarnedAboutAtStart()
        Using program As New Program(Sub(p)
                                         ' One calibration date is yesterday and one is 30 days
                                         ' ahead; only the past one is warned about and audited,
                                         ' with the tag as the event comment.
                                         p.AddInstrument("REFRA-1", "/dev/ttyUSB9", DateTime.Today.AddDays(-1))
                                         p.AddInstrument("REFRA-2", "/dev/ttyUSB9", DateTime.Today.AddDays(30))
                                     End Sub)
            program.Start()
            Assert.Equal({"Calibration of REFRA-1 Out of date .. ."}, program.Messages)
            Assert.Equal(1L, program.Query("SELECT COUNT(*) FROM EventsTrail WHERE EventName = 'Calibration out of date' AND EventComment = 'REFRA-1'"))
        End Using
    End Sub
End Class
