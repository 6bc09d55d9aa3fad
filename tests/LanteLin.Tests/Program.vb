Imports System.IO
Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' LanteLin's Form1 for one test: it runs in a folder of its own that holds a fresh copy of the
''' built Data.mdb, and a timer answers each modal window it opens (Dialog with DialogAnswer,
''' OK unless set; an InputBox with Answer; others with OK, or Cancel where DialogAnswer is
''' Cancel), keeping what each Dialog said in Messages.
''' </summary>
Public Class Program
    Implements IDisposable

    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "LanteLin-" & Guid.NewGuid().ToString("N"))
    Public ReadOnly Messages As New List(Of String)
    Public Answer As String
    Public DialogAnswer As DialogResult = DialogResult.OK
    Public Form As LanteLin.Form1
    Private ReadOnly Closer As New Timer With {.Interval = 30}
    Private PreviewTicks As Integer
    Private ReadOnly StartFolder As String = Environment.CurrentDirectory

    Public Sub New(Optional ByVal prepare As Action(Of Program) = Nothing)
        Directory.CreateDirectory(Folder)
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data.mdb"), Path.Combine(Folder, "Data.mdb"))
        Environment.CurrentDirectory = Folder
        If prepare IsNot Nothing Then prepare(Me)
        AddHandler Closer.Tick, AddressOf AnswerModalWindows
        Closer.Start()
    End Sub

    ''' <summary>Opens Form1 as the program does: My.Application makes it its main form.</summary>
    Public Function Start() As LanteLin.Form1
        Dim app As New LanteLin.My.MyApplication()
        GetType(Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase).GetMethod("OnCreateMainForm", Hidden).Invoke(app, Nothing)
        Form = GetType(Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase).GetProperty("MainForm", Hidden).GetValue(app)
        Form.Show()
        Pump()
        Return Form
    End Function

    Private Sub AnswerModalWindows(ByVal sender As Object, ByVal e As EventArgs)
        For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not open.Visible OrElse Not open.Modal Then Continue For
            Dim message = TryCast(open, LanteLin.Dialog)
            If message IsNot Nothing Then
                Messages.Add(message.Label1.Text)
                If DialogAnswer = DialogResult.None Then
                    ' As the window's close box does: closed with no result set.
                    message.Close()
                Else
                    message.DialogResult = DialogAnswer
                End If
            ElseIf TypeOf open Is PrintPreviewDialog Then
                ' The preview is looked at for a while, then closed.
                PreviewTicks += 1
                If PreviewTicks < 15 Then Continue For
                PreviewTicks = 0
                open.Close()
            ElseIf DialogAnswer = DialogResult.Cancel AndAlso open.CancelButton IsNot Nothing Then
                open.CancelButton.PerformClick()
            ElseIf open.AcceptButton IsNot Nothing Then
                If Answer IsNot Nothing Then
                    For Each box In AllControls(open).OfType(Of TextBox)()
                        box.Text = Answer
                    Next
                End If
                open.AcceptButton.PerformClick()
            End If
        Next
    End Sub

    Public Shared Function AllControls(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    ''' <summary>Lets the form handle its waiting messages and timers for a while.</summary>
    Public Sub Pump(Optional ByVal milliseconds As Integer = 200)
        Dim until = DateTime.Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While DateTime.Now < until
    End Sub

    Private Const Hidden As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance

    ''' <summary>A control or component of Form1, by its name.</summary>
    Public Function Member(ByVal name As String) As Object
        Return GetType(LanteLin.Form1).GetProperty(name, Hidden).GetValue(Form)
    End Function

    ''' <summary>Raises an event of a control as Windows Forms does, through its protected On... method.</summary>
    Public Sub Raise(ByVal target As Control, ByVal onMethod As String, ByVal args As EventArgs)
        target.GetType().GetMethod(onMethod, Hidden).Invoke(target, {args})
    End Sub

    Public Sub Click(ByVal button As IButtonControl)
        button.PerformClick()
        Pump()
    End Sub

    ''' <summary>Puts the focus in a control of the active window, where a user's typing or click leaves it.</summary>
    Public Sub PutFocusIn(ByVal target As Control)
        Form.Activate()
        target.Focus()
    End Sub

    ''' <summary>Double clicks the header of a grid's column with the button, at the point where the grid shows it.</summary>
    Public Sub DoubleClickHeader(ByVal grid As DataGridView, ByVal column As Integer, ByVal button As MouseButtons)
        Dim header = grid.GetCellDisplayRectangle(column, -1, False)
        Raise(grid, "OnMouseDoubleClick", New MouseEventArgs(button, 2, header.X + header.Width \ 2, header.Y + header.Height \ 2, 0))
    End Sub

    Public Sub LogIn(ByVal name As String, ByVal password As String)
        Form.UsernameEntry.Text = name
        Form.PasswordEntry.Text = password
        PutFocusIn(Form.PasswordEntry)
        Click(Form.LoginBtn)
    End Sub

    ''' <summary>The first value of a query on the test's Data.mdb.</summary>
    Public Function Query(ByVal sql As String, ParamArray values() As Object) As Object
        Using connection As New SqliteConnection("Data Source=" & Path.Combine(Folder, "Data.mdb"))
            connection.Open()
            Using command As New SqliteCommand(sql, connection)
                For Each value In values
                    command.Parameters.Add(New SqliteParameter() With {.Value = value})
                Next
                Return command.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>Stores a user whose details are complete, as the administrator's user page leaves one.</summary>
    Public Sub AddUser(ByVal name As String, ByVal password As String, ByVal isOperator As Boolean, ByVal isReviewer As Boolean, ByVal isAdmin As Boolean, Optional ByVal passwordAge As Integer = 0)
        Query("INSERT INTO UserInfo (UsrName, UsrPassword, UsrOperator, UsrReviewer, UsrAdmin, UsrFailedlAtempts, UsrPasswordChange, UserFullName, UserLocation, UserHint, UserAnswer, UserChangePassword, UserPasswordExpiry, UserMinimumChar, UserLogoutTime) VALUES (?, ?, ?, ?, ?, 0, ?, ?, 'Lab', 'Pet?', 'Rex', 0, '90', '8', '5')",
              name, password, isOperator, isReviewer, isAdmin, DateTime.Now.AddDays(-passwordAge), name & " Full")
    End Sub

    Public Shared ReadOnly Root As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../.."))

    Public Sub AddInstrument(ByVal tag As String, ByVal port As String, Optional ByVal calibrationDue As Date = #1/1/2100#)
        Query("INSERT INTO ProductSettings (ProdModel, ProdTag, ProdSrNo, ProdLocation, ProdComPort, ProdBaudrate, ProdParity, ProdDataBits, ProdStopBits, ProdCalDue) VALUES ('RFM 300', ?, 'SN0001', ?, ?, '9600', 'None', '8', '1', ?)",
              tag, "Lab " & tag, port, calibrationDue)
    End Sub

    Public Sub AddReading(ByVal tag As String, ByVal user As String, ByVal sample As String, ByVal batch As String, ByVal time As Date)
        Query("INSERT INTO Data (TestName, UserName, ProdModel, ProdSrNo, ProdLocation, BatchNo, DateTime, JobRef, ProdTag, ReadingBrix, ReadingNd, SampleName, SelectedScale, Temp, UserScaleName, ReadingUserScale, Accept) VALUES ('Test', ?, 'RFM 300', 'SN0001', ?, ?, ?, 'J-1', ?, '0.00', '1.33300', ?, 'nD', '20.0', 'Sugar', '12.5', 'Not Accepted')",
              user, "Lab " & tag, batch, time, tag, sample)
    End Sub

    ''' <summary>Starts the refractometer's stand-in on PORT, answering from the given readings.</summary>
    Public Function StartRefractometer(ByVal port As String, ParamArray readings() As String) As Process
        Dim file = Path.Combine(Folder, "readings.txt")
        IO.File.WriteAllLines(file, readings)
        Dim standIn = Process.Start(New ProcessStartInfo("bash", String.Join(" ", Path.Combine(Root, "stubs/refractometer.sh"), file, port)) With {.UseShellExecute = False})
        Dim until = DateTime.Now.AddSeconds(60)
        Do Until IO.File.Exists(port) OrElse DateTime.Now > until
            Threading.Thread.Sleep(50)
        Loop
        StandIns.Add(standIn)
        Return standIn
    End Function

    Private ReadOnly StandIns As New List(Of Process)

    ''' <summary>Pumps until the condition holds, or five seconds have passed.</summary>
    Public Function WaitFor(ByVal condition As Func(Of Boolean)) As Boolean
        Dim until = DateTime.Now.AddSeconds(5)
        Do Until condition() OrElse DateTime.Now > until
            Pump(50)
        Loop
        Return condition()
    End Function

    ''' <summary>Runs the action, which prints, and returns the text of each page of the PDF that the printer writes.</summary>
    Public Function PrintedPages(ByVal print As Action) As String()
        Dim output = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Directory.CreateDirectory(output)
        Dim before = Directory.GetFiles(output)
        print()
        Dim pdf As String = Nothing
        Dim until = DateTime.Now.AddSeconds(30)
        Do While pdf Is Nothing AndAlso DateTime.Now < until
            Pump(100)
            pdf = Directory.GetFiles(output, "*.pdf").Except(before).FirstOrDefault()
        Loop
        Assert.NotNull(pdf)
        Do While Run("lpstat", "-o") <> "" AndAlso DateTime.Now < until
            Pump(100)
        Loop
        Dim pages = Run("pdftotext", "-layout " & pdf & " -").Split(ChrW(12))
        Return pages.Take(pages.Length - 1).ToArray()
    End Function

    Private Shared Function Run(ByVal command As String, ByVal arguments As String) As String
        Using tool = Process.Start(New ProcessStartInfo(command, arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim output = tool.StandardOutput.ReadToEnd()
            tool.WaitForExit()
            Return output
        End Using
    End Function

    Public Function Pages() As String()
        Return Form.Tab1.TabPages.Cast(Of TabPage).Select(Function(p) p.Name).ToArray()
    End Function

    Public Function Events(ByVal name As String) As Long
        Return Query("SELECT COUNT(*) FROM EventsTrail WHERE EventName = ?", name)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Form IsNot Nothing AndAlso Not Form.IsDisposed Then Form.Close()
        Pump(50)
        Closer.Dispose()
        For Each standIn In StandIns
            Process.Start("kill", standIn.Id.ToString()).WaitForExit()
            standIn.WaitForExit()
        Next
        LanteLin.My.MyProject.Forms.Dialog = Nothing
        LanteLin.My.MyProject.Forms.AboutBox1 = Nothing
        Environment.CurrentDirectory = StartFolder
        Directory.Delete(Folder, True)
    End Sub
End Class
