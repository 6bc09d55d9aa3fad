Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.MainIcon = New System.Windows.Forms.ToolStripMenuItem
        Me.LoginToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MainCloseBtn = New System.Windows.Forms.ToolStripMenuItem
        Me.MainMinBtn = New System.Windows.Forms.ToolStripMenuItem
        Me.Tab1 = New System.Windows.Forms.TabControl
        Me.LoginPage = New System.Windows.Forms.TabPage
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.TopPageGB = New System.Windows.Forms.GroupBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.ForgotPasswordBtn = New System.Windows.Forms.CheckBox
        Me.UsernameEntry = New System.Windows.Forms.TextBox
        Me.ChangeMySettingsBtn = New System.Windows.Forms.Button
        Me.PasswordEntry = New System.Windows.Forms.MaskedTextBox
        Me.UsernameLabel = New System.Windows.Forms.Label
        Me.LoginBtn = New System.Windows.Forms.Button
        Me.PasswordLabel = New System.Windows.Forms.Label
        Me.MeasurementPage = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Sample = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BatchNoDGV = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.JobRefDGV = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TestDGV = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RecReadingNd = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RecReadingBrix = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RecReadingUser = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RecUserScaleName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RecTemp = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UserName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DateTimeDGV = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.InstruTagDGV = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ProdModel = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ProdSrNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ProdLocation = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me.ReadingsPanel = New System.Windows.Forms.GroupBox
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.UnitDisplay = New System.Windows.Forms.Label
        Me.ReadingDisplay = New System.Windows.Forms.Label
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.ReadingTemp = New System.Windows.Forms.Label
        Me.ReadingTime = New System.Windows.Forms.Label
        Me.ReadingDate = New System.Windows.Forms.Label
        Me.ReadingDateLabel = New System.Windows.Forms.Label
        Me.ReadingTempLabel = New System.Windows.Forms.Label
        Me.ReadingTimeLabel = New System.Windows.Forms.Label
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel
        Me.UnitSelectBrix = New System.Windows.Forms.RadioButton
        Me.UnitSelectNd = New System.Windows.Forms.RadioButton
        Me.SinglePrint = New System.Windows.Forms.Button
        Me.UnitSelectUser = New System.Windows.Forms.RadioButton
        Me.TestsSet = New System.Windows.Forms.GroupBox
        Me.TableLayoutPanel11 = New System.Windows.Forms.TableLayoutPanel
        Me.ScaleBtn = New System.Windows.Forms.Button
        Me.ZeroBtn = New System.Windows.Forms.Button
        Me.StartBtn = New System.Windows.Forms.Button
        Me.MeasureBtn = New System.Windows.Forms.Button
        Me.SelectInstrumentLabel = New System.Windows.Forms.Label
        Me.TestNameLabel = New System.Windows.Forms.Label
        Me.SelectInstrument = New System.Windows.Forms.ComboBox
        Me.TestNameEntry = New System.Windows.Forms.TextBox
        Me.SampleNameLbl = New System.Windows.Forms.Label
        Me.BatchNoLbl = New System.Windows.Forms.Label
        Me.JobRefLbl = New System.Windows.Forms.Label
        Me.SampleNameEntry = New System.Windows.Forms.TextBox
        Me.BatchNoEntry = New System.Windows.Forms.TextBox
        Me.JobRefEntry = New System.Windows.Forms.TextBox
        Me.ReviewPage = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel23 = New System.Windows.Forms.TableLayoutPanel
        Me.DataGridView4 = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn0 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Accept = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.TableLayoutPanel19 = New System.Windows.Forms.TableLayoutPanel
        Me.ReviewSinglePage = New System.Windows.Forms.Button
        Me.RejectBtn = New System.Windows.Forms.Button
        Me.AcceptBtn = New System.Windows.Forms.Button
        Me.SearchOperator = New System.Windows.Forms.ComboBox
        Me.EndDateTimePick = New System.Windows.Forms.DateTimePicker
        Me.SearchLocation = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.SearchTag = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.StartDateTimePick = New System.Windows.Forms.DateTimePicker
        Me.SearchSampleCBox = New System.Windows.Forms.ComboBox
        Me.SearchBatchCBox = New System.Windows.Forms.ComboBox
        Me.ReviewerPrint = New System.Windows.Forms.Button
        Me.SetPage = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel12 = New System.Windows.Forms.TableLayoutPanel
        Me.DataGridView3 = New System.Windows.Forms.DataGridView
        Me.ProdIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ProdTagDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ProdModelDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ProdSrNoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ProdLocationDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ProdCalDue = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ProdComPortDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ProdBaudrateDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ProdParityDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ProdDataBitsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ProdStopBitsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ProductSettingsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New LanteLin.DataSet1
        Me.TableLayoutPanel15 = New System.Windows.Forms.TableLayoutPanel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.TableLayoutPanel16 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel21 = New System.Windows.Forms.TableLayoutPanel
        Me.AddInstruBtn = New System.Windows.Forms.Button
        Me.TableLayoutPanel18 = New System.Windows.Forms.TableLayoutPanel
        Me.InstrumentDeleteBtn = New System.Windows.Forms.Button
        Me.InstrumentSaveBtn = New System.Windows.Forms.Button
        Me.SrNoTBox = New System.Windows.Forms.TextBox
        Me.ModelnameCBox = New System.Windows.Forms.ComboBox
        Me.InstrumentSrNoLbl = New System.Windows.Forms.Label
        Me.ModelNameLab = New System.Windows.Forms.Label
        Me.InstrumentTagLbl = New System.Windows.Forms.Label
        Me.TagCBox = New System.Windows.Forms.ComboBox
        Me.InstrumentLocationLbl = New System.Windows.Forms.Label
        Me.LocationTBox = New System.Windows.Forms.TextBox
        Me.CalDueDateLbl = New System.Windows.Forms.Label
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.TableLayoutPanel17 = New System.Windows.Forms.TableLayoutPanel
        Me.SetComPortLbl = New System.Windows.Forms.Label
        Me.SelectComPortCBox = New System.Windows.Forms.ComboBox
        Me.SetDatabitsCBox = New System.Windows.Forms.ComboBox
        Me.SetParityCBox = New System.Windows.Forms.ComboBox
        Me.SetDataBitsLbl = New System.Windows.Forms.Label
        Me.SetParityLbl = New System.Windows.Forms.Label
        Me.SetBaudrateLbl = New System.Windows.Forms.Label
        Me.SetBaudrateCBox = New System.Windows.Forms.ComboBox
        Me.SetStopbitsCBox = New System.Windows.Forms.ComboBox
        Me.SetStopBitsLbl = New System.Windows.Forms.Label
        Me.UserPage = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel
        Me.DataGridView2 = New System.Windows.Forms.DataGridView
        Me.UserInfoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel
        Me.PasswordResetAnsTBox = New System.Windows.Forms.TextBox
        Me.PasswordResetHintTBox = New System.Windows.Forms.TextBox
        Me.LocationEntry = New System.Windows.Forms.TextBox
        Me.FullNameEntry = New System.Windows.Forms.TextBox
        Me.UserConfirmPasswordTBox = New System.Windows.Forms.TextBox
        Me.UserPasswordTBox = New System.Windows.Forms.TextBox
        Me.UserNameCBox = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.TableLayoutPanel24 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel10 = New System.Windows.Forms.TableLayoutPanel
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel
        Me.UserSaveBtn = New System.Windows.Forms.Button
        Me.AddUserBtn = New System.Windows.Forms.Button
        Me.ClearFailedAtemptsRbtn = New System.Windows.Forms.CheckBox
        Me.RefreshDetails = New System.Windows.Forms.CheckBox
        Me.TableLayoutPanel13 = New System.Windows.Forms.TableLayoutPanel
        Me.PassRenewalTimeTBox = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.MinPassLengthTBox = New System.Windows.Forms.TextBox
        Me.AutoLogoutTimeTBox = New System.Windows.Forms.TextBox
        Me.AuditTrailPage = New System.Windows.Forms.TabPage
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.TableLayoutPanel26 = New System.Windows.Forms.TableLayoutPanel
        Me.DataGridView5 = New System.Windows.Forms.DataGridView
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EventOwnerDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EventNameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EventTimeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EventComment = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EventsTrailBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TableLayoutPanel27 = New System.Windows.Forms.TableLayoutPanel
        Me.AuditPrintBtn = New System.Windows.Forms.Button
        Me.AdminPage = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel29 = New System.Windows.Forms.TableLayoutPanel
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.TableLayoutPanel28 = New System.Windows.Forms.TableLayoutPanel
        Me.Label16 = New System.Windows.Forms.Label
        Me.BackupPathTBox = New System.Windows.Forms.TextBox
        Me.BrowseBakBtn = New System.Windows.Forms.Button
        Me.BackupBtn = New System.Windows.Forms.Button
        Me.Label17 = New System.Windows.Forms.Label
        Me.RestorePathTBox = New System.Windows.Forms.TextBox
        Me.RestoreBtn = New System.Windows.Forms.Button
        Me.BrowseResBtn = New System.Windows.Forms.Button
        Me.Label20 = New System.Windows.Forms.Label
        Me.AutoBackupTimeTBox = New System.Windows.Forms.TextBox
        Me.DataBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.LoginDisableTimer = New System.Windows.Forms.Timer(Me.components)
        Me.SDev = New System.IO.Ports.SerialPort(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SpecialTooltip = New System.Windows.Forms.ToolTip(Me.components)
        Me.MeasurementBtn = New System.Windows.Forms.Button
        Me.SearchBtn = New System.Windows.Forms.Button
        Me.InstrumentBtn = New System.Windows.Forms.Button
        Me.UserBtn = New System.Windows.Forms.Button
        Me.AuditBtn = New System.Windows.Forms.Button
        Me.BackupBtn1 = New System.Windows.Forms.Button
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.StatusUsername = New System.Windows.Forms.ToolStripStatusLabel
        Me.StatusInstrument = New System.Windows.Forms.ToolStripStatusLabel
        Me.StatusComPort = New System.Windows.Forms.ToolStripStatusLabel
        Me.TableLayoutPanel14 = New System.Windows.Forms.TableLayoutPanel
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.PrintDocument2 = New System.Drawing.Printing.PrintDocument
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.TableLayoutPanel20 = New System.Windows.Forms.TableLayoutPanel
        Me.FolderBrowser1 = New System.Windows.Forms.FolderBrowserDialog
        Me.PrintDocument3 = New System.Drawing.Printing.PrintDocument
        Me.IdleTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.LoginBtn1 = New System.Windows.Forms.Button
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.DataTableAdapter1 = New LanteLin.DataSet1TableAdapters.DataTableAdapter
        Me.ProductSettingsTableAdapter1 = New LanteLin.DataSet1TableAdapters.ProductSettingsTableAdapter
        Me.UserInfoTableAdapter1 = New LanteLin.DataSet1TableAdapters.UserInfoTableAdapter
        Me.EventsTrailTableAdapter1 = New LanteLin.DataSet1TableAdapters.EventsTrailTableAdapter
        Me.SettingsTableAdapter1 = New LanteLin.DataSet1TableAdapters.SettingsTableAdapter
        Me.PrintDocument4 = New System.Drawing.Printing.PrintDocument
        Me.SrNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UsrNameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UsrOperatorDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.UsrReviewerDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.UsrAdminDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.UsrFailedlAtemptsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UsrPasswordChange = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UserFullName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UserLocation = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UserChangePassword = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.UserPasswordExpiry = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UserMinimumChar = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UserLogoutTime = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MenuStrip1.SuspendLayout()
        Me.Tab1.SuspendLayout()
        Me.LoginPage.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopPageGB.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MeasurementPage.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.ReadingsPanel.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.TestsSet.SuspendLayout()
        Me.TableLayoutPanel11.SuspendLayout()
        Me.ReviewPage.SuspendLayout()
        Me.TableLayoutPanel23.SuspendLayout()
        CType(Me.DataGridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.TableLayoutPanel19.SuspendLayout()
        Me.SetPage.SuspendLayout()
        Me.TableLayoutPanel12.SuspendLayout()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProductSettingsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel15.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TableLayoutPanel16.SuspendLayout()
        Me.TableLayoutPanel21.SuspendLayout()
        Me.TableLayoutPanel18.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TableLayoutPanel17.SuspendLayout()
        Me.UserPage.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UserInfoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.TableLayoutPanel9.SuspendLayout()
        Me.TableLayoutPanel24.SuspendLayout()
        Me.TableLayoutPanel10.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.TableLayoutPanel13.SuspendLayout()
        Me.AuditTrailPage.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TableLayoutPanel26.SuspendLayout()
        CType(Me.DataGridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EventsTrailBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel27.SuspendLayout()
        Me.AdminPage.SuspendLayout()
        Me.TableLayoutPanel29.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TableLayoutPanel28.SuspendLayout()
        CType(Me.DataBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.TableLayoutPanel14.SuspendLayout()
        Me.TableLayoutPanel20.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Khaki
        Me.ImageList1.Images.SetKeyName(0, "0.JPG")
        Me.ImageList1.Images.SetKeyName(1, "1.jpg")
        Me.ImageList1.Images.SetKeyName(2, "2.jpg")
        Me.ImageList1.Images.SetKeyName(3, "5.jpg")
        Me.ImageList1.Images.SetKeyName(4, "4.jpg")
        Me.ImageList1.Images.SetKeyName(5, "3.jpg")
        Me.ImageList1.Images.SetKeyName(6, "6.jpg")
        Me.ImageList1.Images.SetKeyName(7, "0_2.JPG")
        Me.ImageList1.Images.SetKeyName(8, "1_2.jpg")
        Me.ImageList1.Images.SetKeyName(9, "2_2.jpg")
        Me.ImageList1.Images.SetKeyName(10, "5_2.jpg")
        Me.ImageList1.Images.SetKeyName(11, "4_2.jpg")
        Me.ImageList1.Images.SetKeyName(12, "3_2.jpg")
        Me.ImageList1.Images.SetKeyName(13, "6_2.jpg")
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.Black
        Me.MenuStrip1.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.GripMargin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MainIcon, Me.LoginToolStripMenuItem, Me.ExitToolStripMenuItem, Me.MainCloseBtn, Me.MainMinBtn})
        Me.MenuStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(7, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(1024, 46)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MainIcon
        '
        Me.MainIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MainIcon.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.MainIcon.Image = CType(resources.GetObject("MainIcon.Image"), System.Drawing.Image)
        Me.MainIcon.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MainIcon.ImageTransparentColor = System.Drawing.Color.Red
        Me.MainIcon.Name = "MainIcon"
        Me.MainIcon.Padding = New System.Windows.Forms.Padding(0)
        Me.MainIcon.Size = New System.Drawing.Size(46, 42)
        Me.MainIcon.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.MainIcon.ToolTipText = "About PELRITIA"
        '
        'LoginToolStripMenuItem
        '
        Me.LoginToolStripMenuItem.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoginToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.LoginToolStripMenuItem.Name = "LoginToolStripMenuItem"
        Me.LoginToolStripMenuItem.Size = New System.Drawing.Size(81, 42)
        Me.LoginToolStripMenuItem.Text = "&Log Out"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(49, 42)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'MainCloseBtn
        '
        Me.MainCloseBtn.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.MainCloseBtn.Font = New System.Drawing.Font("Webdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.MainCloseBtn.ForeColor = System.Drawing.Color.White
        Me.MainCloseBtn.Image = CType(resources.GetObject("MainCloseBtn.Image"), System.Drawing.Image)
        Me.MainCloseBtn.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MainCloseBtn.Name = "MainCloseBtn"
        Me.MainCloseBtn.Padding = New System.Windows.Forms.Padding(0)
        Me.MainCloseBtn.Size = New System.Drawing.Size(33, 42)
        Me.MainCloseBtn.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'MainMinBtn
        '
        Me.MainMinBtn.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.MainMinBtn.Font = New System.Drawing.Font("Webdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.MainMinBtn.ForeColor = System.Drawing.Color.White
        Me.MainMinBtn.Image = CType(resources.GetObject("MainMinBtn.Image"), System.Drawing.Image)
        Me.MainMinBtn.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MainMinBtn.Name = "MainMinBtn"
        Me.MainMinBtn.Padding = New System.Windows.Forms.Padding(0)
        Me.MainMinBtn.Size = New System.Drawing.Size(33, 42)
        Me.MainMinBtn.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'Tab1
        '
        Me.Tab1.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.Tab1.Controls.Add(Me.LoginPage)
        Me.Tab1.Controls.Add(Me.MeasurementPage)
        Me.Tab1.Controls.Add(Me.ReviewPage)
        Me.Tab1.Controls.Add(Me.SetPage)
        Me.Tab1.Controls.Add(Me.UserPage)
        Me.Tab1.Controls.Add(Me.AuditTrailPage)
        Me.Tab1.Controls.Add(Me.AdminPage)
        Me.Tab1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tab1.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.Tab1.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tab1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Tab1.ItemSize = New System.Drawing.Size(0, 1)
        Me.Tab1.Location = New System.Drawing.Point(0, 110)
        Me.Tab1.Margin = New System.Windows.Forms.Padding(0)
        Me.Tab1.Multiline = True
        Me.Tab1.Name = "Tab1"
        Me.Tab1.Padding = New System.Drawing.Point(0, 0)
        Me.Tab1.SelectedIndex = 0
        Me.Tab1.ShowToolTips = True
        Me.Tab1.Size = New System.Drawing.Size(1024, 629)
        Me.Tab1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab1.TabIndex = 1
        '
        'LoginPage
        '
        Me.LoginPage.BackColor = System.Drawing.Color.Black
        Me.LoginPage.BackgroundImage = CType(resources.GetObject("LoginPage.BackgroundImage"), System.Drawing.Image)
        Me.LoginPage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.LoginPage.Controls.Add(Me.PictureBox1)
        Me.LoginPage.Controls.Add(Me.TopPageGB)
        Me.LoginPage.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoginPage.ImageIndex = 0
        Me.LoginPage.Location = New System.Drawing.Point(4, 4)
        Me.LoginPage.Margin = New System.Windows.Forms.Padding(0)
        Me.LoginPage.Name = "LoginPage"
        Me.LoginPage.Size = New System.Drawing.Size(1016, 620)
        Me.LoginPage.TabIndex = 0
        Me.LoginPage.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.ErrorImage = Nothing
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(495, 79)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(395, 386)
        Me.PictureBox1.TabIndex = 7
        Me.PictureBox1.TabStop = False
        '
        'TopPageGB
        '
        Me.TopPageGB.BackColor = System.Drawing.Color.Transparent
        Me.TopPageGB.Controls.Add(Me.PictureBox2)
        Me.TopPageGB.Controls.Add(Me.ForgotPasswordBtn)
        Me.TopPageGB.Controls.Add(Me.UsernameEntry)
        Me.TopPageGB.Controls.Add(Me.ChangeMySettingsBtn)
        Me.TopPageGB.Controls.Add(Me.PasswordEntry)
        Me.TopPageGB.Controls.Add(Me.UsernameLabel)
        Me.TopPageGB.Controls.Add(Me.LoginBtn)
        Me.TopPageGB.Controls.Add(Me.PasswordLabel)
        Me.TopPageGB.ForeColor = System.Drawing.Color.White
        Me.TopPageGB.Location = New System.Drawing.Point(126, 70)
        Me.TopPageGB.Name = "TopPageGB"
        Me.TopPageGB.Size = New System.Drawing.Size(264, 378)
        Me.TopPageGB.TabIndex = 6
        Me.TopPageGB.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox2.Image = My.Resources.Resources.Lantelin_name
        Me.PictureBox2.Location = New System.Drawing.Point(17, 24)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(234, 46)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 7
        Me.PictureBox2.TabStop = False
        '
        'ForgotPasswordBtn
        '
        Me.ForgotPasswordBtn.AutoSize = True
        Me.ForgotPasswordBtn.Location = New System.Drawing.Point(48, 281)
        Me.ForgotPasswordBtn.Name = "ForgotPasswordBtn"
        Me.ForgotPasswordBtn.Size = New System.Drawing.Size(149, 24)
        Me.ForgotPasswordBtn.TabIndex = 6
        Me.ForgotPasswordBtn.Text = "Forgot Password"
        Me.SpecialTooltip.SetToolTip(Me.ForgotPasswordBtn, "Click if password is forgotten")
        Me.ForgotPasswordBtn.UseVisualStyleBackColor = True
        '
        'UsernameEntry
        '
        Me.UsernameEntry.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UsernameEntry.BackColor = System.Drawing.SystemColors.Window
        Me.UsernameEntry.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UsernameEntry.Font = New System.Drawing.Font("Book Antiqua", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UsernameEntry.Location = New System.Drawing.Point(40, 117)
        Me.UsernameEntry.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.UsernameEntry.MaxLength = 50
        Me.UsernameEntry.Name = "UsernameEntry"
        Me.UsernameEntry.Size = New System.Drawing.Size(177, 26)
        Me.UsernameEntry.TabIndex = 1
        Me.SpecialTooltip.SetToolTip(Me.UsernameEntry, "Enter Electronic Login Name here")
        '
        'ChangeMySettingsBtn
        '
        Me.ChangeMySettingsBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChangeMySettingsBtn.BackColor = System.Drawing.Color.Gainsboro
        Me.ChangeMySettingsBtn.Font = New System.Drawing.Font("Book Antiqua", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChangeMySettingsBtn.ForeColor = System.Drawing.Color.Black
        Me.ChangeMySettingsBtn.Location = New System.Drawing.Point(44, 314)
        Me.ChangeMySettingsBtn.Margin = New System.Windows.Forms.Padding(0)
        Me.ChangeMySettingsBtn.Name = "ChangeMySettingsBtn"
        Me.ChangeMySettingsBtn.Size = New System.Drawing.Size(166, 33)
        Me.ChangeMySettingsBtn.TabIndex = 5
        Me.ChangeMySettingsBtn.Text = "Change My Settings"
        Me.SpecialTooltip.SetToolTip(Me.ChangeMySettingsBtn, "Click here to change personal settings")
        Me.ChangeMySettingsBtn.UseVisualStyleBackColor = False
        '
        'PasswordEntry
        '
        Me.PasswordEntry.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PasswordEntry.AsciiOnly = True
        Me.PasswordEntry.BackColor = System.Drawing.Color.White
        Me.PasswordEntry.BeepOnError = True
        Me.PasswordEntry.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PasswordEntry.Font = New System.Drawing.Font("Book Antiqua", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PasswordEntry.Location = New System.Drawing.Point(40, 174)
        Me.PasswordEntry.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PasswordEntry.Name = "PasswordEntry"
        Me.PasswordEntry.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.PasswordEntry.Size = New System.Drawing.Size(177, 26)
        Me.PasswordEntry.TabIndex = 2
        Me.SpecialTooltip.SetToolTip(Me.PasswordEntry, "Enter password here & click Login")
        Me.PasswordEntry.UseSystemPasswordChar = True
        '
        'UsernameLabel
        '
        Me.UsernameLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UsernameLabel.AutoSize = True
        Me.UsernameLabel.BackColor = System.Drawing.Color.Transparent
        Me.UsernameLabel.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UsernameLabel.ForeColor = System.Drawing.Color.White
        Me.UsernameLabel.Location = New System.Drawing.Point(37, 92)
        Me.UsernameLabel.Name = "UsernameLabel"
        Me.UsernameLabel.Size = New System.Drawing.Size(152, 20)
        Me.UsernameLabel.TabIndex = 2
        Me.UsernameLabel.Text = "Electronic Signature"
        '
        'LoginBtn
        '
        Me.LoginBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LoginBtn.BackColor = System.Drawing.Color.Gainsboro
        Me.LoginBtn.Font = New System.Drawing.Font("Book Antiqua", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoginBtn.ForeColor = System.Drawing.Color.Black
        Me.LoginBtn.Location = New System.Drawing.Point(129, 216)
        Me.LoginBtn.Margin = New System.Windows.Forms.Padding(1)
        Me.LoginBtn.Name = "LoginBtn"
        Me.LoginBtn.Size = New System.Drawing.Size(88, 44)
        Me.LoginBtn.TabIndex = 3
        Me.LoginBtn.Text = "Login"
        Me.SpecialTooltip.SetToolTip(Me.LoginBtn, "Click here to login")
        Me.LoginBtn.UseVisualStyleBackColor = False
        '
        'PasswordLabel
        '
        Me.PasswordLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PasswordLabel.AutoSize = True
        Me.PasswordLabel.BackColor = System.Drawing.Color.Transparent
        Me.PasswordLabel.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PasswordLabel.ForeColor = System.Drawing.Color.White
        Me.PasswordLabel.Location = New System.Drawing.Point(37, 149)
        Me.PasswordLabel.Name = "PasswordLabel"
        Me.PasswordLabel.Size = New System.Drawing.Size(79, 20)
        Me.PasswordLabel.TabIndex = 3
        Me.PasswordLabel.Text = "Password"
        '
        'MeasurementPage
        '
        Me.MeasurementPage.BackColor = System.Drawing.Color.White
        Me.MeasurementPage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.MeasurementPage.Controls.Add(Me.TableLayoutPanel2)
        Me.MeasurementPage.ImageIndex = 1
        Me.MeasurementPage.Location = New System.Drawing.Point(4, 4)
        Me.MeasurementPage.Margin = New System.Windows.Forms.Padding(0)
        Me.MeasurementPage.Name = "MeasurementPage"
        Me.MeasurementPage.Size = New System.Drawing.Size(1016, 620)
        Me.MeasurementPage.TabIndex = 1
        Me.MeasurementPage.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.DataGridView1, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.SplitContainer3, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 42.85714!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 57.14286!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(1016, 620)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.DataGridView1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Sample, Me.BatchNoDGV, Me.JobRefDGV, Me.TestDGV, Me.RecReadingNd, Me.RecReadingBrix, Me.RecReadingUser, Me.RecUserScaleName, Me.RecTemp, Me.UserName, Me.DateTimeDGV, Me.InstruTagDGV, Me.ProdModel, Me.ProdSrNo, Me.ProdLocation})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(3, 268)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowTemplate.Height = 28
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Size = New System.Drawing.Size(1010, 349)
        Me.DataGridView1.TabIndex = 12
        Me.SpecialTooltip.SetToolTip(Me.DataGridView1, "Select rows & press Print  to get single page report")
        '
        'Sample
        '
        Me.Sample.HeaderText = "Sample"
        Me.Sample.Name = "Sample"
        Me.Sample.ReadOnly = True
        Me.Sample.ToolTipText = "Name of the sample under test"
        '
        'BatchNoDGV
        '
        Me.BatchNoDGV.HeaderText = "Batch No"
        Me.BatchNoDGV.Name = "BatchNoDGV"
        Me.BatchNoDGV.ReadOnly = True
        Me.BatchNoDGV.ToolTipText = "Batch number of sample under test"
        '
        'JobRefDGV
        '
        Me.JobRefDGV.HeaderText = "Job Ref"
        Me.JobRefDGV.Name = "JobRefDGV"
        Me.JobRefDGV.ReadOnly = True
        Me.JobRefDGV.ToolTipText = "Job reference of sample under test"
        '
        'TestDGV
        '
        Me.TestDGV.HeaderText = "Test"
        Me.TestDGV.Name = "TestDGV"
        Me.TestDGV.ReadOnly = True
        Me.TestDGV.ToolTipText = "Test name"
        '
        'RecReadingNd
        '
        Me.RecReadingNd.DataPropertyName = "RecReadingNd"
        Me.RecReadingNd.HeaderText = "nD"
        Me.RecReadingNd.Name = "RecReadingNd"
        Me.RecReadingNd.ReadOnly = True
        Me.RecReadingNd.ToolTipText = "Refractive index of the sample"
        '
        'RecReadingBrix
        '
        Me.RecReadingBrix.DataPropertyName = "RecReadingBrix"
        Me.RecReadingBrix.HeaderText = "Brix"
        Me.RecReadingBrix.Name = "RecReadingBrix"
        Me.RecReadingBrix.ReadOnly = True
        Me.RecReadingBrix.ToolTipText = "Brix value of sample"
        '
        'RecReadingUser
        '
        Me.RecReadingUser.DataPropertyName = "RecReadingUser"
        Me.RecReadingUser.HeaderText = "Reading User Scale"
        Me.RecReadingUser.Name = "RecReadingUser"
        Me.RecReadingUser.ReadOnly = True
        Me.RecReadingUser.ToolTipText = "Reading in user scale"
        '
        'RecUserScaleName
        '
        Me.RecUserScaleName.DataPropertyName = "RecUserScaleName"
        Me.RecUserScaleName.HeaderText = "User Scale"
        Me.RecUserScaleName.Name = "RecUserScaleName"
        Me.RecUserScaleName.ReadOnly = True
        Me.RecUserScaleName.ToolTipText = "User scale name"
        '
        'RecTemp
        '
        Me.RecTemp.DataPropertyName = "RecTemp"
        Me.RecTemp.HeaderText = "Temperature"
        Me.RecTemp.Name = "RecTemp"
        Me.RecTemp.ReadOnly = True
        Me.RecTemp.ToolTipText = "Temperature of sample while measuring"
        '
        'UserName
        '
        Me.UserName.DataPropertyName = "UserName"
        Me.UserName.HeaderText = "Operator"
        Me.UserName.Name = "UserName"
        Me.UserName.ReadOnly = True
        Me.UserName.ToolTipText = "Name of the operator"
        '
        'DateTimeDGV
        '
        Me.DateTimeDGV.HeaderText = "Date Time"
        Me.DateTimeDGV.Name = "DateTimeDGV"
        Me.DateTimeDGV.ReadOnly = True
        Me.DateTimeDGV.ToolTipText = "Date and time of the measurement"
        '
        'InstruTagDGV
        '
        Me.InstruTagDGV.HeaderText = "M/c Tag"
        Me.InstruTagDGV.Name = "InstruTagDGV"
        Me.InstruTagDGV.ReadOnly = True
        Me.InstruTagDGV.ToolTipText = "Measuring instrument identification number"
        '
        'ProdModel
        '
        Me.ProdModel.DataPropertyName = "ProdModel"
        Me.ProdModel.HeaderText = "M/c Model"
        Me.ProdModel.Name = "ProdModel"
        Me.ProdModel.ReadOnly = True
        Me.ProdModel.ToolTipText = "Model number of measuring instrument"
        '
        'ProdSrNo
        '
        Me.ProdSrNo.DataPropertyName = "ProdSrNo"
        Me.ProdSrNo.HeaderText = "M/c S. No"
        Me.ProdSrNo.Name = "ProdSrNo"
        Me.ProdSrNo.ReadOnly = True
        Me.ProdSrNo.ToolTipText = "Serial number of measuring instrument"
        '
        'ProdLocation
        '
        Me.ProdLocation.DataPropertyName = "ProdLocation"
        Me.ProdLocation.HeaderText = "M/c Location"
        Me.ProdLocation.Name = "ProdLocation"
        Me.ProdLocation.ReadOnly = True
        Me.ProdLocation.ToolTipText = "Location where the measuring instrument is kept"
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer3.Name = "SplitContainer3"
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.ReadingsPanel)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.TestsSet)
        Me.SplitContainer3.Size = New System.Drawing.Size(1010, 259)
        Me.SplitContainer3.SplitterDistance = 527
        Me.SplitContainer3.TabIndex = 1
        '
        'ReadingsPanel
        '
        Me.ReadingsPanel.BackColor = System.Drawing.Color.Transparent
        Me.ReadingsPanel.Controls.Add(Me.TableLayoutPanel4)
        Me.ReadingsPanel.Controls.Add(Me.TableLayoutPanel3)
        Me.ReadingsPanel.Controls.Add(Me.TableLayoutPanel5)
        Me.ReadingsPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReadingsPanel.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReadingsPanel.Location = New System.Drawing.Point(0, 0)
        Me.ReadingsPanel.Margin = New System.Windows.Forms.Padding(15)
        Me.ReadingsPanel.Name = "ReadingsPanel"
        Me.ReadingsPanel.Size = New System.Drawing.Size(527, 259)
        Me.ReadingsPanel.TabIndex = 0
        Me.ReadingsPanel.TabStop = False
        Me.ReadingsPanel.Text = "Measurement"
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 66.66666!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel4.Controls.Add(Me.UnitDisplay, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.ReadingDisplay, 0, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 79)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(521, 132)
        Me.TableLayoutPanel4.TabIndex = 19
        '
        'UnitDisplay
        '
        Me.UnitDisplay.AutoSize = True
        Me.UnitDisplay.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UnitDisplay.Font = New System.Drawing.Font("Book Antiqua", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UnitDisplay.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.UnitDisplay.Location = New System.Drawing.Point(350, 0)
        Me.UnitDisplay.Name = "UnitDisplay"
        Me.UnitDisplay.Size = New System.Drawing.Size(168, 132)
        Me.UnitDisplay.TabIndex = 19
        Me.UnitDisplay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SpecialTooltip.SetToolTip(Me.UnitDisplay, "Unit")
        '
        'ReadingDisplay
        '
        Me.ReadingDisplay.AutoSize = True
        Me.ReadingDisplay.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReadingDisplay.Font = New System.Drawing.Font("Book Antiqua", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReadingDisplay.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ReadingDisplay.Location = New System.Drawing.Point(3, 0)
        Me.ReadingDisplay.Name = "ReadingDisplay"
        Me.ReadingDisplay.Size = New System.Drawing.Size(341, 132)
        Me.ReadingDisplay.TabIndex = 18
        Me.ReadingDisplay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SpecialTooltip.SetToolTip(Me.ReadingDisplay, "Measurement value")
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 3
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel3.Controls.Add(Me.ReadingTemp, 2, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.ReadingTime, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.ReadingDate, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.ReadingDateLabel, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.ReadingTempLabel, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.ReadingTimeLabel, 1, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel3.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 23)
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(5)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.Padding = New System.Windows.Forms.Padding(5)
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(521, 56)
        Me.TableLayoutPanel3.TabIndex = 15
        '
        'ReadingTemp
        '
        Me.ReadingTemp.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReadingTemp.AutoSize = True
        Me.ReadingTemp.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReadingTemp.ForeColor = System.Drawing.SystemColors.Desktop
        Me.ReadingTemp.Location = New System.Drawing.Point(348, 29)
        Me.ReadingTemp.Name = "ReadingTemp"
        Me.ReadingTemp.Size = New System.Drawing.Size(165, 20)
        Me.ReadingTemp.TabIndex = 17
        Me.ReadingTemp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SpecialTooltip.SetToolTip(Me.ReadingTemp, "Temperature of the measurement")
        '
        'ReadingTime
        '
        Me.ReadingTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReadingTime.AutoSize = True
        Me.ReadingTime.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReadingTime.ForeColor = System.Drawing.SystemColors.Desktop
        Me.ReadingTime.Location = New System.Drawing.Point(178, 29)
        Me.ReadingTime.Name = "ReadingTime"
        Me.ReadingTime.Size = New System.Drawing.Size(164, 20)
        Me.ReadingTime.TabIndex = 16
        Me.ReadingTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SpecialTooltip.SetToolTip(Me.ReadingTime, "Time of the measurement")
        '
        'ReadingDate
        '
        Me.ReadingDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReadingDate.AutoSize = True
        Me.ReadingDate.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReadingDate.ForeColor = System.Drawing.SystemColors.Desktop
        Me.ReadingDate.Location = New System.Drawing.Point(8, 29)
        Me.ReadingDate.Name = "ReadingDate"
        Me.ReadingDate.Size = New System.Drawing.Size(164, 20)
        Me.ReadingDate.TabIndex = 15
        Me.ReadingDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SpecialTooltip.SetToolTip(Me.ReadingDate, "Date of the measurement")
        '
        'ReadingDateLabel
        '
        Me.ReadingDateLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReadingDateLabel.AutoSize = True
        Me.ReadingDateLabel.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReadingDateLabel.Location = New System.Drawing.Point(8, 6)
        Me.ReadingDateLabel.Name = "ReadingDateLabel"
        InitializeMeasurementReviewLayout()
        InitializeInstrumentUserLayout()
        InitializeAuditAdminLayout()
        InitializeFormLayout()
    End Sub

End Class
