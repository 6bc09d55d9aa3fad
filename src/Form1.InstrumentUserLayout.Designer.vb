Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeInstrumentUserLayout()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        '
        'ProdComPortDataGridViewTextBoxColumn
        '
        Me.ProdComPortDataGridViewTextBoxColumn.ToolTipText = "Serial port selected for Refractometer connection"
        Me.ProdComPortDataGridViewTextBoxColumn.Width = 102
        '
        'ProdBaudrateDataGridViewTextBoxColumn
        '
        Me.ProdBaudrateDataGridViewTextBoxColumn.DataPropertyName = "ProdBaudrate"
        Me.ProdBaudrateDataGridViewTextBoxColumn.HeaderText = "Baudrate"
        Me.ProdBaudrateDataGridViewTextBoxColumn.Name = "ProdBaudrateDataGridViewTextBoxColumn"
        Me.ProdBaudrateDataGridViewTextBoxColumn.ReadOnly = True
        Me.ProdBaudrateDataGridViewTextBoxColumn.ToolTipText = "Baudrate as set in Refractometer"
        Me.ProdBaudrateDataGridViewTextBoxColumn.Width = 99
        '
        'ProdParityDataGridViewTextBoxColumn
        '
        Me.ProdParityDataGridViewTextBoxColumn.DataPropertyName = "ProdParity"
        Me.ProdParityDataGridViewTextBoxColumn.HeaderText = "Parity"
        Me.ProdParityDataGridViewTextBoxColumn.Name = "ProdParityDataGridViewTextBoxColumn"
        Me.ProdParityDataGridViewTextBoxColumn.ReadOnly = True
        Me.ProdParityDataGridViewTextBoxColumn.ToolTipText = "Parity as set in Refractometer"
        Me.ProdParityDataGridViewTextBoxColumn.Width = 77
        '
        'ProdDataBitsDataGridViewTextBoxColumn
        '
        Me.ProdDataBitsDataGridViewTextBoxColumn.DataPropertyName = "ProdDataBits"
        Me.ProdDataBitsDataGridViewTextBoxColumn.HeaderText = "Data Bits"
        Me.ProdDataBitsDataGridViewTextBoxColumn.Name = "ProdDataBitsDataGridViewTextBoxColumn"
        Me.ProdDataBitsDataGridViewTextBoxColumn.ReadOnly = True
        Me.ProdDataBitsDataGridViewTextBoxColumn.ToolTipText = "Data bits as set in Refractometer"
        Me.ProdDataBitsDataGridViewTextBoxColumn.Width = 98
        '
        'ProdStopBitsDataGridViewTextBoxColumn
        '
        Me.ProdStopBitsDataGridViewTextBoxColumn.DataPropertyName = "ProdStopBits"
        Me.ProdStopBitsDataGridViewTextBoxColumn.HeaderText = "Stop Bits"
        Me.ProdStopBitsDataGridViewTextBoxColumn.Name = "ProdStopBitsDataGridViewTextBoxColumn"
        Me.ProdStopBitsDataGridViewTextBoxColumn.ReadOnly = True
        Me.ProdStopBitsDataGridViewTextBoxColumn.ToolTipText = "Stop Bits as set in Refractometer"
        Me.ProdStopBitsDataGridViewTextBoxColumn.Width = 97
        '
        'ProductSettingsBindingSource
        '
        Me.ProductSettingsBindingSource.DataMember = "ProductSettings"
        Me.ProductSettingsBindingSource.DataSource = Me.DataSet1BindingSource
        '
        'DataSet1BindingSource
        '
        Me.DataSet1BindingSource.DataSource = Me.DataSet1
        Me.DataSet1BindingSource.Position = 0
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TableLayoutPanel15
        '
        Me.TableLayoutPanel15.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel15.ColumnCount = 2
        Me.TableLayoutPanel15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel15.Controls.Add(Me.GroupBox2, 0, 0)
        Me.TableLayoutPanel15.Controls.Add(Me.GroupBox3, 1, 0)
        Me.TableLayoutPanel15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel15.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel15.Name = "TableLayoutPanel15"
        Me.TableLayoutPanel15.RowCount = 1
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel15.Size = New System.Drawing.Size(1010, 366)
        Me.TableLayoutPanel15.TabIndex = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TableLayoutPanel16)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(5, 5)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(5)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(495, 356)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Instrument Related Details"
        '
        'TableLayoutPanel16
        '
        Me.TableLayoutPanel16.ColumnCount = 2
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel16.Controls.Add(Me.TableLayoutPanel21, 0, 5)
        Me.TableLayoutPanel16.Controls.Add(Me.TableLayoutPanel18, 1, 5)
        Me.TableLayoutPanel16.Controls.Add(Me.SrNoTBox, 1, 2)
        Me.TableLayoutPanel16.Controls.Add(Me.ModelnameCBox, 1, 1)
        Me.TableLayoutPanel16.Controls.Add(Me.InstrumentSrNoLbl, 0, 2)
        Me.TableLayoutPanel16.Controls.Add(Me.ModelNameLab, 0, 1)
        Me.TableLayoutPanel16.Controls.Add(Me.InstrumentTagLbl, 0, 0)
        Me.TableLayoutPanel16.Controls.Add(Me.TagCBox, 1, 0)
        Me.TableLayoutPanel16.Controls.Add(Me.InstrumentLocationLbl, 0, 3)
        Me.TableLayoutPanel16.Controls.Add(Me.LocationTBox, 1, 3)
        Me.TableLayoutPanel16.Controls.Add(Me.CalDueDateLbl, 0, 4)
        Me.TableLayoutPanel16.Controls.Add(Me.DateTimePicker1, 1, 4)
        Me.TableLayoutPanel16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel16.Location = New System.Drawing.Point(3, 23)
        Me.TableLayoutPanel16.Name = "TableLayoutPanel16"
        Me.TableLayoutPanel16.RowCount = 6
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel16.Size = New System.Drawing.Size(489, 330)
        Me.TableLayoutPanel16.TabIndex = 0
        '
        'TableLayoutPanel21
        '
        Me.TableLayoutPanel21.ColumnCount = 2
        Me.TableLayoutPanel21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel21.Controls.Add(Me.AddInstruBtn, 1, 0)
        Me.TableLayoutPanel21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel21.Location = New System.Drawing.Point(3, 273)
        Me.TableLayoutPanel21.Name = "TableLayoutPanel21"
        Me.TableLayoutPanel21.RowCount = 1
        Me.TableLayoutPanel21.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel21.Size = New System.Drawing.Size(238, 54)
        Me.TableLayoutPanel21.TabIndex = 9
        '
        'AddInstruBtn
        '
        Me.AddInstruBtn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AddInstruBtn.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddInstruBtn.Location = New System.Drawing.Point(122, 3)
        Me.AddInstruBtn.Name = "AddInstruBtn"
        Me.AddInstruBtn.Size = New System.Drawing.Size(113, 48)
        Me.AddInstruBtn.TabIndex = 6
        Me.AddInstruBtn.Text = "Add"
        Me.SpecialTooltip.SetToolTip(Me.AddInstruBtn, "Add new instrument to collection of instruments")
        Me.AddInstruBtn.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel18
        '
        Me.TableLayoutPanel18.ColumnCount = 2
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel18.Controls.Add(Me.InstrumentDeleteBtn, 1, 0)
        Me.TableLayoutPanel18.Controls.Add(Me.InstrumentSaveBtn, 0, 0)
        Me.TableLayoutPanel18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel18.Location = New System.Drawing.Point(247, 273)
        Me.TableLayoutPanel18.Name = "TableLayoutPanel18"
        Me.TableLayoutPanel18.RowCount = 1
        Me.TableLayoutPanel18.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel18.Size = New System.Drawing.Size(239, 54)
        Me.TableLayoutPanel18.TabIndex = 4
        '
        'InstrumentDeleteBtn
        '
        Me.InstrumentDeleteBtn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InstrumentDeleteBtn.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InstrumentDeleteBtn.Location = New System.Drawing.Point(122, 3)
        Me.InstrumentDeleteBtn.Name = "InstrumentDeleteBtn"
        Me.InstrumentDeleteBtn.Size = New System.Drawing.Size(114, 48)
        Me.InstrumentDeleteBtn.TabIndex = 8
        Me.InstrumentDeleteBtn.Text = "Delete"
        Me.SpecialTooltip.SetToolTip(Me.InstrumentDeleteBtn, "Delete the selected instrument")
        Me.InstrumentDeleteBtn.UseVisualStyleBackColor = True
        '
        'InstrumentSaveBtn
        '
        Me.InstrumentSaveBtn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InstrumentSaveBtn.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InstrumentSaveBtn.Location = New System.Drawing.Point(3, 3)
        Me.InstrumentSaveBtn.Name = "InstrumentSaveBtn"
        Me.InstrumentSaveBtn.Size = New System.Drawing.Size(113, 48)
        Me.InstrumentSaveBtn.TabIndex = 7
        Me.InstrumentSaveBtn.Text = "Save"
        Me.SpecialTooltip.SetToolTip(Me.InstrumentSaveBtn, "Save changes to existing instrument details")
        Me.InstrumentSaveBtn.UseVisualStyleBackColor = True
        '
        'SrNoTBox
        '
        Me.SrNoTBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SrNoTBox.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SrNoTBox.Location = New System.Drawing.Point(247, 121)
        Me.SrNoTBox.Name = "SrNoTBox"
        Me.SrNoTBox.Size = New System.Drawing.Size(239, 27)
        Me.SrNoTBox.TabIndex = 3
        Me.SpecialTooltip.SetToolTip(Me.SrNoTBox, "Enter serial number")
        '
        'ModelnameCBox
        '
        Me.ModelnameCBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ModelnameCBox.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModelnameCBox.FormattingEnabled = True
        Me.ModelnameCBox.Items.AddRange(New Object() {"RX-007 α", "RX-5000", "RX-5000 α", "RX-5000 α - Plus", "RX-5000 i", "RX-5000 i - Plus", "RX-5000 α - Bev", "RX-7000 α", "RX-7000 i", "RX-9000 α", "RX-9000 i"})
        Me.ModelnameCBox.Location = New System.Drawing.Point(247, 67)
        Me.ModelnameCBox.Name = "ModelnameCBox"
        Me.ModelnameCBox.Size = New System.Drawing.Size(239, 28)
        Me.ModelnameCBox.TabIndex = 2
        Me.SpecialTooltip.SetToolTip(Me.ModelnameCBox, "Select model Name")
        '
        'InstrumentSrNoLbl
        '
        Me.InstrumentSrNoLbl.AutoSize = True
        Me.InstrumentSrNoLbl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InstrumentSrNoLbl.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InstrumentSrNoLbl.Location = New System.Drawing.Point(3, 108)
        Me.InstrumentSrNoLbl.Name = "InstrumentSrNoLbl"
        Me.InstrumentSrNoLbl.Size = New System.Drawing.Size(238, 54)
        Me.InstrumentSrNoLbl.TabIndex = 3
        Me.InstrumentSrNoLbl.Text = "Serial Number"
        Me.InstrumentSrNoLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ModelNameLab
        '
        Me.ModelNameLab.AutoSize = True
        Me.ModelNameLab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ModelNameLab.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModelNameLab.Location = New System.Drawing.Point(3, 54)
        Me.ModelNameLab.Name = "ModelNameLab"
        Me.ModelNameLab.Size = New System.Drawing.Size(238, 54)
        Me.ModelNameLab.TabIndex = 0
        Me.ModelNameLab.Text = "Model Name"
        Me.ModelNameLab.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'InstrumentTagLbl
        '
        Me.InstrumentTagLbl.AutoSize = True
        Me.InstrumentTagLbl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InstrumentTagLbl.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InstrumentTagLbl.Location = New System.Drawing.Point(3, 0)
        Me.InstrumentTagLbl.Name = "InstrumentTagLbl"
        Me.InstrumentTagLbl.Size = New System.Drawing.Size(238, 54)
        Me.InstrumentTagLbl.TabIndex = 1
        Me.InstrumentTagLbl.Text = "Instrument Tag / ID"
        Me.InstrumentTagLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TagCBox
        '
        Me.TagCBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TagCBox.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TagCBox.FormattingEnabled = True
        Me.TagCBox.Items.AddRange(New Object() {"Any"})
        Me.TagCBox.Location = New System.Drawing.Point(247, 13)
        Me.TagCBox.Name = "TagCBox"
        Me.TagCBox.Size = New System.Drawing.Size(239, 28)
        Me.TagCBox.TabIndex = 1
        Me.SpecialTooltip.SetToolTip(Me.TagCBox, "Select / Enter unique Instrument Tag/ID")
        '
        'InstrumentLocationLbl
        '
        Me.InstrumentLocationLbl.AutoSize = True
        Me.InstrumentLocationLbl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InstrumentLocationLbl.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InstrumentLocationLbl.Location = New System.Drawing.Point(3, 162)
        Me.InstrumentLocationLbl.Name = "InstrumentLocationLbl"
        Me.InstrumentLocationLbl.Size = New System.Drawing.Size(238, 54)
        Me.InstrumentLocationLbl.TabIndex = 2
        Me.InstrumentLocationLbl.Text = "Location"
        Me.InstrumentLocationLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LocationTBox
        '
        Me.LocationTBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LocationTBox.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LocationTBox.Location = New System.Drawing.Point(247, 175)
        Me.LocationTBox.Name = "LocationTBox"
        Me.LocationTBox.Size = New System.Drawing.Size(239, 27)
        Me.LocationTBox.TabIndex = 4
        Me.SpecialTooltip.SetToolTip(Me.LocationTBox, "Enter location where the instrument is kept")
        '
        'CalDueDateLbl
        '
        Me.CalDueDateLbl.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CalDueDateLbl.AutoSize = True
        Me.CalDueDateLbl.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CalDueDateLbl.Location = New System.Drawing.Point(3, 233)
        Me.CalDueDateLbl.Name = "CalDueDateLbl"
        Me.CalDueDateLbl.Size = New System.Drawing.Size(238, 20)
        Me.CalDueDateLbl.TabIndex = 10
        Me.CalDueDateLbl.Text = "Calibration Due Date"
        Me.CalDueDateLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DateTimePicker1.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(247, 219)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(239, 27)
        Me.DateTimePicker1.TabIndex = 5
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TableLayoutPanel17)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(510, 5)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(5)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(495, 356)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Instrument Communication Details "
        '
        'TableLayoutPanel17
        '
        Me.TableLayoutPanel17.ColumnCount = 2
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel17.Controls.Add(Me.SetComPortLbl, 0, 0)
        Me.TableLayoutPanel17.Controls.Add(Me.SelectComPortCBox, 1, 0)
        Me.TableLayoutPanel17.Controls.Add(Me.SetDatabitsCBox, 1, 3)
        Me.TableLayoutPanel17.Controls.Add(Me.SetParityCBox, 1, 2)
        Me.TableLayoutPanel17.Controls.Add(Me.SetDataBitsLbl, 0, 3)
        Me.TableLayoutPanel17.Controls.Add(Me.SetParityLbl, 0, 2)
        Me.TableLayoutPanel17.Controls.Add(Me.SetBaudrateLbl, 0, 1)
        Me.TableLayoutPanel17.Controls.Add(Me.SetBaudrateCBox, 1, 1)
        Me.TableLayoutPanel17.Controls.Add(Me.SetStopbitsCBox, 1, 4)
        Me.TableLayoutPanel17.Controls.Add(Me.SetStopBitsLbl, 0, 4)
        Me.TableLayoutPanel17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel17.Location = New System.Drawing.Point(3, 23)
        Me.TableLayoutPanel17.Name = "TableLayoutPanel17"
        Me.TableLayoutPanel17.RowCount = 5
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel17.Size = New System.Drawing.Size(489, 330)
        Me.TableLayoutPanel17.TabIndex = 0
        '
        'SetComPortLbl
        '
        Me.SetComPortLbl.AutoSize = True
        Me.SetComPortLbl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SetComPortLbl.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SetComPortLbl.Location = New System.Drawing.Point(3, 0)
        Me.SetComPortLbl.Name = "SetComPortLbl"
        Me.SetComPortLbl.Size = New System.Drawing.Size(238, 66)
        Me.SetComPortLbl.TabIndex = 1
        Me.SetComPortLbl.Text = "Com Port"
        Me.SetComPortLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SelectComPortCBox
        '
        Me.SelectComPortCBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SelectComPortCBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SelectComPortCBox.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelectComPortCBox.FormattingEnabled = True
        Me.SelectComPortCBox.Location = New System.Drawing.Point(247, 19)
        Me.SelectComPortCBox.Name = "SelectComPortCBox"
        Me.SelectComPortCBox.Size = New System.Drawing.Size(239, 28)
        Me.SelectComPortCBox.TabIndex = 9
        Me.SpecialTooltip.SetToolTip(Me.SelectComPortCBox, "Select COM port from available choices")
        '
        'SetDatabitsCBox
        '
        Me.SetDatabitsCBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SetDatabitsCBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SetDatabitsCBox.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SetDatabitsCBox.FormattingEnabled = True
        Me.SetDatabitsCBox.Items.AddRange(New Object() {"7", "8"})
        Me.SetDatabitsCBox.Location = New System.Drawing.Point(247, 217)
        Me.SetDatabitsCBox.Name = "SetDatabitsCBox"
        Me.SetDatabitsCBox.Size = New System.Drawing.Size(239, 28)
        Me.SetDatabitsCBox.TabIndex = 12
        Me.SpecialTooltip.SetToolTip(Me.SetDatabitsCBox, "Select data bits, as set in the instrument")
        '
        'SetParityCBox
        '
        Me.SetParityCBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SetParityCBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SetParityCBox.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SetParityCBox.FormattingEnabled = True
        Me.SetParityCBox.Items.AddRange(New Object() {"None", "Even", "Odd"})
        Me.SetParityCBox.Location = New System.Drawing.Point(247, 151)
        Me.SetParityCBox.Name = "SetParityCBox"
        Me.SetParityCBox.Size = New System.Drawing.Size(239, 28)
        Me.SetParityCBox.TabIndex = 11
        Me.SpecialTooltip.SetToolTip(Me.SetParityCBox, "Select parity, as set in the instrument")
        '
        'SetDataBitsLbl
        '
        Me.SetDataBitsLbl.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SetDataBitsLbl.AutoSize = True
        Me.SetDataBitsLbl.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SetDataBitsLbl.Location = New System.Drawing.Point(3, 221)
        Me.SetDataBitsLbl.Name = "SetDataBitsLbl"
        Me.SetDataBitsLbl.Size = New System.Drawing.Size(238, 20)
        Me.SetDataBitsLbl.TabIndex = 3
        Me.SetDataBitsLbl.Text = "Data Length"
        Me.SetDataBitsLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SetParityLbl
        '
        Me.SetParityLbl.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SetParityLbl.AutoSize = True
        Me.SetParityLbl.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SetParityLbl.Location = New System.Drawing.Point(3, 155)
        Me.SetParityLbl.Name = "SetParityLbl"
        Me.SetParityLbl.Size = New System.Drawing.Size(238, 20)
        Me.SetParityLbl.TabIndex = 2
        Me.SetParityLbl.Text = "Parity"
        Me.SetParityLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SetBaudrateLbl
        '
        Me.SetBaudrateLbl.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SetBaudrateLbl.AutoSize = True
        Me.SetBaudrateLbl.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SetBaudrateLbl.Location = New System.Drawing.Point(3, 89)
        Me.SetBaudrateLbl.Name = "SetBaudrateLbl"
        Me.SetBaudrateLbl.Size = New System.Drawing.Size(238, 20)
        Me.SetBaudrateLbl.TabIndex = 9
        Me.SetBaudrateLbl.Text = "Baudrate"
        Me.SetBaudrateLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SetBaudrateCBox
        '
        Me.SetBaudrateCBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SetBaudrateCBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SetBaudrateCBox.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SetBaudrateCBox.FormattingEnabled = True
        Me.SetBaudrateCBox.Items.AddRange(New Object() {"19200", "9600", "4800", "2400", "1200"})
        Me.SetBaudrateCBox.Location = New System.Drawing.Point(247, 85)
        Me.SetBaudrateCBox.Name = "SetBaudrateCBox"
        Me.SetBaudrateCBox.Size = New System.Drawing.Size(239, 28)
        Me.SetBaudrateCBox.TabIndex = 10
        Me.SpecialTooltip.SetToolTip(Me.SetBaudrateCBox, "Select baudrate, as set in the instrument")
        '
        'SetStopbitsCBox
        '
        Me.SetStopbitsCBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SetStopbitsCBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SetStopbitsCBox.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SetStopbitsCBox.FormattingEnabled = True
        Me.SetStopbitsCBox.Items.AddRange(New Object() {"1", "2"})
        Me.SetStopbitsCBox.Location = New System.Drawing.Point(247, 283)
        Me.SetStopbitsCBox.Name = "SetStopbitsCBox"
        Me.SetStopbitsCBox.Size = New System.Drawing.Size(239, 28)
        Me.SetStopbitsCBox.TabIndex = 13
        Me.SpecialTooltip.SetToolTip(Me.SetStopbitsCBox, "Select stop bits, as set in the instrument")
        '
        'SetStopBitsLbl
        '
        Me.SetStopBitsLbl.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SetStopBitsLbl.AutoSize = True
        Me.SetStopBitsLbl.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SetStopBitsLbl.Location = New System.Drawing.Point(3, 287)
        Me.SetStopBitsLbl.Name = "SetStopBitsLbl"
        Me.SetStopBitsLbl.Size = New System.Drawing.Size(238, 20)
        Me.SetStopBitsLbl.TabIndex = 11
        Me.SetStopBitsLbl.Text = "Stop Bits"
        Me.SetStopBitsLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UserPage
        '
        Me.UserPage.BackColor = System.Drawing.SystemColors.Window
        Me.UserPage.Controls.Add(Me.TableLayoutPanel6)
        Me.UserPage.ImageIndex = 4
        Me.UserPage.Location = New System.Drawing.Point(4, 4)
        Me.UserPage.Margin = New System.Windows.Forms.Padding(0)
        Me.UserPage.Name = "UserPage"
        Me.UserPage.Size = New System.Drawing.Size(1016, 620)
        Me.UserPage.TabIndex = 2
        Me.UserPage.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 1
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.DataGridView2, 0, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.GroupBox1, 0, 0)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 2
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 65.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(1016, 620)
        Me.TableLayoutPanel6.TabIndex = 1
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridView2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView2.AutoGenerateColumns = False
        Me.DataGridView2.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView2.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SrNo, Me.UsrNameDataGridViewTextBoxColumn, Me.UsrOperatorDataGridViewCheckBoxColumn, Me.UsrReviewerDataGridViewCheckBoxColumn, Me.UsrAdminDataGridViewCheckBoxColumn, Me.UsrFailedlAtemptsDataGridViewTextBoxColumn, Me.UsrPasswordChange, Me.UserFullName, Me.UserLocation, Me.UserChangePassword, Me.UserPasswordExpiry, Me.UserMinimumChar, Me.UserLogoutTime})
        Me.DataGridView2.DataSource = Me.UserInfoBindingSource
        Me.DataGridView2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView2.Location = New System.Drawing.Point(3, 406)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.RowTemplate.Height = 28
        Me.DataGridView2.ReadOnly = True
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridView2.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView2.Size = New System.Drawing.Size(1010, 211)
        Me.DataGridView2.TabIndex = 19
        Me.SpecialTooltip.SetToolTip(Me.DataGridView2, "User account information")
        '
        'UserInfoBindingSource
        '
        Me.UserInfoBindingSource.DataMember = "UserInfo"
        Me.UserInfoBindingSource.DataSource = Me.DataSet1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel7)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1010, 397)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "User Details"
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.ColumnCount = 2
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.TableLayoutPanel9, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.TableLayoutPanel24, 1, 0)
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(3, 23)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 1
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(1004, 371)
        Me.TableLayoutPanel7.TabIndex = 4
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.ColumnCount = 2
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.TableLayoutPanel9.Controls.Add(Me.PasswordResetAnsTBox, 1, 6)
        Me.TableLayoutPanel9.Controls.Add(Me.PasswordResetHintTBox, 1, 5)
        Me.TableLayoutPanel9.Controls.Add(Me.LocationEntry, 1, 4)
        Me.TableLayoutPanel9.Controls.Add(Me.FullNameEntry, 1, 3)
        Me.TableLayoutPanel9.Controls.Add(Me.UserConfirmPasswordTBox, 1, 2)
        Me.TableLayoutPanel9.Controls.Add(Me.UserPasswordTBox, 1, 1)
        Me.TableLayoutPanel9.Controls.Add(Me.UserNameCBox, 1, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.Label15, 0, 6)
        Me.TableLayoutPanel9.Controls.Add(Me.Label14, 0, 5)
        Me.TableLayoutPanel9.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.Label2, 0, 1)
        Me.TableLayoutPanel9.Controls.Add(Me.Label3, 0, 2)
        Me.TableLayoutPanel9.Controls.Add(Me.Label12, 0, 3)
        Me.TableLayoutPanel9.Controls.Add(Me.Label13, 0, 4)
        Me.TableLayoutPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel9.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.RowCount = 7
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.TableLayoutPanel9.Size = New System.Drawing.Size(496, 365)
        Me.TableLayoutPanel9.TabIndex = 10
        '
        'PasswordResetAnsTBox
        '
        Me.PasswordResetAnsTBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PasswordResetAnsTBox.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PasswordResetAnsTBox.Location = New System.Drawing.Point(201, 325)
        Me.PasswordResetAnsTBox.Name = "PasswordResetAnsTBox"
        Me.PasswordResetAnsTBox.Size = New System.Drawing.Size(292, 27)
        Me.PasswordResetAnsTBox.TabIndex = 7
        Me.SpecialTooltip.SetToolTip(Me.PasswordResetAnsTBox, "Answer for password reset. On correct answer password is reset")
        Me.PasswordResetAnsTBox.UseSystemPasswordChar = True
        '
        'PasswordResetHintTBox
        '
        Me.PasswordResetHintTBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PasswordResetHintTBox.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PasswordResetHintTBox.Location = New System.Drawing.Point(201, 272)
        Me.PasswordResetHintTBox.Name = "PasswordResetHintTBox"
        Me.PasswordResetHintTBox.Size = New System.Drawing.Size(292, 27)
        Me.PasswordResetHintTBox.TabIndex = 6
        Me.SpecialTooltip.SetToolTip(Me.PasswordResetHintTBox, "Enter question relating personal information which is known to you only, this is " & _
                "used to authenticate user")
        '
        'LocationEntry
        '
        Me.LocationEntry.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LocationEntry.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LocationEntry.Location = New System.Drawing.Point(201, 220)
        Me.LocationEntry.Name = "LocationEntry"
        Me.LocationEntry.Size = New System.Drawing.Size(292, 27)
        Me.LocationEntry.TabIndex = 5
        Me.SpecialTooltip.SetToolTip(Me.LocationEntry, "Enter location (used in reports)")
        '
        'FullNameEntry
        '
        Me.FullNameEntry.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FullNameEntry.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FullNameEntry.Location = New System.Drawing.Point(201, 168)
        Me.FullNameEntry.Name = "FullNameEntry"
        Me.FullNameEntry.Size = New System.Drawing.Size(292, 27)
        Me.FullNameEntry.TabIndex = 4
        Me.SpecialTooltip.SetToolTip(Me.FullNameEntry, "Enter full name (used in reports)")
        '
        'UserConfirmPasswordTBox
        '
        Me.UserConfirmPasswordTBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UserConfirmPasswordTBox.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserConfirmPasswordTBox.Location = New System.Drawing.Point(201, 116)
        Me.UserConfirmPasswordTBox.Name = "UserConfirmPasswordTBox"
        Me.UserConfirmPasswordTBox.Size = New System.Drawing.Size(292, 27)
        Me.UserConfirmPasswordTBox.TabIndex = 3
        Me.SpecialTooltip.SetToolTip(Me.UserConfirmPasswordTBox, "Repeat password or secret code for confirmation")
        Me.UserConfirmPasswordTBox.UseSystemPasswordChar = True
        '
        'UserPasswordTBox
        '
        Me.UserPasswordTBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UserPasswordTBox.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserPasswordTBox.Location = New System.Drawing.Point(201, 64)
        Me.UserPasswordTBox.Name = "UserPasswordTBox"
        Me.UserPasswordTBox.Size = New System.Drawing.Size(292, 27)
        Me.UserPasswordTBox.TabIndex = 2
        Me.SpecialTooltip.SetToolTip(Me.UserPasswordTBox, "Enter password or secret code")
        Me.UserPasswordTBox.UseSystemPasswordChar = True
        '
        'UserNameCBox
        '
        Me.UserNameCBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UserNameCBox.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserNameCBox.FormattingEnabled = True
        Me.UserNameCBox.Location = New System.Drawing.Point(201, 12)
        Me.UserNameCBox.Name = "UserNameCBox"
        Me.UserNameCBox.Size = New System.Drawing.Size(292, 28)
        Me.UserNameCBox.TabIndex = 1
        Me.SpecialTooltip.SetToolTip(Me.UserNameCBox, "Update existing user or create new user")
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(3, 328)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(192, 20)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Password Reset Answer"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(3, 276)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(192, 20)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Password Reset Question"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(192, 52)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "User Name"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(192, 52)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Password"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(3, 104)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(192, 52)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Confirm Password"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label12.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(3, 156)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(192, 52)
        Me.Label12.TabIndex = 8
        Me.Label12.Text = "Full Name"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label13.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(3, 208)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(192, 52)
        Me.Label13.TabIndex = 9
        Me.Label13.Text = "Location"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel24
        '
        Me.TableLayoutPanel24.ColumnCount = 1
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel24.Controls.Add(Me.TableLayoutPanel10, 0, 1)
        Me.TableLayoutPanel24.Controls.Add(Me.TableLayoutPanel8, 0, 4)
        Me.TableLayoutPanel24.Controls.Add(Me.ClearFailedAtemptsRbtn, 0, 2)
        Me.TableLayoutPanel24.Controls.Add(Me.RefreshDetails, 0, 3)
        Me.TableLayoutPanel24.Controls.Add(Me.TableLayoutPanel13, 0, 0)
        Me.TableLayoutPanel24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel24.Location = New System.Drawing.Point(505, 3)
        Me.TableLayoutPanel24.Name = "TableLayoutPanel24"
        Me.TableLayoutPanel24.RowCount = 5
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 42.84!))
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.29!))
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.29!))
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.29!))
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.29!))
        Me.TableLayoutPanel24.Size = New System.Drawing.Size(496, 365)
        Me.TableLayoutPanel24.TabIndex = 4
        '
        'TableLayoutPanel10
        '
        Me.TableLayoutPanel10.ColumnCount = 3
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel10.Controls.Add(Me.CheckBox3, 2, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.CheckBox2, 1, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.CheckBox1, 0, 0)
        Me.TableLayoutPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel10.Location = New System.Drawing.Point(0, 156)
        Me.TableLayoutPanel10.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel10.Name = "TableLayoutPanel10"
        Me.TableLayoutPanel10.RowCount = 1
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel10.Size = New System.Drawing.Size(496, 52)
        Me.TableLayoutPanel10.TabIndex = 19
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox3.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox3.Location = New System.Drawing.Point(345, 5)
        Me.CheckBox3.Margin = New System.Windows.Forms.Padding(15, 5, 5, 5)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(146, 42)
        Me.CheckBox3.TabIndex = 13
        Me.CheckBox3.Text = "Admin'r"
        Me.CheckBox3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SpecialTooltip.SetToolTip(Me.CheckBox3, "Click to allow this user to have administrative rights")
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox2.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox2.Location = New System.Drawing.Point(180, 5)
        Me.CheckBox2.Margin = New System.Windows.Forms.Padding(15, 5, 5, 5)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(145, 42)
        Me.CheckBox2.TabIndex = 12
        Me.CheckBox2.Text = "Reviewer"
        Me.CheckBox2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SpecialTooltip.SetToolTip(Me.CheckBox2, "Click to allow this user to access previous data")
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox1.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(15, 5)
        Me.CheckBox1.Margin = New System.Windows.Forms.Padding(15, 5, 5, 5)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(145, 42)
        Me.CheckBox1.TabIndex = 11
        Me.CheckBox1.Text = "Operator"
        Me.CheckBox1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SpecialTooltip.SetToolTip(Me.CheckBox1, "Click to allow this user to take measurement")
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.ColumnCount = 2
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel8.Controls.Add(Me.UserSaveBtn, 1, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.AddUserBtn, 0, 0)
        Me.TableLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(0, 312)
    End Sub

End Class
