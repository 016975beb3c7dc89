Public Class ReportForm

    Private Sub ReportForm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing only hides the report, so the Report menu can show it again.
        Me.Hide()
        e.Cancel = True
    End Sub
End Class
