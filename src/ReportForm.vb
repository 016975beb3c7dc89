Public Class ReportForm

    Private Sub ReportForm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing the window only hides the report, so the Report menu can show it again; a
        ' logoff or shutdown still closes it.
        If e.CloseReason = CloseReason.UserClosing Then
            Me.Hide()
            e.Cancel = True
        End If
    End Sub
End Class
