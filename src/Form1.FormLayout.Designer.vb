Imports System.Data.OleDb
Imports System.ComponentModel
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeFormLayout()

        'Form
        Dim resourceForm As New System.ComponentModel.ComponentResourceManager(GetType(Form1))

        'Button1

        Button1.UseVisualStyleBackColor = True

        'TableLayoutPanel20
        Me.TableLayoutPanel20.ColumnCount = 2
        Me.TableLayoutPanel20.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel20.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel20.Controls.Add(Me.Button1, 1, 0)
        Me.TableLayoutPanel20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel20.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel20.Name = "TableLayoutPanel20"
        Me.TableLayoutPanel20.RowCount = 1
        Me.TableLayoutPanel20.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel20.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel20.TabIndex = 1

        'IdleTimer
        Me.IdleTimer.Interval = 120000

        'Panel1
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Controls.Add(Me.FlowLayoutPanel1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 46)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1024, 64)
        Me.Panel1.TabIndex = 3

        'FlowLayoutPanel1
        Me.FlowLayoutPanel1.BackColor = System.Drawing.Color.Black
        Me.FlowLayoutPanel1.Controls.Add(Me.LoginBtn1)
        Me.FlowLayoutPanel1.Controls.Add(Me.MeasurementBtn)
        Me.FlowLayoutPanel1.Controls.Add(Me.SearchBtn)
        Me.FlowLayoutPanel1.Controls.Add(Me.InstrumentBtn)
        Me.FlowLayoutPanel1.Controls.Add(Me.UserBtn)
        Me.FlowLayoutPanel1.Controls.Add(Me.AuditBtn)
        Me.FlowLayoutPanel1.Controls.Add(Me.BackupBtn1)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(1024, 64)
        Me.FlowLayoutPanel1.TabIndex = 7

        'LoginBtn1
        Me.LoginBtn1.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.LoginBtn1.FlatAppearance.BorderSize = 0
        Me.LoginBtn1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Black
        Me.LoginBtn1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Black
        Me.LoginBtn1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LoginBtn1.ImageIndex = 0
        Me.LoginBtn1.ImageList = Me.ImageList1
        Me.LoginBtn1.Location = New System.Drawing.Point(0, 0)
        Me.LoginBtn1.Margin = New System.Windows.Forms.Padding(0)
        Me.LoginBtn1.Name = "LoginBtn1"
        Me.LoginBtn1.Size = New System.Drawing.Size(60, 60)
        Me.LoginBtn1.TabIndex = 0
        Me.LoginBtn1.TabStop = False
        Me.LoginBtn1.UseVisualStyleBackColor = False

        'DataTableAdapter1
        Me.DataTableAdapter1.ClearBeforeFill = True

        'ProductSettingsTableAdapter1
        Me.ProductSettingsTableAdapter1.ClearBeforeFill = True

        'UserInfoTableAdapter1
        Me.UserInfoTableAdapter1.ClearBeforeFill = True

        'EventsTrailTableAdapter1
        Me.EventsTrailTableAdapter1.ClearBeforeFill = True

        'SettingsTableAdapter1
        Me.SettingsTableAdapter1.ClearBeforeFill = True

        'SrNo
        Me.SrNo.DataPropertyName = "UsrID"
        Me.SrNo.HeaderText = "Sr No"
        Me.SrNo.Name = "SrNo"
        Me.SrNo.ReadOnly = True
        Me.SrNo.ToolTipText = "Serial number of user record"
        Me.SrNo.Width = 74

        'UsrNameDataGridViewTextBoxColumn
        Me.UsrNameDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.UsrNameDataGridViewTextBoxColumn.DataPropertyName = "UsrName"
        Me.UsrNameDataGridViewTextBoxColumn.HeaderText = "Name"
        Me.UsrNameDataGridViewTextBoxColumn.MaxInputLength = 50
        Me.UsrNameDataGridViewTextBoxColumn.Name = "UsrNameDataGridViewTextBoxColumn"
        Me.UsrNameDataGridViewTextBoxColumn.ReadOnly = True
        Me.UsrNameDataGridViewTextBoxColumn.ToolTipText = "Electronic signature"
        Me.UsrNameDataGridViewTextBoxColumn.Width = 77

        'UsrOperatorDataGridViewCheckBoxColumn
        Me.UsrOperatorDataGridViewCheckBoxColumn.DataPropertyName = "UsrOperator"
        Me.UsrOperatorDataGridViewCheckBoxColumn.HeaderText = "Is Operator"
        Me.UsrOperatorDataGridViewCheckBoxColumn.Name = "UsrOperatorDataGridViewCheckBoxColumn"
        Me.UsrOperatorDataGridViewCheckBoxColumn.ReadOnly = True
        Me.UsrOperatorDataGridViewCheckBoxColumn.ToolTipText = "Is the user Operator"
        Me.UsrOperatorDataGridViewCheckBoxColumn.Width = 96

        'UsrReviewerDataGridViewCheckBoxColumn
        Me.UsrReviewerDataGridViewCheckBoxColumn.DataPropertyName = "UsrReviewer"
        Me.UsrReviewerDataGridViewCheckBoxColumn.HeaderText = "Is Reviewer"
        Me.UsrReviewerDataGridViewCheckBoxColumn.Name = "UsrReviewerDataGridViewCheckBoxColumn"
        Me.UsrReviewerDataGridViewCheckBoxColumn.ReadOnly = True
        Me.UsrReviewerDataGridViewCheckBoxColumn.ToolTipText = "Is the user Reviewer"
        Me.UsrReviewerDataGridViewCheckBoxColumn.Width = 99

        'UsrAdminDataGridViewCheckBoxColumn
        Me.UsrAdminDataGridViewCheckBoxColumn.DataPropertyName = "UsrAdmin"
        Me.UsrAdminDataGridViewCheckBoxColumn.HeaderText = "Is Admin"
        Me.UsrAdminDataGridViewCheckBoxColumn.Name = "UsrAdminDataGridViewCheckBoxColumn"
        Me.UsrAdminDataGridViewCheckBoxColumn.ReadOnly = True
        Me.UsrAdminDataGridViewCheckBoxColumn.ToolTipText = "Is the user Administrator"
        Me.UsrAdminDataGridViewCheckBoxColumn.Width = 81

        'UsrFailedlAtemptsDataGridViewTextBoxColumn
        Me.UsrFailedlAtemptsDataGridViewTextBoxColumn.DataPropertyName = "UsrFailedlAtempts"
        Me.UsrFailedlAtemptsDataGridViewTextBoxColumn.HeaderText = "Failed Atempts / Blocked"
        Me.UsrFailedlAtemptsDataGridViewTextBoxColumn.Name = "UsrFailedlAtemptsDataGridViewTextBoxColumn"
        Me.UsrFailedlAtemptsDataGridViewTextBoxColumn.ReadOnly = True
        Me.UsrFailedlAtemptsDataGridViewTextBoxColumn.ToolTipText = "Number of times wrong password was entered"
        Me.UsrFailedlAtemptsDataGridViewTextBoxColumn.Width = 148

        'UsrPasswordChange
        Me.UsrPasswordChange.DataPropertyName = "UsrPasswordChange"
        Me.UsrPasswordChange.HeaderText = "Password Updated On"
        Me.UsrPasswordChange.Name = "UsrPasswordChange"
        Me.UsrPasswordChange.ReadOnly = True
        Me.UsrPasswordChange.ToolTipText = "Password updated last on .. ."
        Me.UsrPasswordChange.Width = 160

        'UserFullName
        Me.UserFullName.DataPropertyName = "UserFullName"
        Me.UserFullName.HeaderText = "Full Name"
        Me.UserFullName.Name = "UserFullName"
        Me.UserFullName.ReadOnly = True
        Me.UserFullName.ToolTipText = "Full name of user (used in reports)"
        Me.UserFullName.Width = 101

        'UserLocation
        Me.UserLocation.DataPropertyName = "UserLocation"
        Me.UserLocation.HeaderText = "Location"
        Me.UserLocation.Name = "UserLocation"
        Me.UserLocation.ReadOnly = True
        Me.UserLocation.ToolTipText = "Default location (used in reports)"
        Me.UserLocation.Width = 96

        'UserChangePassword
        Me.UserChangePassword.DataPropertyName = "UserChangePassword"
        Me.UserChangePassword.HeaderText = "Force Update"
        Me.UserChangePassword.Name = "UserChangePassword"
        Me.UserChangePassword.ReadOnly = True
        Me.UserChangePassword.ToolTipText = "Change details on next login"

        'UserPasswordExpiry
        Me.UserPasswordExpiry.DataPropertyName = "UserPasswordExpiry"
        Me.UserPasswordExpiry.HeaderText = "Expiry"
        Me.UserPasswordExpiry.Name = "UserPasswordExpiry"
        Me.UserPasswordExpiry.ReadOnly = True
        Me.UserPasswordExpiry.ToolTipText = "After these many days the password expires"
        Me.UserPasswordExpiry.Width = 82

        'UserMinimumChar
        Me.UserMinimumChar.DataPropertyName = "UserMinimumChar"
        Me.UserMinimumChar.HeaderText = "Minimum Length"
        Me.UserMinimumChar.Name = "UserMinimumChar"
        Me.UserMinimumChar.ReadOnly = True
        Me.UserMinimumChar.ToolTipText = "Minimum number of password characters"
        Me.UserMinimumChar.Width = 146

        'UserLogoutTime
        Me.UserLogoutTime.DataPropertyName = "UserLogoutTime"
        Me.UserLogoutTime.HeaderText = "Auto Logout Time"
        Me.UserLogoutTime.Name = "UserLogoutTime"
        Me.UserLogoutTime.ReadOnly = True
        Me.UserLogoutTime.ToolTipText = "After these many minutes of idle state, software logs off automatically"
        Me.UserLogoutTime.Width = 152

        'Form
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1024, 768)
        Me.ControlBox = False
        Me.Controls.Add(Me.Tab1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resourceForm.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "Form1"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LanteLin"
        Me.TransparencyKey = System.Drawing.Color.Khaki
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Tab1.ResumeLayout(False)
        Me.LoginPage.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopPageGB.ResumeLayout(False)
        Me.TopPageGB.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MeasurementPage.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        Me.ReadingsPanel.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.TestsSet.ResumeLayout(False)
        Me.TableLayoutPanel11.ResumeLayout(False)
        Me.TableLayoutPanel11.PerformLayout()
        Me.ReviewPage.ResumeLayout(False)
        Me.TableLayoutPanel23.ResumeLayout(False)
        CType(Me.DataGridView4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.TableLayoutPanel19.ResumeLayout(False)
        Me.TableLayoutPanel19.PerformLayout()
        Me.SetPage.ResumeLayout(False)
        Me.TableLayoutPanel12.ResumeLayout(False)
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProductSettingsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel15.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.TableLayoutPanel16.ResumeLayout(False)
        Me.TableLayoutPanel16.PerformLayout()
        Me.TableLayoutPanel21.ResumeLayout(False)
        Me.TableLayoutPanel18.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.TableLayoutPanel17.ResumeLayout(False)
        Me.TableLayoutPanel17.PerformLayout()
        Me.UserPage.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UserInfoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel9.ResumeLayout(False)
        Me.TableLayoutPanel9.PerformLayout()
        Me.TableLayoutPanel24.ResumeLayout(False)
        Me.TableLayoutPanel24.PerformLayout()
        Me.TableLayoutPanel10.ResumeLayout(False)
        Me.TableLayoutPanel10.PerformLayout()
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel13.ResumeLayout(False)
        Me.TableLayoutPanel13.PerformLayout()
        Me.AuditTrailPage.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.TableLayoutPanel26.ResumeLayout(False)
        CType(Me.DataGridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EventsTrailBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel27.ResumeLayout(False)
        Me.AdminPage.ResumeLayout(False)
        Me.TableLayoutPanel29.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.TableLayoutPanel28.ResumeLayout(False)
        Me.TableLayoutPanel28.PerformLayout()
        CType(Me.DataBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.TableLayoutPanel14.ResumeLayout(False)
        Me.TableLayoutPanel14.PerformLayout()
        Me.TableLayoutPanel20.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
