Imports System.Data.SqlClient
Imports System.IO
Imports System.Data.OleDb
Imports System.Security.Cryptography
Imports System.ComponentModel
Imports System.Xml.XPath

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeAuditAdminLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TableLayoutPanel8.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 1
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(496, 53)
        Me.TableLayoutPanel8.TabIndex = 23
        '
        'UserSaveBtn
        '
        Me.UserSaveBtn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserSaveBtn.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserSaveBtn.Location = New System.Drawing.Point(251, 3)
        Me.UserSaveBtn.Name = "UserSaveBtn"
        Me.UserSaveBtn.Size = New System.Drawing.Size(242, 47)
        Me.UserSaveBtn.TabIndex = 17
        Me.UserSaveBtn.Text = "Save"
        Me.SpecialTooltip.SetToolTip(Me.UserSaveBtn, "Save changes in existing user")
        Me.UserSaveBtn.UseVisualStyleBackColor = True
        '
        'AddUserBtn
        '
        Me.AddUserBtn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AddUserBtn.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddUserBtn.Location = New System.Drawing.Point(3, 3)
        Me.AddUserBtn.Name = "AddUserBtn"
        Me.AddUserBtn.Size = New System.Drawing.Size(242, 47)
        Me.AddUserBtn.TabIndex = 16
        Me.AddUserBtn.Text = "Add"
        Me.SpecialTooltip.SetToolTip(Me.AddUserBtn, "Add new user")
        Me.AddUserBtn.UseVisualStyleBackColor = True
        '
        'ClearFailedAtemptsRbtn
        '
        Me.ClearFailedAtemptsRbtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ClearFailedAtemptsRbtn.AutoSize = True
        Me.ClearFailedAtemptsRbtn.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClearFailedAtemptsRbtn.Location = New System.Drawing.Point(40, 222)
        Me.ClearFailedAtemptsRbtn.Margin = New System.Windows.Forms.Padding(40, 3, 3, 3)
        Me.ClearFailedAtemptsRbtn.Name = "ClearFailedAtemptsRbtn"
        Me.ClearFailedAtemptsRbtn.Size = New System.Drawing.Size(453, 24)
        Me.ClearFailedAtemptsRbtn.TabIndex = 14
        Me.ClearFailedAtemptsRbtn.Text = "Clear Failed Attempts"
        Me.SpecialTooltip.SetToolTip(Me.ClearFailedAtemptsRbtn, "Reset counter of unsuccessful logins")
        Me.ClearFailedAtemptsRbtn.UseVisualStyleBackColor = True
        '
        'RefreshDetails
        '
        Me.RefreshDetails.AutoSize = True
        Me.RefreshDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RefreshDetails.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RefreshDetails.Location = New System.Drawing.Point(40, 263)
        Me.RefreshDetails.Margin = New System.Windows.Forms.Padding(40, 3, 3, 3)
        Me.RefreshDetails.Name = "RefreshDetails"
        Me.RefreshDetails.Size = New System.Drawing.Size(453, 46)
        Me.RefreshDetails.TabIndex = 15
        Me.RefreshDetails.Text = "Change Details On Next Login"
        Me.SpecialTooltip.SetToolTip(Me.RefreshDetails, "Opens personal settings page on next login")
        Me.RefreshDetails.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel13
        '
        Me.TableLayoutPanel13.ColumnCount = 2
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 55.0!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 45.0!))
        Me.TableLayoutPanel13.Controls.Add(Me.PassRenewalTimeTBox, 1, 0)
        Me.TableLayoutPanel13.Controls.Add(Me.Label19, 0, 2)
        Me.TableLayoutPanel13.Controls.Add(Me.Label11, 0, 0)
        Me.TableLayoutPanel13.Controls.Add(Me.Label18, 0, 1)
        Me.TableLayoutPanel13.Controls.Add(Me.MinPassLengthTBox, 1, 1)
        Me.TableLayoutPanel13.Controls.Add(Me.AutoLogoutTimeTBox, 1, 2)
        Me.TableLayoutPanel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel13.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel13.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel13.Name = "TableLayoutPanel13"
        Me.TableLayoutPanel13.RowCount = 3
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel13.Size = New System.Drawing.Size(496, 156)
        Me.TableLayoutPanel13.TabIndex = 26
        '
        'PassRenewalTimeTBox
        '
        Me.PassRenewalTimeTBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PassRenewalTimeTBox.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PassRenewalTimeTBox.Location = New System.Drawing.Point(275, 12)
        Me.PassRenewalTimeTBox.Name = "PassRenewalTimeTBox"
        Me.PassRenewalTimeTBox.Size = New System.Drawing.Size(218, 27)
        Me.PassRenewalTimeTBox.TabIndex = 8
        Me.SpecialTooltip.SetToolTip(Me.PassRenewalTimeTBox, "After these many days the password expires")
        '
        'Label19
        '
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(3, 120)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(266, 20)
        Me.Label19.TabIndex = 4
        Me.Label19.Text = "Auto Logout Time (Minutes)"
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(3, 16)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(266, 20)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "Password Renewal Time (Days)"
        '
        'Label18
        '
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(3, 58)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(266, 40)
        Me.Label18.TabIndex = 3
        Me.Label18.Text = "Minimum Password Length (Characters)"
        '
        'MinPassLengthTBox
        '
        Me.MinPassLengthTBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MinPassLengthTBox.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinPassLengthTBox.Location = New System.Drawing.Point(275, 64)
        Me.MinPassLengthTBox.Name = "MinPassLengthTBox"
        Me.MinPassLengthTBox.Size = New System.Drawing.Size(218, 27)
        Me.MinPassLengthTBox.TabIndex = 9
        Me.SpecialTooltip.SetToolTip(Me.MinPassLengthTBox, "Minimum number of password characters")
        '
        'AutoLogoutTimeTBox
        '
        Me.AutoLogoutTimeTBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AutoLogoutTimeTBox.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoLogoutTimeTBox.Location = New System.Drawing.Point(275, 116)
        Me.AutoLogoutTimeTBox.Name = "AutoLogoutTimeTBox"
        Me.AutoLogoutTimeTBox.Size = New System.Drawing.Size(218, 27)
        Me.AutoLogoutTimeTBox.TabIndex = 10
        Me.SpecialTooltip.SetToolTip(Me.AutoLogoutTimeTBox, "After these many minutes of idle state, software logs off automatically")
        '
        'AuditTrailPage
        '
        Me.AuditTrailPage.BackColor = System.Drawing.SystemColors.Window
        Me.AuditTrailPage.Controls.Add(Me.GroupBox5)
        Me.AuditTrailPage.ImageIndex = 5
        Me.AuditTrailPage.Location = New System.Drawing.Point(4, 4)
        Me.AuditTrailPage.Margin = New System.Windows.Forms.Padding(0)
        Me.AuditTrailPage.Name = "AuditTrailPage"
        Me.AuditTrailPage.Size = New System.Drawing.Size(1016, 620)
        Me.AuditTrailPage.TabIndex = 5
        Me.AuditTrailPage.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.TableLayoutPanel26)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox5.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(1016, 620)
        Me.GroupBox5.TabIndex = 6
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Audit Trail"
        '
        'TableLayoutPanel26
        '
        Me.TableLayoutPanel26.ColumnCount = 1
        Me.TableLayoutPanel26.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel26.Controls.Add(Me.DataGridView5, 0, 1)
        Me.TableLayoutPanel26.Controls.Add(Me.TableLayoutPanel27, 0, 0)
        Me.TableLayoutPanel26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel26.Location = New System.Drawing.Point(3, 23)
        Me.TableLayoutPanel26.Name = "TableLayoutPanel26"
        Me.TableLayoutPanel26.RowCount = 2
        Me.TableLayoutPanel26.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel26.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 90.0!))
        Me.TableLayoutPanel26.Size = New System.Drawing.Size(1010, 594)
        Me.TableLayoutPanel26.TabIndex = 4
        '
        'DataGridView5
        '
        Me.DataGridView5.AllowUserToAddRows = False
        Me.DataGridView5.AllowUserToDeleteRows = False
        Me.DataGridView5.AllowUserToOrderColumns = True
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridView5.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView5.AutoGenerateColumns = False
        Me.DataGridView5.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView5.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {CType(Me.Column1, System.Windows.Forms.DataGridViewColumn), CType(Me.EventOwnerDataGridViewTextBoxColumn, System.Windows.Forms.DataGridViewColumn), CType(Me.EventNameDataGridViewTextBoxColumn, System.Windows.Forms.DataGridViewColumn), CType(Me.EventTimeDataGridViewTextBoxColumn, System.Windows.Forms.DataGridViewColumn), CType(Me.EventComment, System.Windows.Forms.DataGridViewColumn)})
        Me.DataGridView5.DataSource = Me.EventsTrailBindingSource
        Me.DataGridView5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView5.Location = New System.Drawing.Point(3, 62)
        Me.DataGridView5.Name = "DataGridView5"
        Me.DataGridView5.RowTemplate.Height = 28
        Me.DataGridView5.ReadOnly = True
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridView5.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView5.Size = New System.Drawing.Size(1004, 529)
        Me.DataGridView5.TabIndex = 2
        '
        'Column1
        '
        Me.Column1.DataPropertyName = "EventId"
        Me.Column1.Frozen = True
        Me.Column1.HeaderText = "Event ID"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'EventOwnerDataGridViewTextBoxColumn
        '
        Me.EventOwnerDataGridViewTextBoxColumn.DataPropertyName = "EventOwner"
        Me.EventOwnerDataGridViewTextBoxColumn.Frozen = True
        Me.EventOwnerDataGridViewTextBoxColumn.HeaderText = "Operator"
        Me.EventOwnerDataGridViewTextBoxColumn.Name = "EventOwnerDataGridViewTextBoxColumn"
        Me.EventOwnerDataGridViewTextBoxColumn.ReadOnly = True
        '
        'EventNameDataGridViewTextBoxColumn
        '
        Me.EventNameDataGridViewTextBoxColumn.DataPropertyName = "EventName"
        Me.EventNameDataGridViewTextBoxColumn.Frozen = True
        Me.EventNameDataGridViewTextBoxColumn.HeaderText = "Event"
        Me.EventNameDataGridViewTextBoxColumn.Name = "EventNameDataGridViewTextBoxColumn"
        Me.EventNameDataGridViewTextBoxColumn.ReadOnly = True
        '
        'EventTimeDataGridViewTextBoxColumn
        '
        Me.EventTimeDataGridViewTextBoxColumn.DataPropertyName = "EventTime"
        Me.EventTimeDataGridViewTextBoxColumn.Frozen = True
        Me.EventTimeDataGridViewTextBoxColumn.HeaderText = "Date Time"
        Me.EventTimeDataGridViewTextBoxColumn.Name = "EventTimeDataGridViewTextBoxColumn"
        Me.EventTimeDataGridViewTextBoxColumn.ReadOnly = True
        '
        'EventComment
        '
        Me.EventComment.DataPropertyName = "EventComment"
        Me.EventComment.Frozen = True
        Me.EventComment.HeaderText = "Comment"
        Me.EventComment.Name = "EventComment"
        Me.EventComment.ReadOnly = True
        '
        'EventsTrailBindingSource
        '
        Me.EventsTrailBindingSource.DataMember = "EventsTrail"
        Me.EventsTrailBindingSource.DataSource = Me.DataSet1BindingSource
        '
        'TableLayoutPanel27
        '
        Me.TableLayoutPanel27.ColumnCount = 5
        Me.TableLayoutPanel27.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel27.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel27.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel27.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel27.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel27.Controls.Add(Me.AuditPrintBtn, 4, 0)
        Me.TableLayoutPanel27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel27.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel27.Name = "TableLayoutPanel27"
        Me.TableLayoutPanel27.RowCount = 1
        Me.TableLayoutPanel27.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel27.Size = New System.Drawing.Size(1004, 53)
        Me.TableLayoutPanel27.TabIndex = 5
        '
        'AuditPrintBtn
        '
        Me.AuditPrintBtn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AuditPrintBtn.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AuditPrintBtn.Location = New System.Drawing.Point(803, 3)
        Me.AuditPrintBtn.Name = "AuditPrintBtn"
        Me.AuditPrintBtn.Size = New System.Drawing.Size(198, 47)
        Me.AuditPrintBtn.TabIndex = 1
        Me.AuditPrintBtn.Text = "Print"
        Me.SpecialTooltip.SetToolTip(Me.AuditPrintBtn, "Print selected lines of audit trail")
        Me.AuditPrintBtn.UseVisualStyleBackColor = True
        '
        'AdminPage
        '
        Me.AdminPage.BackColor = System.Drawing.SystemColors.Window
        Me.AdminPage.Controls.Add(Me.TableLayoutPanel29)
        Me.AdminPage.ImageIndex = 6
        Me.AdminPage.Location = New System.Drawing.Point(4, 4)
        Me.AdminPage.Margin = New System.Windows.Forms.Padding(0)
        Me.AdminPage.Name = "AdminPage"
        Me.AdminPage.Size = New System.Drawing.Size(1016, 620)
        Me.AdminPage.TabIndex = 6
        Me.AdminPage.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel29
        '
        Me.TableLayoutPanel29.ColumnCount = 1
        Me.TableLayoutPanel29.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel29.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel29.Controls.Add(Me.GroupBox6, 0, 0)
        Me.TableLayoutPanel29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel29.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel29.Name = "TableLayoutPanel29"
        Me.TableLayoutPanel29.RowCount = 1
        Me.TableLayoutPanel29.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel29.Size = New System.Drawing.Size(1016, 620)
        Me.TableLayoutPanel29.TabIndex = 0
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.TableLayoutPanel28)
        Me.GroupBox6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox6.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(1010, 614)
        Me.GroupBox6.TabIndex = 7
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Backup && Restore"
        '
        'TableLayoutPanel28
        '
        Me.TableLayoutPanel28.ColumnCount = 3
        Me.TableLayoutPanel28.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel28.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.TableLayoutPanel28.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel28.Controls.Add(Me.Label16, 0, 0)
        Me.TableLayoutPanel28.Controls.Add(Me.BackupPathTBox, 1, 0)
        Me.TableLayoutPanel28.Controls.Add(Me.BrowseBakBtn, 2, 0)
        Me.TableLayoutPanel28.Controls.Add(Me.BackupBtn, 2, 1)
        Me.TableLayoutPanel28.Controls.Add(Me.Label17, 0, 3)
        Me.TableLayoutPanel28.Controls.Add(Me.RestorePathTBox, 1, 3)
        Me.TableLayoutPanel28.Controls.Add(Me.RestoreBtn, 2, 4)
        Me.TableLayoutPanel28.Controls.Add(Me.BrowseResBtn, 2, 3)
        Me.TableLayoutPanel28.Controls.Add(Me.Label20, 0, 6)
        Me.TableLayoutPanel28.Controls.Add(Me.AutoBackupTimeTBox, 1, 6)
        Me.TableLayoutPanel28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel28.Location = New System.Drawing.Point(3, 23)
        Me.TableLayoutPanel28.Name = "TableLayoutPanel28"
        Me.TableLayoutPanel28.Padding = New System.Windows.Forms.Padding(3)
        Me.TableLayoutPanel28.RowCount = 12
        Me.TableLayoutPanel28.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333335!))
        Me.TableLayoutPanel28.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333335!))
        Me.TableLayoutPanel28.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333335!))
        Me.TableLayoutPanel28.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333335!))
        Me.TableLayoutPanel28.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333335!))
        Me.TableLayoutPanel28.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333335!))
        Me.TableLayoutPanel28.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333335!))
        Me.TableLayoutPanel28.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333335!))
        Me.TableLayoutPanel28.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333335!))
        Me.TableLayoutPanel28.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333335!))
        Me.TableLayoutPanel28.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333335!))
        Me.TableLayoutPanel28.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333335!))
        Me.TableLayoutPanel28.Size = New System.Drawing.Size(1004, 588)
        Me.TableLayoutPanel28.TabIndex = 8
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(6, 17)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(243, 20)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Backup To"
        '
        'BackupPathTBox
        '
        Me.BackupPathTBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BackupPathTBox.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackupPathTBox.Location = New System.Drawing.Point(255, 13)
        Me.BackupPathTBox.Name = "BackupPathTBox"
        Me.BackupPathTBox.Size = New System.Drawing.Size(592, 27)
        Me.BackupPathTBox.TabIndex = 1
        Me.SpecialTooltip.SetToolTip(Me.BackupPathTBox, "Path / Directory where the backup should be placed")
        '
        'BrowseBakBtn
        '
        Me.BrowseBakBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BrowseBakBtn.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BrowseBakBtn.Location = New System.Drawing.Point(860, 14)
        Me.BrowseBakBtn.Margin = New System.Windows.Forms.Padding(10, 3, 10, 3)
        Me.BrowseBakBtn.Name = "BrowseBakBtn"
        Me.HelpProvider1.SetShowHelp(Me.BrowseBakBtn, True)
        Me.BrowseBakBtn.Size = New System.Drawing.Size(131, 25)
        Me.BrowseBakBtn.TabIndex = 2
        Me.BrowseBakBtn.Text = "Browse"
        Me.SpecialTooltip.SetToolTip(Me.BrowseBakBtn, "Select directory")
        Me.BrowseBakBtn.UseVisualStyleBackColor = True
        '
        'BackupBtn
        '
        Me.BackupBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BackupBtn.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackupBtn.Location = New System.Drawing.Point(860, 62)
        Me.BackupBtn.Margin = New System.Windows.Forms.Padding(10, 3, 10, 3)
        Me.BackupBtn.Name = "BackupBtn"
        Me.BackupBtn.Size = New System.Drawing.Size(131, 25)
        Me.BackupBtn.TabIndex = 3
        Me.BackupBtn.Text = "Backup"
        Me.SpecialTooltip.SetToolTip(Me.BackupBtn, "Press to backup data file to location mentioned above")
        Me.BackupBtn.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(6, 161)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(243, 20)
        Me.Label17.TabIndex = 3
        Me.Label17.Text = "Restore From"
        '
        'RestorePathTBox
        '
        Me.RestorePathTBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RestorePathTBox.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RestorePathTBox.Location = New System.Drawing.Point(255, 157)
        Me.RestorePathTBox.Name = "RestorePathTBox"
        Me.RestorePathTBox.Size = New System.Drawing.Size(592, 27)
        Me.RestorePathTBox.TabIndex = 4
        Me.SpecialTooltip.SetToolTip(Me.RestorePathTBox, "Path / Directory from which the latest data file is loaded")
        '
        'RestoreBtn
        '
        Me.RestoreBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RestoreBtn.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RestoreBtn.Location = New System.Drawing.Point(860, 206)
        Me.RestoreBtn.Margin = New System.Windows.Forms.Padding(10, 3, 10, 3)
        Me.RestoreBtn.Name = "RestoreBtn"
        Me.RestoreBtn.Size = New System.Drawing.Size(131, 25)
        Me.RestoreBtn.TabIndex = 6
        Me.RestoreBtn.Text = "Restore"
        Me.SpecialTooltip.SetToolTip(Me.RestoreBtn, "Press to restore from location given above")
        Me.RestoreBtn.UseVisualStyleBackColor = True
        '
        'BrowseResBtn
        '
        Me.BrowseResBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BrowseResBtn.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BrowseResBtn.Location = New System.Drawing.Point(860, 158)
        Me.BrowseResBtn.Margin = New System.Windows.Forms.Padding(10, 3, 10, 3)
        Me.BrowseResBtn.Name = "BrowseResBtn"
        Me.BrowseResBtn.Size = New System.Drawing.Size(131, 25)
        Me.BrowseResBtn.TabIndex = 5
        Me.BrowseResBtn.Text = "Browse"
        Me.SpecialTooltip.SetToolTip(Me.BrowseResBtn, "Select directory")
        Me.BrowseResBtn.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(6, 305)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(243, 20)
        Me.Label20.TabIndex = 7
        Me.Label20.Text = "Auto Backup Time In Days:"
        '
        'AutoBackupTimeTBox
        '
        Me.AutoBackupTimeTBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AutoBackupTimeTBox.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoBackupTimeTBox.Location = New System.Drawing.Point(255, 301)
        Me.AutoBackupTimeTBox.Name = "AutoBackupTimeTBox"
        Me.AutoBackupTimeTBox.Size = New System.Drawing.Size(592, 27)
        Me.AutoBackupTimeTBox.TabIndex = 8
        Me.SpecialTooltip.SetToolTip(Me.AutoBackupTimeTBox, "After these many days backup will be created automatically")
        '
        'DataBindingSource
        '
        Me.DataBindingSource.DataMember = "Data"
        Me.DataBindingSource.DataSource = Me.DataSet1BindingSource
        '
        'TabPage2
        '
        Me.TabPage2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.TabPage2.Controls.Add(Me.TableLayoutPanel1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 28)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabPage2.Size = New System.Drawing.Size(863, 522)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Operate"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.SplitContainer1, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(-4, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(867, 522)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.SystemColors.ActiveCaption
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.SplitContainer1.Size = New System.Drawing.Size(861, 255)
        Me.SplitContainer1.SplitterDistance = 287
        Me.SplitContainer1.TabIndex = 0
        '
        'LoginDisableTimer
        '
        Me.LoginDisableTimer.Interval = 120000
        '
        'SDev
        '
        Me.SDev.PortName = "COM2"
        '
        'SpecialTooltip
        '
        Me.SpecialTooltip.AutoPopDelay = 2500
        Me.SpecialTooltip.InitialDelay = 100
        Me.SpecialTooltip.IsBalloon = True
        Me.SpecialTooltip.ReshowDelay = 100
        Me.SpecialTooltip.ShowAlways = True
        Me.SpecialTooltip.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.SpecialTooltip.ToolTipTitle = "LanteLin"
        '
        'MeasurementBtn
        '
        Me.MeasurementBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MeasurementBtn.BackColor = System.Drawing.Color.Black
        Me.MeasurementBtn.FlatAppearance.BorderSize = 0
        Me.MeasurementBtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Black
        Me.MeasurementBtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Black
        Me.MeasurementBtn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MeasurementBtn.ImageIndex = 8
        Me.MeasurementBtn.ImageList = Me.ImageList1
        Me.MeasurementBtn.Location = New System.Drawing.Point(60, 0)
        Me.MeasurementBtn.Margin = New System.Windows.Forms.Padding(0)
        Me.MeasurementBtn.Name = "MeasurementBtn"
        Me.MeasurementBtn.Size = New System.Drawing.Size(60, 60)
        Me.MeasurementBtn.TabIndex = 1
        Me.SpecialTooltip.SetToolTip(Me.MeasurementBtn, "Measurement")
        Me.MeasurementBtn.UseVisualStyleBackColor = False
        '
        'SearchBtn
        '
        Me.SearchBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SearchBtn.BackColor = System.Drawing.Color.Black
        Me.SearchBtn.FlatAppearance.BorderSize = 0
        Me.SearchBtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Black
        Me.SearchBtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Black
        Me.SearchBtn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SearchBtn.ImageIndex = 9
        Me.SearchBtn.ImageList = Me.ImageList1
        Me.SearchBtn.Location = New System.Drawing.Point(120, 0)
        Me.SearchBtn.Margin = New System.Windows.Forms.Padding(0)
        Me.SearchBtn.Name = "SearchBtn"
        Me.SearchBtn.Size = New System.Drawing.Size(60, 60)
        Me.SearchBtn.TabIndex = 2
        Me.SpecialTooltip.SetToolTip(Me.SearchBtn, "Review")
        Me.SearchBtn.UseVisualStyleBackColor = False
        '
        'InstrumentBtn
        '
        Me.InstrumentBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InstrumentBtn.BackColor = System.Drawing.Color.Black
        Me.InstrumentBtn.FlatAppearance.BorderSize = 0
        Me.InstrumentBtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Black
        Me.InstrumentBtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Black
        Me.InstrumentBtn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InstrumentBtn.ImageIndex = 10
        Me.InstrumentBtn.ImageList = Me.ImageList1
        Me.InstrumentBtn.Location = New System.Drawing.Point(180, 0)
        Me.InstrumentBtn.Margin = New System.Windows.Forms.Padding(0)
        Me.InstrumentBtn.Name = "InstrumentBtn"
        Me.InstrumentBtn.Size = New System.Drawing.Size(60, 60)
        Me.InstrumentBtn.TabIndex = 3
        Me.SpecialTooltip.SetToolTip(Me.InstrumentBtn, "Instrument Settings")
        Me.InstrumentBtn.UseVisualStyleBackColor = False
        '
        'UserBtn
        '
        Me.UserBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UserBtn.BackColor = System.Drawing.Color.Black
        Me.UserBtn.FlatAppearance.BorderSize = 0
        Me.UserBtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Black
        Me.UserBtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Black
        Me.UserBtn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.UserBtn.ImageIndex = 11
        Me.UserBtn.ImageList = Me.ImageList1
        Me.UserBtn.Location = New System.Drawing.Point(240, 0)
        Me.UserBtn.Margin = New System.Windows.Forms.Padding(0)
        Me.UserBtn.Name = "UserBtn"
        Me.UserBtn.Size = New System.Drawing.Size(60, 60)
        Me.UserBtn.TabIndex = 4
        Me.SpecialTooltip.SetToolTip(Me.UserBtn, "User Accounts")
        Me.UserBtn.UseVisualStyleBackColor = False
        '
        'AuditBtn
        '
        Me.AuditBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AuditBtn.BackColor = System.Drawing.Color.Black
        Me.AuditBtn.FlatAppearance.BorderSize = 0
        Me.AuditBtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Black
        Me.AuditBtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Black
        Me.AuditBtn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AuditBtn.ImageIndex = 12
        Me.AuditBtn.ImageList = Me.ImageList1
        Me.AuditBtn.Location = New System.Drawing.Point(300, 0)
        Me.AuditBtn.Margin = New System.Windows.Forms.Padding(0)
        Me.AuditBtn.Name = "AuditBtn"
        Me.AuditBtn.Size = New System.Drawing.Size(60, 60)
        Me.AuditBtn.TabIndex = 5
        Me.SpecialTooltip.SetToolTip(Me.AuditBtn, "Audit Trail")
        Me.AuditBtn.UseVisualStyleBackColor = False
        '
        'BackupBtn1
        '
        Me.BackupBtn1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BackupBtn1.BackColor = System.Drawing.Color.Black
        Me.BackupBtn1.FlatAppearance.BorderSize = 0
        Me.BackupBtn1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Black
        Me.BackupBtn1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Black
        Me.BackupBtn1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BackupBtn1.ImageIndex = 13
        Me.BackupBtn1.ImageList = Me.ImageList1
        Me.BackupBtn1.Location = New System.Drawing.Point(360, 0)
        Me.BackupBtn1.Margin = New System.Windows.Forms.Padding(0)
        Me.BackupBtn1.Name = "BackupBtn1"
        Me.BackupBtn1.Size = New System.Drawing.Size(60, 60)
        Me.BackupBtn1.TabIndex = 6
        Me.SpecialTooltip.SetToolTip(Me.BackupBtn1, "Backup & Restore")
        Me.BackupBtn1.UseVisualStyleBackColor = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusStrip1.GripMargin = New System.Windows.Forms.Padding(5)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusUsername, Me.StatusInstrument, Me.StatusComPort})
        Me.StatusStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 739)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1024, 29)
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'StatusUsername
        '
        Me.StatusUsername.BackColor = System.Drawing.Color.Black
        Me.StatusUsername.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.StatusUsername.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.StatusUsername.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.StatusUsername.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusUsername.ForeColor = System.Drawing.Color.White
        Me.StatusUsername.Name = "StatusUsername"
        Me.StatusUsername.Size = New System.Drawing.Size(46, 24)
        Me.StatusUsername.Text = "User"
        '
        'StatusInstrument
        '
        Me.StatusInstrument.BackColor = System.Drawing.Color.Black
        Me.StatusInstrument.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.StatusInstrument.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.StatusInstrument.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.StatusInstrument.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusInstrument.ForeColor = System.Drawing.Color.White
        Me.StatusInstrument.Name = "StatusInstrument"
        Me.StatusInstrument.Size = New System.Drawing.Size(91, 24)
        Me.StatusInstrument.Text = "Instrument"
        '
        'StatusComPort
        '
        Me.StatusComPort.BackColor = System.Drawing.Color.Black
        Me.StatusComPort.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.StatusComPort.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.StatusComPort.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.StatusComPort.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusComPort.ForeColor = System.Drawing.Color.White
        Me.StatusComPort.Name = "StatusComPort"
        Me.StatusComPort.Size = New System.Drawing.Size(81, 24)
        Me.StatusComPort.Text = "Com port"
        '
        'TableLayoutPanel14
        '
        Me.TableLayoutPanel14.ColumnCount = 3
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel14.Controls.Add(Me.CheckBox4, 2, 0)
        Me.TableLayoutPanel14.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel14.Name = "TableLayoutPanel14"
        Me.TableLayoutPanel14.RowCount = 1
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel14.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel14.TabIndex = 0
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox4.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox4.Location = New System.Drawing.Point(135, 3)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(62, 94)
        Me.CheckBox4.TabIndex = 2
        Me.CheckBox4.Text = "Administrator"
        Me.CheckBox4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox5.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox5.Location = New System.Drawing.Point(133, 3)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(124, 66)
        Me.CheckBox5.TabIndex = 1
        Me.CheckBox5.Text = "Reviewer"
        Me.CheckBox5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'Button2
        '
        Me.Button2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button2.Location = New System.Drawing.Point(3, 3)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(84, 12)
        Me.Button2.TabIndex = 0
        Me.Button2.Text = "Save"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button1.Location = New System.Drawing.Point(103, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(94, 94)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Delete"
    End Sub

End Class
