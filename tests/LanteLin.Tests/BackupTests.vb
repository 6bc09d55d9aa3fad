' Checks backup, restore and auto-backup through Form1's admin page. Each test owns a Program
' whose own folder holds a fresh Data.mdb, is the current directory, and is cleaned up by Using.
' Seeding happens in the prepare callback, before Start, because Form1 reads the database as it
' opens. Assertions then read Messages, the files in a folder, and EventsTrail counts from Events.
Imports System.IO
Imports System.Text.RegularExpressions

''' <summary>Backup and restore of Data.mdb.</summary>
Public Class BackupTests

    ''' <summary>
    ''' Keeps only file names of the backup form: "Data ", six digits, a space, four digits, AM or
    ''' PM, then ".bak".
    ''' </summary>
    Private Shared Function Backups(ByVal folder As String) As String()
        Return Directory.GetFiles(folder).Select(Function(f) Path.GetFileName(f)).Where(Function(n) Regex.IsMatch(n, "^Data \d{6} \d{4}[AP]M\.bak$")).ToArray()
    End Function

    ''' <summary>
    ''' The admin is added before Form1 reads the database, with the admin role only. AdminPage is
    ''' selected and pumped so its handlers run before a test fills its boxes.
    ''' </summary>
    Private Shared Function LogInAsAdministrator() As Program
        Dim program As New Program(Sub(p) p.AddUser("boss", "pass@word1", False, False, True))
        program.Start()
        program.LogIn("boss", "pass@word1")
        program.Form.Tab1.SelectTab(program.Form.AdminPage)
        program.Pump()
        Return program
    End Function

    <Fact>
    Public Sub BackupWritesTheDatabaseIntoTheChosenFolder()
        Using program = LogInAsAdministrator()
            Dim folder = Directory.CreateDirectory(Path.Combine(program.Folder, "backups")).FullName
            program.Form.BackupPathTBox.Text = folder
            ' Times are taken on both sides of the click, so the name still matches if the minute
            ' turns. A backup at 13:05 ends "1305PM.bak".
            Dim before = DateTime.Now
            program.Click(program.Form.BackupBtn)
            Assert.Contains("Backup created successfully !!", program.Messages)
            ' Named on the 24-hour clock, so that names sort by time.
            Assert.Contains(Backups(folder).Single(), {before, DateTime.Now}.Select(Function(t) "Data" & Format(t, " yyMMdd HHmmtt") & ".bak"))
            Assert.Equal(1L, program.Events("Backup created"))
        End Using
    End Sub

    <Fact>
    Public Sub TheBackupPathAndDaysAreKeptInTheSettings()
        Using program = LogInAsAdministrator()
            ' OnLostFocus, raised through reflection, runs the handler that stores each box. The
            ' newest Settings row then joins the two values as "3|" followed by the path.
            program.Form.BackupPathTBox.Text = "/srv/backups"
            program.Raise(program.Form.BackupPathTBox, "OnLostFocus", EventArgs.Empty)
            program.Form.AutoBackupTimeTBox.Text = "3"
            program.Raise(program.Form.AutoBackupTimeTBox, "OnLostFocus", EventArgs.Empty)
            Assert.Equal("3|/srv/backups", program.Query("SELECT AutoBackTime || '|' || BackupPath FROM Settings ORDER BY rowid DESC LIMIT 1"))

            ' Days out of range are stored as the box shows them once it is left.
            For Each typed In {"40000", "0.5"}
                ' LostFocus stores the text and Validating may then rewrite the box. The test
                ' fixes neither value, only that the stored days equal what the box shows.
                program.Form.AutoBackupTimeTBox.Text = typed
                program.Raise(program.Form.AutoBackupTimeTBox, "OnLostFocus", EventArgs.Empty)
                program.Raise(program.Form.AutoBackupTimeTBox, "OnValidating", New ComponentModel.CancelEventArgs())
                program.Pump()
                Assert.Equal(program.Form.AutoBackupTimeTBox.Text, CStr(program.Query("SELECT AutoBackTime FROM Settings ORDER BY rowid DESC LIMIT 1")))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub RestorePutsTheNewestBackupBackAndKeepsTheOldFile()
        Using program = LogInAsAdministrator()
            Dim folder = Directory.CreateDirectory(Path.Combine(program.Folder, "backups")).FullName
            ' The 1218PM copy holds the seeded full name, the 1305PM copy holds 'Old', and the
            ' live file holds 'Changed'. Reading 'Old' after the restore proves the newest-named
            ' backup was used.
            File.Copy(Path.Combine(program.Folder, "Data.mdb"), Path.Combine(folder, "Data 200101 1218PM.bak"))
            program.Query("UPDATE UserInfo SET UserFullName = 'Old' WHERE UsrName = 'boss'")
            File.Copy(Path.Combine(program.Folder, "Data.mdb"), Path.Combine(folder, "Data 200101 1305PM.bak"))
            program.Query("UPDATE UserInfo SET UserFullName = 'Changed' WHERE UsrName = 'boss'")

            program.Form.RestorePathTBox.Text = folder
            program.Click(program.Form.RestoreBtn)
            Assert.Contains("Backup restored successfully !!", program.Messages)
            Assert.Equal("Old", program.Query("SELECT UserFullName FROM UserInfo WHERE UsrName = 'boss'"))
            ' The replaced database is kept as OldData.bak.
            Assert.True(File.Exists(Path.Combine(program.Folder, "OldData.bak")))
        End Using
    End Sub

    <Fact>
    Public Sub RestoreFromAFolderWithoutBackupsKeepsTheDatabase()
        Using program = LogInAsAdministrator()
            program.Form.RestorePathTBox.Text = Directory.CreateDirectory(Path.Combine(program.Folder, "empty")).FullName
            program.Click(program.Form.RestoreBtn)
            Assert.Contains("Restore utility failed !!", program.Messages)
            Assert.Equal(1L, program.Events("Data restore failed"))
            ' The boss row still being present shows that Data.mdb was not replaced.
            Assert.Equal(1L, program.Query("SELECT COUNT(*) FROM UserInfo WHERE UsrName = 'boss'"))
        End Using
    End Sub

    <Fact>
    Public Sub AutoBackupRunsAtStartWhenItsDaysHavePassedUnlessItIsOff()
        ' Seven days since LastBackup make Start write one backup into the working folder and
        ' reset LastBackup to today, compared by date only.
        Using program As New Program(Sub(p) p.Query("UPDATE Settings SET LastBackup = ?", DateTime.Now.AddDays(-7)))
            program.Start()
            Assert.Single(Backups(program.Folder))
            Assert.Equal(1L, program.Events("Auto Backup created"))
            Assert.Equal(DateTime.Today, CDate(program.Query("SELECT LastBackup FROM Settings ORDER BY rowid DESC LIMIT 1")).Date)
        End Using
        ' Six days are too few with the shipped settings.
        Using program As New Program(Sub(p) p.Query("UPDATE Settings SET LastBackup = ?", DateTime.Now.AddDays(-6)))
            program.Start()
            Assert.Empty(Backups(program.Folder))
        End Using
        ' AutoBackTime 0 turns auto backup off even after seven days.
        Using program As New Program(Sub(p) p.Query("UPDATE Settings SET AutoBackTime = 0, LastBackup = ?", DateTime.Now.AddDays(-7)))
            program.Start()
            Assert.Empty(Backups(program.Folder))
        End Using
    End Sub
End Class
