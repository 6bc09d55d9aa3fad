''' <summary>
''' Shows one message of Form1. OK closes it with DialogResult.OK; where a caller disables OK, the
''' window's close box closes it.
''' </summary>
Public Class Dialog

    Private Sub OKBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKBtn.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
