Imports System.Drawing.Printing
Imports System.Data.SqlClient

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the instrument typed into the form. The ProductSettings table is reloaded from the
    ''' database and searched for a row whose tag equals TagCBox.Text. If no row matches, the fields
    ''' are checked and a new row is inserted; if one matches, that row is overwritten. Either path
    ''' writes to the database, adds an audit trail entry and calls LoadDataBase. A validation
    ''' failure leaves the method through Exit Sub, so nothing is saved or logged.
    ''' </summary>
    Private Sub InstrumentSaveBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InstrumentSaveBtn.Click
        Dim i As Int16
        Dim ProductSettingsDataTable1 As New DataSet1.ProductSettingsDataTable
        Dim ProductSettingsRow1 As DataSet1.ProductSettingsRow

        Try
            IdleTimer.Enabled = False
            ' Restarts the idle countdown. The logoff time is in minutes and the timer needs
            ' milliseconds, so 5 minutes gives 5 * 60000 = 300000. Disabling and then re-enabling
            ' the timer starts the count again from zero.
            IdleTimer.Interval = iLogOffTime * 60000
            IdleTimer.Enabled = True
            ProductSettingsTableAdapter1.Fill(ProductSettingsDataTable1)
            DataGridView3.DataSource = ProductSettingsDataTable1
            ' If no tag matches, the For counter finishes one past the last index, so with 3 rows
            ' i ends at 3. Exit For on a match leaves i on that row, for example 1.
            For i = 0 To ProductSettingsDataTable1.Rows.Count - 1
                If TagCBox.Text = ProductSettingsDataTable1(i)(ProductSettingsDataTable1.ProdTagColumn.Ordinal) Then Exit For
            Next
            ' i equal to the row count means no stored row has this tag, so the entry is treated
            ' as a new instrument.
            If i = ProductSettingsDataTable1.Rows.Count Then
                Dialog.Label1.BackColor = Color.Transparent
                Dialog.OKBtn.Enabled = False
                Dialog.Label1.Text = "Creating new instrument .. ."
                ' The dialog is first shown modeless as a progress notice. Each failed check below
                ' closes it and shows it again modally, with the OK button enabled and the message
                ' changed.
                Dialog.Show()
                ProductSettingsRow1 = ProductSettingsDataTable1.NewProductSettingsRow
                ' Tag and model name are trimmed before their length is checked, but serial number
                ' and location are not. So "  ab" fails here as a tag, yet passes as a serial
                ' number because Len counts the spaces.
                If Len(Trim(TagCBox.Text)) < 4 Then
                    Dialog.Close()
                    Dialog.Label1.BackColor = Color.Transparent
                    Dialog.OKBtn.Enabled = True
                    Dialog.Label1.Text = "Tag/ID name too small. Please update .. ."
                    Dialog.ShowDialog()
                    Exit Sub
                End If
                If Len(Trim(ModelnameCBox.Text)) < 4 Then
                    Dialog.Close()
                    Dialog.Label1.BackColor = Color.Transparent
                    Dialog.OKBtn.Enabled = True
                    Dialog.Label1.Text = "Model name too small. Please update .. ."
                    Dialog.ShowDialog()
                    Exit Sub
                End If
                If Len(SrNoTBox.Text) < 4 Then
                    Dialog.Close()
                    Dialog.Label1.BackColor = Color.Transparent
                    Dialog.OKBtn.Enabled = True
                    Dialog.Label1.Text = "Enter exact serial number .. ."
                    Dialog.ShowDialog()
                    Exit Sub
                End If
                If Len(LocationTBox.Text) < 4 Then
                    Dialog.Close()
                    Dialog.Label1.BackColor = Color.Transparent
                    Dialog.OKBtn.Enabled = True
                    Dialog.Label1.Text = "Fill Location details .. ."
                    Dialog.ShowDialog()
                    Exit Sub
                End If
                If SelectComPortCBox.Text = "" Then
                    Dialog.Close()
                    Dialog.Label1.BackColor = Color.Transparent
                    Dialog.OKBtn.Enabled = True
                    Dialog.Label1.Text = "Select serial Port .. ."
                    Dialog.ShowDialog()
                    Exit Sub
                End If
                If SetBaudrateCBox.Text = "" Then
                    Dialog.Close()
                    Dialog.Label1.BackColor = Color.Transparent
                    Dialog.OKBtn.Enabled = True
                    Dialog.Label1.Text = "Select baudrate .. ."
                    Dialog.ShowDialog()
                    Exit Sub
                End If
                ' Parity, data bits and stop bits are not rejected when empty. They get the
                ' defaults None, 8 and 1, which are written back into the combo boxes, so the user
                ' also sees them.
                If SetParityCBox.Text = "" Then SetParityCBox.Text = "None"
                If SetDatabitsCBox.Text = "" Then SetDatabitsCBox.Text = "8"
                If SetStopbitsCBox.Text = "" Then SetStopbitsCBox.Text = "1"
                Dialog.Close()

                ' The new row goes at the end of the table, so its index equals the old row count,
                ' which is i. That is why the column writes below, indexed by i, land on the new
                ' row.
                ProductSettingsDataTable1.AddProductSettingsRow(ProductSettingsRow1)
                ProductSettingsDataTable1(i)(ProductSettingsDataTable1.ProdModelColumn.Ordinal) = ModelnameCBox.Text
                ProductSettingsDataTable1(i)(ProductSettingsDataTable1.ProdSrNoColumn.Ordinal) = SrNoTBox.Text
                ProductSettingsDataTable1(i)(ProductSettingsDataTable1.ProdLocationColumn.Ordinal) = LocationTBox.Text
                ProductSettingsDataTable1(i)(ProductSettingsDataTable1.ProdTagColumn.Ordinal) = TagCBox.Text
                ProductSettingsDataTable1(i)(ProductSettingsDataTable1.ProdComPortColumn.Ordinal) = SelectComPortCBox.Text
                ProductSettingsDataTable1(i)(ProductSettingsDataTable1.ProdBaudrateColumn.Ordinal) = SetBaudrateCBox.Text
                ProductSettingsDataTable1(i)(ProductSettingsDataTable1.ProdParityColumn.Ordinal) = SetParityCBox.Text
                ProductSettingsDataTable1(i)(ProductSettingsDataTable1.ProdDataBitsColumn.Ordinal) = SetDatabitsCBox.Text
                ProductSettingsDataTable1(i)(ProductSettingsDataTable1.ProdStopBitsColumn.Ordinal) = SetStopbitsCBox.Text
                ' Only the date part of the picker value is stored, so any time of day is dropped.
                ProductSettingsDataTable1(i)(ProductSettingsDataTable1.ProdCalDueColumn.Ordinal) = DateTimePicker1.Value.Date
                ' Update sends the added row to the database as an insert.
                ProductSettingsTableAdapter1.Update(ProductSettingsDataTable1)
                ' The new tag is added to the combo list so it can be picked at once, before
                ' LoadDataBase runs.
                TagCBox.Items.Add(TagCBox.Text)
                EventsTrailTableAdapter1.Insert("A new instrument added", Now(), OperatorName, "")
            Else
                ' For an existing instrument, only model name, serial number, port and baud rate
                ' are checked. Tag and location have no length check here, and empty parity, data
                ' bits or stop bits are saved as they are, without the defaults used for a new
                ' instrument.
                If Len(Trim(ModelnameCBox.Text)) < 4 Then
                    Dialog.Label1.BackColor = Color.Transparent
                    Dialog.OKBtn.Enabled = True
                    Dialog.Label1.Text = "Model name too small. Please change .. ."
                    Dialog.ShowDialog()
                    Exit Sub
                End If

                If Len(SrNoTBox.Text) < 4 Then
                    Dialog.Label1.BackColor = Color.Transparent
                    Dialog.OKBtn.Enabled = True
                    Dialog.Label1.Text = "Serial number too small. Please change .. ."
                    Dialog.ShowDialog()
                    Exit Sub
                End If

                If SelectComPortCBox.Text = "" Then
                    Dialog.Label1.BackColor = Color.Transparent
                    Dialog.OKBtn.Enabled = True
                    Dialog.Label1.Text = "Select serial Port .. ."
                    Dialog.ShowDialog()
                    Exit Sub
                End If

                If SetBaudrateCBox.Text = "" Then
                    Dialog.Label1.BackColor = Color.Transparent
                    Dialog.OKBtn.Enabled = True
                    Dialog.Label1.Text = "Select baudrate .. ."
                    Dialog.ShowDialog()
                    Exit Sub
                End If

                ' Every column of the matched row is overwritten from the form. This includes the
                ' tag, which already equals TagCBox.Text.
                ProductSettingsDataTable1(i)(ProductSettingsDataTable1.ProdModelColumn.Ordinal) = ModelnameCBox.Text
                ProductSettingsDataTable1(i)(ProductSettingsDataTable1.ProdSrNoColumn.Ordinal) = SrNoTBox.Text
                ProductSettingsDataTable1(i)(ProductSettingsDataTable1.ProdLocationColumn.Ordinal) = LocationTBox.Text
                ProductSettingsDataTable1(i)(ProductSettingsDataTable1.ProdTagColumn.Ordinal) = TagCBox.Text
                ProductSettingsDataTable1(i)(ProductSettingsDataTable1.ProdComPortColumn.Ordinal) = SelectComPortCBox.Text
                ProductSettingsDataTable1(i)(ProductSettingsDataTable1.ProdBaudrateColumn.Ordinal) = SetBaudrateCBox.Text
                ProductSettingsDataTable1(i)(ProductSettingsDataTable1.ProdParityColumn.Ordinal) = SetParityCBox.Text
                ProductSettingsDataTable1(i)(ProductSettingsDataTable1.ProdDataBitsColumn.Ordinal) = SetDatabitsCBox.Text
                ProductSettingsDataTable1(i)(ProductSettingsDataTable1.ProdStopBitsColumn.Ordinal) = SetStopbitsCBox.Text
                ProductSettingsDataTable1(i)(ProductSettingsDataTable1.ProdCalDueColumn.Ordinal) = DateTimePicker1.Value.Date
                ' Update sends the modified row back to the database.
                ProductSettingsTableAdapter1.Update(ProductSettingsDataTable1)
                EventsTrailTableAdapter1.Insert("Instrument details updated", Now(), OperatorName, "")
            End If
            ' This runs only after a successful insert or update. The validation branches return
            ' before reaching it.
            LoadDataBase()
        Catch
            ' Any exception from Fill, Update, the audit insert or LoadDataBase comes here. The
            ' user gets a red error message and the failure is logged. If the audit insert on the
            ' last line of this block throws, that exception is not caught in this method.
            Dialog.Label1.BackColor = Color.OrangeRed
            Dialog.Label1.Text = "Error while saving instrument data .. ."
            Dialog.OKBtn.Enabled = True
            Dialog.ShowDialog()
            EventsTrailTableAdapter1.Insert("Error while saving/updating instrument", Now(), OperatorName, "")
        End Try
    End Sub

    ''' <summary>
    ''' When a tag is picked, the table is reloaded and searched the same way as in the save
    ''' handler. The matching row's values are then copied into the form fields. If no row matches,
    ''' i ends at the row count and the fields are left as they were.
    ''' </summary>
    Private Sub TagCBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TagCBox.SelectedIndexChanged
        Dim ProductSettingsDataTable1 As New DataSet1.ProductSettingsDataTable
        Dim i As Int16

        IdleTimer.Enabled = False
        IdleTimer.Interval = iLogOffTime * 60000
        IdleTimer.Enabled = True
        ProductSettingsTableAdapter1.Fill(ProductSettingsDataTable1)
        DataGridView3.DataSource = ProductSettingsDataTable1
        For i = 0 To ProductSettingsDataTable1.Rows.Count - 1
            If TagCBox.Text = ProductSettingsDataTable1(i)(ProductSettingsDataTable1.ProdTagColumn.Ordinal) Then Exit For
        Next
        If i < ProductSettingsDataTable1.Rows.Count Then
            ' Each text column goes through FixNull before it is assigned to a control.
            ModelnameCBox.Text = FixNull(ProductSettingsDataTable1(i)(ProductSettingsDataTable1.ProdModelColumn.Ordinal))
            SrNoTBox.Text = FixNull(ProductSettingsDataTable1(i)(ProductSettingsDataTable1.ProdSrNoColumn.Ordinal))
            LocationTBox.Text = FixNull(ProductSettingsDataTable1(i)(ProductSettingsDataTable1.ProdLocationColumn.Ordinal))
            TagCBox.Text = FixNull(ProductSettingsDataTable1(i)(ProductSettingsDataTable1.ProdTagColumn.Ordinal))
            SelectComPortCBox.Text = (FixNull(ProductSettingsDataTable1(i)(ProductSettingsDataTable1.ProdComPortColumn.Ordinal)))
            SetBaudrateCBox.Text = FixNull(ProductSettingsDataTable1(i)(ProductSettingsDataTable1.ProdBaudrateColumn.Ordinal))
            SetParityCBox.Text = FixNull(ProductSettingsDataTable1(i)(ProductSettingsDataTable1.ProdParityColumn.Ordinal))
            SetDatabitsCBox.Text = FixNull(ProductSettingsDataTable1(i)(ProductSettingsDataTable1.ProdDataBitsColumn.Ordinal))
            SetStopbitsCBox.Text = FixNull(ProductSettingsDataTable1(i)(ProductSettingsDataTable1.ProdStopBitsColumn.Ordinal))
            ' The calibration due date is assigned directly, without FixNull.
            DateTimePicker1.Value = ProductSettingsDataTable1(i)(ProductSettingsDataTable1.ProdCalDueColumn.Ordinal)
        End If

    End Sub

    ''' <summary>
    ''' Prints a single sample report. The user first chooses a printer, then sees a preview, and
    ''' the report is then printed to that printer. Printing happens after the preview closes
    ''' however it was closed, but only if the print dialog returned OK.
    ''' </summary>
    Private Sub SinglePrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SinglePrint.Click
        IdleTimer.Enabled = False
        IdleTimer.Interval = iLogOffTime * 60000
        IdleTimer.Enabled = True
        ' UseEXDialog asks for the newer style of print dialog.
        PrintDialog1.UseEXDialog = True
        If PrintDialog1.ShowDialog() = DialogResult.OK Then
            PrintDocument1.DocumentName = "LanteLin"
            ' The printer settings chosen in the dialog are copied onto the document, so both the
            ' preview and the final print use that printer.
            PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
            ' PageIndex is set to 1 before each rendering pass, because the same document is
            ' rendered twice: once for the preview and once for the printer.
            PageIndex = 1

            PrintPreviewDialog1.Document = PrintDocument1
            PrintPreviewDialog1.ShowDialog()
            ' Mono's preview has no working print button and leaves the document on its preview controller, so the
            ' report goes to the chosen printer through a standard controller once the preview closes.
            PageIndex = 1
            ' StandardPrintController sends the pages to the printer without showing a progress
            ' window.
            PrintDocument1.PrintController = New System.Drawing.Printing.StandardPrintController()
            PrintDocument1.Print()
            ' The audit entry is written only if Print returns without an exception. Nothing is
            ' logged if the print dialog is cancelled.
            EventsTrailTableAdapter1.Insert("Single sample report printed", Now(), OperatorName, "")
        End If
    End Sub

End Class
