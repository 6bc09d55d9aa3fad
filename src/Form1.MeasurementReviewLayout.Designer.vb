Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeMeasurementReviewLayout()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ReadingDateLabel.Size = New System.Drawing.Size(164, 20)
        Me.ReadingDateLabel.TabIndex = 11
        Me.ReadingDateLabel.Text = "Date"
        Me.ReadingDateLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SpecialTooltip.SetToolTip(Me.ReadingDateLabel, "Date of the measurement")
        '
        'ReadingTempLabel
        '
        Me.ReadingTempLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReadingTempLabel.AutoSize = True
        Me.ReadingTempLabel.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReadingTempLabel.Location = New System.Drawing.Point(348, 6)
        Me.ReadingTempLabel.Name = "ReadingTempLabel"
        Me.ReadingTempLabel.Size = New System.Drawing.Size(165, 20)
        Me.ReadingTempLabel.TabIndex = 14
        Me.ReadingTempLabel.Text = "Temperature"
        Me.ReadingTempLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SpecialTooltip.SetToolTip(Me.ReadingTempLabel, "Temperature of the measurement")
        '
        'ReadingTimeLabel
        '
        Me.ReadingTimeLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReadingTimeLabel.AutoSize = True
        Me.ReadingTimeLabel.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReadingTimeLabel.Location = New System.Drawing.Point(178, 6)
        Me.ReadingTimeLabel.Name = "ReadingTimeLabel"
        Me.ReadingTimeLabel.Size = New System.Drawing.Size(164, 20)
        Me.ReadingTimeLabel.TabIndex = 13
        Me.ReadingTimeLabel.Text = "Time"
        Me.ReadingTimeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SpecialTooltip.SetToolTip(Me.ReadingTimeLabel, "Time of the measurement")
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 4
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.UnitSelectBrix, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.UnitSelectNd, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.SinglePrint, 3, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.UnitSelectUser, 2, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(3, 211)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(521, 45)
        Me.TableLayoutPanel5.TabIndex = 20
        '
        'UnitSelectBrix
        '
        Me.UnitSelectBrix.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UnitSelectBrix.AutoSize = True
        Me.UnitSelectBrix.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UnitSelectBrix.Location = New System.Drawing.Point(107, 10)
        Me.UnitSelectBrix.Name = "UnitSelectBrix"
        Me.UnitSelectBrix.Size = New System.Drawing.Size(98, 24)
        Me.UnitSelectBrix.TabIndex = 2
        Me.UnitSelectBrix.TabStop = True
        Me.UnitSelectBrix.Text = "Brix"
        Me.UnitSelectBrix.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SpecialTooltip.SetToolTip(Me.UnitSelectBrix, "Click and see the reading in Brix")
        Me.UnitSelectBrix.UseVisualStyleBackColor = True
        '
        'UnitSelectNd
        '
        Me.UnitSelectNd.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UnitSelectNd.AutoSize = True
        Me.UnitSelectNd.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UnitSelectNd.Location = New System.Drawing.Point(3, 10)
        Me.UnitSelectNd.Name = "UnitSelectNd"
        Me.UnitSelectNd.Size = New System.Drawing.Size(98, 24)
        Me.UnitSelectNd.TabIndex = 1
        Me.UnitSelectNd.TabStop = True
        Me.UnitSelectNd.Text = "nD"
        Me.UnitSelectNd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SpecialTooltip.SetToolTip(Me.UnitSelectNd, "Click & see the Refractive index of the measurement")
        Me.UnitSelectNd.UseVisualStyleBackColor = True
        '
        'SinglePrint
        '
        Me.SinglePrint.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SinglePrint.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SinglePrint.Location = New System.Drawing.Point(395, 5)
        Me.SinglePrint.Margin = New System.Windows.Forms.Padding(5)
        Me.SinglePrint.Name = "SinglePrint"
        Me.SinglePrint.Size = New System.Drawing.Size(121, 35)
        Me.SinglePrint.TabIndex = 4
        Me.SinglePrint.Text = "Print"
        Me.SpecialTooltip.SetToolTip(Me.SinglePrint, "Select rows & click to get single print")
        Me.SinglePrint.UseVisualStyleBackColor = True
        '
        'UnitSelectUser
        '
        Me.UnitSelectUser.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UnitSelectUser.AutoSize = True
        Me.UnitSelectUser.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UnitSelectUser.Location = New System.Drawing.Point(211, 10)
        Me.UnitSelectUser.Name = "UnitSelectUser"
        Me.UnitSelectUser.Size = New System.Drawing.Size(176, 24)
        Me.UnitSelectUser.TabIndex = 3
        Me.UnitSelectUser.TabStop = True
        Me.UnitSelectUser.Text = "User Scale"
        Me.UnitSelectUser.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SpecialTooltip.SetToolTip(Me.UnitSelectUser, "Click & see measurement in user defined scale")
        Me.UnitSelectUser.UseVisualStyleBackColor = True
        '
        'TestsSet
        '
        Me.TestsSet.BackColor = System.Drawing.Color.Transparent
        Me.TestsSet.Controls.Add(Me.TableLayoutPanel11)
        Me.TestsSet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TestsSet.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TestsSet.Location = New System.Drawing.Point(0, 0)
        Me.TestsSet.Margin = New System.Windows.Forms.Padding(15)
        Me.TestsSet.Name = "TestsSet"
        Me.TestsSet.Size = New System.Drawing.Size(479, 259)
        Me.TestsSet.TabIndex = 0
        Me.TestsSet.TabStop = False
        Me.TestsSet.Text = "Test Setup"
        '
        'TableLayoutPanel11
        '
        Me.TableLayoutPanel11.ColumnCount = 3
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel11.Controls.Add(Me.ScaleBtn, 2, 3)
        Me.TableLayoutPanel11.Controls.Add(Me.ZeroBtn, 2, 2)
        Me.TableLayoutPanel11.Controls.Add(Me.StartBtn, 2, 1)
        Me.TableLayoutPanel11.Controls.Add(Me.MeasureBtn, 2, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.SelectInstrumentLabel, 0, 1)
        Me.TableLayoutPanel11.Controls.Add(Me.TestNameLabel, 0, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.SelectInstrument, 1, 1)
        Me.TableLayoutPanel11.Controls.Add(Me.TestNameEntry, 1, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.SampleNameLbl, 0, 2)
        Me.TableLayoutPanel11.Controls.Add(Me.BatchNoLbl, 0, 3)
        Me.TableLayoutPanel11.Controls.Add(Me.JobRefLbl, 0, 4)
        Me.TableLayoutPanel11.Controls.Add(Me.SampleNameEntry, 1, 2)
        Me.TableLayoutPanel11.Controls.Add(Me.BatchNoEntry, 1, 3)
        Me.TableLayoutPanel11.Controls.Add(Me.JobRefEntry, 1, 4)
        Me.TableLayoutPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel11.Location = New System.Drawing.Point(3, 23)
        Me.TableLayoutPanel11.Name = "TableLayoutPanel11"
        Me.TableLayoutPanel11.RowCount = 5
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel11.Size = New System.Drawing.Size(473, 233)
        Me.TableLayoutPanel11.TabIndex = 7
        '
        'ScaleBtn
        '
        Me.ScaleBtn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ScaleBtn.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ScaleBtn.Location = New System.Drawing.Point(383, 143)
        Me.ScaleBtn.Margin = New System.Windows.Forms.Padding(5)
        Me.ScaleBtn.Name = "ScaleBtn"
        Me.ScaleBtn.Size = New System.Drawing.Size(85, 36)
        Me.ScaleBtn.TabIndex = 18
        Me.ScaleBtn.Text = "SCALE"
        Me.SpecialTooltip.SetToolTip(Me.ScaleBtn, "Select rows & click to get single print")
        Me.ScaleBtn.UseVisualStyleBackColor = True
        '
        'ZeroBtn
        '
        Me.ZeroBtn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ZeroBtn.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZeroBtn.Location = New System.Drawing.Point(383, 97)
        Me.ZeroBtn.Margin = New System.Windows.Forms.Padding(5)
        Me.ZeroBtn.Name = "ZeroBtn"
        Me.ZeroBtn.Size = New System.Drawing.Size(85, 36)
        Me.ZeroBtn.TabIndex = 17
        Me.ZeroBtn.Text = "ZERO"
        Me.SpecialTooltip.SetToolTip(Me.ZeroBtn, "Select rows & click to get single print")
        Me.ZeroBtn.UseVisualStyleBackColor = True
        '
        'StartBtn
        '
        Me.StartBtn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StartBtn.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartBtn.Location = New System.Drawing.Point(383, 51)
        Me.StartBtn.Margin = New System.Windows.Forms.Padding(5)
        Me.StartBtn.Name = "StartBtn"
        Me.StartBtn.Size = New System.Drawing.Size(85, 36)
        Me.StartBtn.TabIndex = 16
        Me.StartBtn.Text = "Measure"
        Me.SpecialTooltip.SetToolTip(Me.StartBtn, "Select rows & click to get single print")
        Me.StartBtn.UseVisualStyleBackColor = True
        '
        'MeasureBtn
        '
        Me.MeasureBtn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MeasureBtn.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MeasureBtn.Location = New System.Drawing.Point(383, 5)
        Me.MeasureBtn.Margin = New System.Windows.Forms.Padding(5)
        Me.MeasureBtn.Name = "MeasureBtn"
        Me.MeasureBtn.Size = New System.Drawing.Size(85, 36)
        Me.MeasureBtn.TabIndex = 15
        Me.MeasureBtn.Text = "START"
        Me.SpecialTooltip.SetToolTip(Me.MeasureBtn, "Select rows & click to get single print")
        Me.MeasureBtn.UseVisualStyleBackColor = True
        '
        'SelectInstrumentLabel
        '
        Me.SelectInstrumentLabel.AutoSize = True
        Me.SelectInstrumentLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SelectInstrumentLabel.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelectInstrumentLabel.Location = New System.Drawing.Point(3, 46)
        Me.SelectInstrumentLabel.Name = "SelectInstrumentLabel"
        Me.SelectInstrumentLabel.Size = New System.Drawing.Size(183, 46)
        Me.SelectInstrumentLabel.TabIndex = 11
        Me.SelectInstrumentLabel.Text = "Instrument Tag / ID"
        Me.SelectInstrumentLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TestNameLabel
        '
        Me.TestNameLabel.AutoSize = True
        Me.TestNameLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TestNameLabel.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TestNameLabel.Location = New System.Drawing.Point(3, 0)
        Me.TestNameLabel.Name = "TestNameLabel"
        Me.TestNameLabel.Size = New System.Drawing.Size(183, 46)
        Me.TestNameLabel.TabIndex = 2
        Me.TestNameLabel.Text = "Test Name"
        Me.TestNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SelectInstrument
        '
        Me.SelectInstrument.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SelectInstrument.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelectInstrument.FormattingEnabled = True
        Me.SelectInstrument.Location = New System.Drawing.Point(192, 55)
        Me.SelectInstrument.Name = "SelectInstrument"
        Me.SelectInstrument.Size = New System.Drawing.Size(183, 28)
        Me.SelectInstrument.TabIndex = 2
        Me.SpecialTooltip.SetToolTip(Me.SelectInstrument, "Choose instrument for taking measurement")
        '
        'TestNameEntry
        '
        Me.TestNameEntry.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TestNameEntry.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TestNameEntry.Location = New System.Drawing.Point(192, 9)
        Me.TestNameEntry.MaxLength = 50
        Me.TestNameEntry.Name = "TestNameEntry"
        Me.TestNameEntry.Size = New System.Drawing.Size(183, 27)
        Me.TestNameEntry.TabIndex = 1
        Me.SpecialTooltip.SetToolTip(Me.TestNameEntry, "Enter Test name ")
        '
        'SampleNameLbl
        '
        Me.SampleNameLbl.AutoSize = True
        Me.SampleNameLbl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SampleNameLbl.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SampleNameLbl.Location = New System.Drawing.Point(3, 92)
        Me.SampleNameLbl.Name = "SampleNameLbl"
        Me.SampleNameLbl.Size = New System.Drawing.Size(183, 46)
        Me.SampleNameLbl.TabIndex = 12
        Me.SampleNameLbl.Text = "Sample Name"
        Me.SampleNameLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BatchNoLbl
        '
        Me.BatchNoLbl.AutoSize = True
        Me.BatchNoLbl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BatchNoLbl.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BatchNoLbl.Location = New System.Drawing.Point(3, 138)
        Me.BatchNoLbl.Name = "BatchNoLbl"
        Me.BatchNoLbl.Size = New System.Drawing.Size(183, 46)
        Me.BatchNoLbl.TabIndex = 13
        Me.BatchNoLbl.Text = "Batch No"
        Me.BatchNoLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'JobRefLbl
        '
        Me.JobRefLbl.AutoSize = True
        Me.JobRefLbl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.JobRefLbl.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JobRefLbl.Location = New System.Drawing.Point(3, 184)
        Me.JobRefLbl.Name = "JobRefLbl"
        Me.JobRefLbl.Size = New System.Drawing.Size(183, 49)
        Me.JobRefLbl.TabIndex = 14
        Me.JobRefLbl.Text = "Job Ref"
        Me.JobRefLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SampleNameEntry
        '
        Me.SampleNameEntry.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SampleNameEntry.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SampleNameEntry.Location = New System.Drawing.Point(192, 101)
        Me.SampleNameEntry.MaxLength = 50
        Me.SampleNameEntry.Name = "SampleNameEntry"
        Me.SampleNameEntry.Size = New System.Drawing.Size(183, 27)
        Me.SampleNameEntry.TabIndex = 3
        Me.SpecialTooltip.SetToolTip(Me.SampleNameEntry, "Enter Sample name")
        '
        'BatchNoEntry
        '
        Me.BatchNoEntry.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BatchNoEntry.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BatchNoEntry.Location = New System.Drawing.Point(192, 147)
        Me.BatchNoEntry.MaxLength = 50
        Me.BatchNoEntry.Name = "BatchNoEntry"
        Me.BatchNoEntry.Size = New System.Drawing.Size(183, 27)
        Me.BatchNoEntry.TabIndex = 4
        Me.SpecialTooltip.SetToolTip(Me.BatchNoEntry, "Enter Batch Number")
        '
        'JobRefEntry
        '
        Me.JobRefEntry.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.JobRefEntry.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JobRefEntry.Location = New System.Drawing.Point(192, 195)
        Me.JobRefEntry.MaxLength = 50
        Me.JobRefEntry.Name = "JobRefEntry"
        Me.JobRefEntry.Size = New System.Drawing.Size(183, 27)
        Me.JobRefEntry.TabIndex = 5
        Me.SpecialTooltip.SetToolTip(Me.JobRefEntry, "Enter Job reference code")
        '
        'ReviewPage
        '
        Me.ReviewPage.BackColor = System.Drawing.SystemColors.Window
        Me.ReviewPage.Controls.Add(Me.TableLayoutPanel23)
        Me.ReviewPage.ImageIndex = 2
        Me.ReviewPage.Location = New System.Drawing.Point(4, 4)
        Me.ReviewPage.Margin = New System.Windows.Forms.Padding(0)
        Me.ReviewPage.Name = "ReviewPage"
        Me.ReviewPage.Size = New System.Drawing.Size(1016, 620)
        Me.ReviewPage.TabIndex = 4
        Me.ReviewPage.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel23
        '
        Me.TableLayoutPanel23.ColumnCount = 1
        Me.TableLayoutPanel23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel23.Controls.Add(Me.DataGridView4, 0, 1)
        Me.TableLayoutPanel23.Controls.Add(Me.GroupBox4, 0, 0)
        Me.TableLayoutPanel23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel23.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel23.Name = "TableLayoutPanel23"
        Me.TableLayoutPanel23.RowCount = 2
        Me.TableLayoutPanel23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel23.Size = New System.Drawing.Size(1016, 620)
        Me.TableLayoutPanel23.TabIndex = 3
        '
        'DataGridView4
        '
        Me.DataGridView4.AllowUserToAddRows = False
        Me.DataGridView4.AllowUserToDeleteRows = False
        Me.DataGridView4.AllowUserToOrderColumns = True
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.DataGridView4.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridView4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView4.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn0, Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn14, Me.DataGridViewTextBoxColumn15, Me.Accept})
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView4.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridView4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView4.Location = New System.Drawing.Point(3, 313)
        Me.DataGridView4.Name = "DataGridView4"
        Me.DataGridView4.RowTemplate.Height = 28
        Me.DataGridView4.ReadOnly = True
        Me.DataGridView4.Size = New System.Drawing.Size(1010, 304)
        Me.DataGridView4.TabIndex = 12
        Me.SpecialTooltip.SetToolTip(Me.DataGridView4, "Select rows & press Print to get report")
        '
        'DataGridViewTextBoxColumn0
        '
        Me.DataGridViewTextBoxColumn0.DataPropertyName = "RecordID"
        Me.DataGridViewTextBoxColumn0.Frozen = True
        Me.DataGridViewTextBoxColumn0.HeaderText = "Sr No"
        Me.DataGridViewTextBoxColumn0.Name = "DataGridViewTextBoxColumn0"
        Me.DataGridViewTextBoxColumn0.ReadOnly = True
        Me.DataGridViewTextBoxColumn0.ToolTipText = "Serial number of record"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "SampleName"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Sample"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.ToolTipText = "Name of the sample recorded"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "BatchNo"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Batch No"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.ToolTipText = "Batch number of sample recorded"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "JobRef"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Job Ref"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.ToolTipText = "Job reference of sample recorded"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "TestName"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Test"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.ToolTipText = "Test name of the record"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "ReadingNd"
        Me.DataGridViewTextBoxColumn5.HeaderText = "nD"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.ToolTipText = "Refractive index of the record"
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "ReadingBrix"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Brix"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.ToolTipText = "Brix value of the record"
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "RecReadingUser"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Reading In User Scale"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.ToolTipText = "Reading in user scale of the record"
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "UserScaleName"
        Me.DataGridViewTextBoxColumn8.HeaderText = "User Scale"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.ToolTipText = "User scale name of the record"
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Temp"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Temperature"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.ToolTipText = "Temperature of record when measured"
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "UserName"
        Me.DataGridViewTextBoxColumn10.HeaderText = "Operator"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.ToolTipText = "Owner of the record"
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "DateTime"
        Me.DataGridViewTextBoxColumn11.HeaderText = "Date Time"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.ToolTipText = "Date & time stamp of the record"
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "ProdTag"
        Me.DataGridViewTextBoxColumn12.HeaderText = "M/c Tag"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.ToolTipText = "Measuring instrument identification number"
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "ProdModel"
        Me.DataGridViewTextBoxColumn13.HeaderText = "M/c Model"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.ToolTipText = "Model number of measuring instrument"
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "ProdSrNo"
        Me.DataGridViewTextBoxColumn14.HeaderText = "M/c S. No"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.ToolTipText = "Serial number of measuring instrument"
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "ProdLocation"
        Me.DataGridViewTextBoxColumn15.HeaderText = "M/c Location"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.ToolTipText = "Location where the measuring instrument is kept"
        '
        'Accept
        '
        Me.Accept.DataPropertyName = "Accept"
        Me.Accept.HeaderText = "Accept"
        Me.Accept.Name = "Accept"
        Me.Accept.ReadOnly = True
        Me.Accept.ToolTipText = "Review status"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TableLayoutPanel19)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox4.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(5, 5)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(5)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(1006, 300)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Search for"
        '
        'TableLayoutPanel19
        '
        Me.TableLayoutPanel19.ColumnCount = 4
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel19.Controls.Add(Me.ReviewSinglePage, 0, 4)
        Me.TableLayoutPanel19.Controls.Add(Me.RejectBtn, 0, 4)
        Me.TableLayoutPanel19.Controls.Add(Me.AcceptBtn, 0, 4)
        Me.TableLayoutPanel19.Controls.Add(Me.SearchOperator, 3, 2)
        Me.TableLayoutPanel19.Controls.Add(Me.EndDateTimePick, 3, 1)
        Me.TableLayoutPanel19.Controls.Add(Me.SearchLocation, 1, 1)
        Me.TableLayoutPanel19.Controls.Add(Me.Label4, 0, 3)
        Me.TableLayoutPanel19.Controls.Add(Me.Label5, 0, 2)
        Me.TableLayoutPanel19.Controls.Add(Me.Label6, 0, 1)
        Me.TableLayoutPanel19.Controls.Add(Me.Label7, 0, 0)
        Me.TableLayoutPanel19.Controls.Add(Me.SearchTag, 1, 0)
        Me.TableLayoutPanel19.Controls.Add(Me.Label8, 2, 0)
        Me.TableLayoutPanel19.Controls.Add(Me.Label9, 2, 1)
        Me.TableLayoutPanel19.Controls.Add(Me.Label10, 2, 2)
        Me.TableLayoutPanel19.Controls.Add(Me.StartDateTimePick, 3, 0)
        Me.TableLayoutPanel19.Controls.Add(Me.SearchSampleCBox, 1, 2)
        Me.TableLayoutPanel19.Controls.Add(Me.SearchBatchCBox, 1, 3)
        Me.TableLayoutPanel19.Controls.Add(Me.ReviewerPrint, 2, 4)
        Me.TableLayoutPanel19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel19.Location = New System.Drawing.Point(3, 23)
        Me.TableLayoutPanel19.Name = "TableLayoutPanel19"
        Me.TableLayoutPanel19.RowCount = 5
        Me.TableLayoutPanel19.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel19.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel19.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel19.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel19.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel19.Size = New System.Drawing.Size(1000, 274)
        Me.TableLayoutPanel19.TabIndex = 0
        '
        'ReviewSinglePage
        '
        Me.ReviewSinglePage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReviewSinglePage.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReviewSinglePage.Location = New System.Drawing.Point(510, 221)
        Me.ReviewSinglePage.Margin = New System.Windows.Forms.Padding(10, 5, 10, 5)
        Me.ReviewSinglePage.Name = "ReviewSinglePage"
        Me.ReviewSinglePage.Size = New System.Drawing.Size(230, 48)
        Me.ReviewSinglePage.TabIndex = 14
        Me.ReviewSinglePage.Text = "Print Single Page"
        Me.SpecialTooltip.SetToolTip(Me.ReviewSinglePage, "Print selected data")
        Me.ReviewSinglePage.UseVisualStyleBackColor = True
        '
        'RejectBtn
        '
        Me.RejectBtn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RejectBtn.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RejectBtn.Location = New System.Drawing.Point(10, 221)
        Me.RejectBtn.Margin = New System.Windows.Forms.Padding(10, 5, 10, 5)
        Me.RejectBtn.Name = "RejectBtn"
        Me.RejectBtn.Size = New System.Drawing.Size(230, 48)
        Me.RejectBtn.TabIndex = 6
        Me.RejectBtn.Text = "Reject"
        Me.SpecialTooltip.SetToolTip(Me.RejectBtn, "Mark the selected records rejected")
        Me.RejectBtn.UseVisualStyleBackColor = True
        '
        'AcceptBtn
        '
        Me.AcceptBtn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AcceptBtn.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AcceptBtn.Location = New System.Drawing.Point(260, 221)
        Me.AcceptBtn.Margin = New System.Windows.Forms.Padding(10, 5, 10, 5)
        Me.AcceptBtn.Name = "AcceptBtn"
        Me.AcceptBtn.Size = New System.Drawing.Size(230, 48)
        Me.AcceptBtn.TabIndex = 5
        Me.AcceptBtn.Text = "Accept"
        Me.SpecialTooltip.SetToolTip(Me.AcceptBtn, "Mark the selected records accepted")
        Me.AcceptBtn.UseVisualStyleBackColor = True
        '
        'SearchOperator
        '
        Me.SearchOperator.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SearchOperator.AutoCompleteCustomSource.AddRange(New String() {"Any"})
        Me.SearchOperator.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchOperator.FormattingEnabled = True
        Me.SearchOperator.Items.AddRange(New Object() {" "})
        Me.SearchOperator.Location = New System.Drawing.Point(753, 121)
        Me.SearchOperator.Name = "SearchOperator"
        Me.SearchOperator.Size = New System.Drawing.Size(244, 28)
        Me.SearchOperator.TabIndex = 9
        Me.SpecialTooltip.SetToolTip(Me.SearchOperator, "Search by Operator")
        '
        'EndDateTimePick
        '
        Me.EndDateTimePick.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EndDateTimePick.CustomFormat = "dd MMM yyyy"
        Me.EndDateTimePick.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EndDateTimePick.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.EndDateTimePick.Location = New System.Drawing.Point(753, 67)
        Me.EndDateTimePick.Name = "EndDateTimePick"
        Me.EndDateTimePick.Size = New System.Drawing.Size(244, 27)
        Me.EndDateTimePick.TabIndex = 8
        Me.SpecialTooltip.SetToolTip(Me.EndDateTimePick, "Search for data till .. .")
        '
        'SearchLocation
        '
        Me.SearchLocation.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SearchLocation.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchLocation.FormattingEnabled = True
        Me.SearchLocation.Items.AddRange(New Object() {" "})
        Me.SearchLocation.Location = New System.Drawing.Point(253, 67)
        Me.SearchLocation.Name = "SearchLocation"
        Me.SearchLocation.Size = New System.Drawing.Size(244, 28)
        Me.SearchLocation.TabIndex = 2
        Me.SpecialTooltip.SetToolTip(Me.SearchLocation, "Search by location")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 162)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(244, 54)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Batch No"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SpecialTooltip.SetToolTip(Me.Label4, "Search by Batch Number")
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(3, 108)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(244, 54)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Sample Name"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SpecialTooltip.SetToolTip(Me.Label5, "Search by Sample Name")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(3, 54)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(244, 54)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Location"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SpecialTooltip.SetToolTip(Me.Label6, "Search by Instrument Location")
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(3, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(244, 54)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Instrument Tag / ID"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SpecialTooltip.SetToolTip(Me.Label7, "Search by Instrument Tag/ID")
        '
        'SearchTag
        '
        Me.SearchTag.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SearchTag.BackColor = System.Drawing.SystemColors.Window
        Me.SearchTag.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchTag.FormattingEnabled = True
        Me.SearchTag.Location = New System.Drawing.Point(253, 13)
        Me.SearchTag.Name = "SearchTag"
        Me.SearchTag.Size = New System.Drawing.Size(244, 28)
        Me.SearchTag.TabIndex = 1
        Me.SpecialTooltip.SetToolTip(Me.SearchTag, "Search by instrument")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(503, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(244, 54)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "Start Date"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(503, 54)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(244, 54)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "End Date"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(503, 108)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(244, 54)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "Operator"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SpecialTooltip.SetToolTip(Me.Label10, "Search by Operator")
        '
        'StartDateTimePick
        '
        Me.StartDateTimePick.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StartDateTimePick.CustomFormat = "dd MMM yyyy"
        Me.StartDateTimePick.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartDateTimePick.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.StartDateTimePick.Location = New System.Drawing.Point(753, 13)
        Me.StartDateTimePick.Name = "StartDateTimePick"
        Me.StartDateTimePick.Size = New System.Drawing.Size(244, 27)
        Me.StartDateTimePick.TabIndex = 7
        Me.SpecialTooltip.SetToolTip(Me.StartDateTimePick, "Search for data from .. .")
        '
        'SearchSampleCBox
        '
        Me.SearchSampleCBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SearchSampleCBox.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchSampleCBox.FormattingEnabled = True
        Me.SearchSampleCBox.Location = New System.Drawing.Point(253, 121)
        Me.SearchSampleCBox.Name = "SearchSampleCBox"
        Me.SearchSampleCBox.Size = New System.Drawing.Size(244, 28)
        Me.SearchSampleCBox.TabIndex = 3
        Me.SpecialTooltip.SetToolTip(Me.SearchSampleCBox, "Search by Sample Name")
        '
        'SearchBatchCBox
        '
        Me.SearchBatchCBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SearchBatchCBox.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchBatchCBox.FormattingEnabled = True
        Me.SearchBatchCBox.Location = New System.Drawing.Point(253, 175)
        Me.SearchBatchCBox.Name = "SearchBatchCBox"
        Me.SearchBatchCBox.Size = New System.Drawing.Size(244, 28)
        Me.SearchBatchCBox.TabIndex = 4
        Me.SpecialTooltip.SetToolTip(Me.SearchBatchCBox, "Search by Batch No")
        '
        'ReviewerPrint
        '
        Me.ReviewerPrint.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReviewerPrint.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReviewerPrint.Location = New System.Drawing.Point(760, 221)
        Me.ReviewerPrint.Margin = New System.Windows.Forms.Padding(10, 5, 10, 5)
        Me.ReviewerPrint.Name = "ReviewerPrint"
        Me.ReviewerPrint.Size = New System.Drawing.Size(230, 48)
        Me.ReviewerPrint.TabIndex = 11
        Me.ReviewerPrint.Text = "Print Report"
        Me.SpecialTooltip.SetToolTip(Me.ReviewerPrint, "Print one selected data")
        Me.ReviewerPrint.UseVisualStyleBackColor = True
        '
        'SetPage
        '
        Me.SetPage.BackColor = System.Drawing.SystemColors.Window
        Me.SetPage.Controls.Add(Me.TableLayoutPanel12)
        Me.SetPage.ImageIndex = 3
        Me.SetPage.Location = New System.Drawing.Point(4, 4)
        Me.SetPage.Margin = New System.Windows.Forms.Padding(0)
        Me.SetPage.Name = "SetPage"
        Me.SetPage.Size = New System.Drawing.Size(1016, 620)
        Me.SetPage.TabIndex = 3
        Me.SetPage.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel12
        '
        Me.TableLayoutPanel12.ColumnCount = 1
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel12.Controls.Add(Me.DataGridView3, 0, 1)
        Me.TableLayoutPanel12.Controls.Add(Me.TableLayoutPanel15, 0, 0)
        Me.TableLayoutPanel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel12.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel12.Name = "TableLayoutPanel12"
        Me.TableLayoutPanel12.RowCount = 2
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel12.Size = New System.Drawing.Size(1016, 620)
        Me.TableLayoutPanel12.TabIndex = 0
        '
        'DataGridView3
        '
        Me.DataGridView3.AllowUserToAddRows = False
        Me.DataGridView3.AllowUserToDeleteRows = False
        Me.DataGridView3.AllowUserToOrderColumns = True
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridView3.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridView3.AutoGenerateColumns = False
        Me.DataGridView3.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ProdIDDataGridViewTextBoxColumn, Me.ProdTagDataGridViewTextBoxColumn, Me.ProdModelDataGridViewTextBoxColumn, Me.ProdSrNoDataGridViewTextBoxColumn, Me.ProdLocationDataGridViewTextBoxColumn, Me.ProdCalDue, Me.ProdComPortDataGridViewTextBoxColumn, Me.ProdBaudrateDataGridViewTextBoxColumn, Me.ProdParityDataGridViewTextBoxColumn, Me.ProdDataBitsDataGridViewTextBoxColumn, Me.ProdStopBitsDataGridViewTextBoxColumn})
        Me.DataGridView3.DataSource = Me.ProductSettingsBindingSource
        Me.DataGridView3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView3.Location = New System.Drawing.Point(3, 375)
        Me.DataGridView3.Name = "DataGridView3"
        Me.DataGridView3.RowTemplate.Height = 28
        Me.DataGridView3.ReadOnly = True
        Me.DataGridView3.Size = New System.Drawing.Size(1010, 242)
        Me.DataGridView3.TabIndex = 14
        Me.SpecialTooltip.SetToolTip(Me.DataGridView3, "Instrument Details")
        '
        'ProdIDDataGridViewTextBoxColumn
        '
        Me.ProdIDDataGridViewTextBoxColumn.DataPropertyName = "ProdID"
        Me.ProdIDDataGridViewTextBoxColumn.HeaderText = "S.No"
        Me.ProdIDDataGridViewTextBoxColumn.Name = "ProdIDDataGridViewTextBoxColumn"
        Me.ProdIDDataGridViewTextBoxColumn.ReadOnly = True
        Me.ProdIDDataGridViewTextBoxColumn.ToolTipText = "Serial number of instrument record"
        Me.ProdIDDataGridViewTextBoxColumn.Visible = False
        Me.ProdIDDataGridViewTextBoxColumn.Width = 68
        '
        'ProdTagDataGridViewTextBoxColumn
        '
        Me.ProdTagDataGridViewTextBoxColumn.DataPropertyName = "ProdTag"
        Me.ProdTagDataGridViewTextBoxColumn.HeaderText = "Tag"
        Me.ProdTagDataGridViewTextBoxColumn.Name = "ProdTagDataGridViewTextBoxColumn"
        Me.ProdTagDataGridViewTextBoxColumn.ReadOnly = True
        Me.ProdTagDataGridViewTextBoxColumn.ToolTipText = "A unique identification of the instrument"
        Me.ProdTagDataGridViewTextBoxColumn.Width = 61
        '
        'ProdModelDataGridViewTextBoxColumn
        '
        Me.ProdModelDataGridViewTextBoxColumn.DataPropertyName = "ProdModel"
        Me.ProdModelDataGridViewTextBoxColumn.HeaderText = "Model Name"
        Me.ProdModelDataGridViewTextBoxColumn.Name = "ProdModelDataGridViewTextBoxColumn"
        Me.ProdModelDataGridViewTextBoxColumn.ReadOnly = True
        Me.ProdModelDataGridViewTextBoxColumn.ToolTipText = "Model Name of the instrument"
        Me.ProdModelDataGridViewTextBoxColumn.Width = 128
        '
        'ProdSrNoDataGridViewTextBoxColumn
        '
        Me.ProdSrNoDataGridViewTextBoxColumn.DataPropertyName = "ProdSrNo"
        Me.ProdSrNoDataGridViewTextBoxColumn.HeaderText = "Inst. Serial No"
        Me.ProdSrNoDataGridViewTextBoxColumn.Name = "ProdSrNoDataGridViewTextBoxColumn"
        Me.ProdSrNoDataGridViewTextBoxColumn.ReadOnly = True
        Me.ProdSrNoDataGridViewTextBoxColumn.ToolTipText = "Serial number of the instrument"
        Me.ProdSrNoDataGridViewTextBoxColumn.Width = 134
        '
        'ProdLocationDataGridViewTextBoxColumn
        '
        Me.ProdLocationDataGridViewTextBoxColumn.DataPropertyName = "ProdLocation"
        Me.ProdLocationDataGridViewTextBoxColumn.HeaderText = "Location"
        Me.ProdLocationDataGridViewTextBoxColumn.Name = "ProdLocationDataGridViewTextBoxColumn"
        Me.ProdLocationDataGridViewTextBoxColumn.ReadOnly = True
        Me.ProdLocationDataGridViewTextBoxColumn.ToolTipText = "Place where the instrument is located"
        Me.ProdLocationDataGridViewTextBoxColumn.Width = 96
        '
        'ProdCalDue
        '
        Me.ProdCalDue.DataPropertyName = "ProdCalDue"
        Me.ProdCalDue.HeaderText = "Cal. Due"
        Me.ProdCalDue.Name = "ProdCalDue"
        Me.ProdCalDue.ReadOnly = True
        Me.ProdCalDue.ToolTipText = "Due date for calibration of the instrument"
        Me.ProdCalDue.Width = 96
        '
        'ProdComPortDataGridViewTextBoxColumn
        '
        Me.ProdComPortDataGridViewTextBoxColumn.DataPropertyName = "ProdComPort"
        Me.ProdComPortDataGridViewTextBoxColumn.HeaderText = "Com Port"
        Me.ProdComPortDataGridViewTextBoxColumn.Name = "ProdComPortDataGridViewTextBoxColumn"
        Me.ProdComPortDataGridViewTextBoxColumn.ReadOnly = True
    End Sub

End Class
