Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents LocationEntry As System.Windows.Forms.TextBox
    Friend WithEvents FullNameEntry As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel10 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents PasswordResetAnsTBox As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents PasswordResetHintTBox As System.Windows.Forms.TextBox
    Friend WithEvents FolderBrowser1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents SearchSampleCBox As System.Windows.Forms.ComboBox
    Friend WithEvents PrintDocument3 As System.Drawing.Printing.PrintDocument
    Friend WithEvents ReviewerPrint As System.Windows.Forms.Button
    Friend WithEvents SearchBatchCBox As System.Windows.Forms.ComboBox
    Friend WithEvents IdleTimer As System.Windows.Forms.Timer
    Friend WithEvents AdminPage As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel29 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel28 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents BackupPathTBox As System.Windows.Forms.TextBox
    Friend WithEvents BrowseBakBtn As System.Windows.Forms.Button
    Friend WithEvents BackupBtn As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents RestorePathTBox As System.Windows.Forms.TextBox
    Friend WithEvents RestoreBtn As System.Windows.Forms.Button
    Friend WithEvents BrowseResBtn As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel26 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents DataGridView5 As System.Windows.Forms.DataGridView
    Friend WithEvents TableLayoutPanel27 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EventOwnerDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EventNameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EventTimeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EventComment As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ChangeMySettingsBtn As System.Windows.Forms.Button
    Friend WithEvents SettingsTableAdapter1 As LanteLin.DataSet1TableAdapters.SettingsTableAdapter
    Friend WithEvents TableLayoutPanel8 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents UserSaveBtn As System.Windows.Forms.Button
    Friend WithEvents AddUserBtn As System.Windows.Forms.Button
    Friend WithEvents ClearFailedAtemptsRbtn As System.Windows.Forms.CheckBox
    Friend WithEvents RefreshDetails As System.Windows.Forms.CheckBox
    Friend WithEvents TableLayoutPanel13 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents PassRenewalTimeTBox As System.Windows.Forms.TextBox
    Friend WithEvents MinPassLengthTBox As System.Windows.Forms.TextBox
    Friend WithEvents AutoLogoutTimeTBox As System.Windows.Forms.TextBox
    Friend WithEvents AuditPrintBtn As System.Windows.Forms.Button
    Friend WithEvents RejectBtn As System.Windows.Forms.Button
    Friend WithEvents AcceptBtn As System.Windows.Forms.Button
    Friend WithEvents CalDueDateLbl As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TopPageGB As System.Windows.Forms.GroupBox

    Sub New()
        iLogOffTime = 100
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Friend WithEvents ForgotPasswordBtn As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LoginBtn1 As System.Windows.Forms.Button
    Friend WithEvents BackupBtn1 As System.Windows.Forms.Button
    Friend WithEvents AuditBtn As System.Windows.Forms.Button
    Friend WithEvents UserBtn As System.Windows.Forms.Button
    Friend WithEvents InstrumentBtn As System.Windows.Forms.Button
    Friend WithEvents SearchBtn As System.Windows.Forms.Button
End Class
