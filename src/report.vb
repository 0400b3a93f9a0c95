''' <summary>
''' Error list window that keeps FileCleaner's reportloaded flag in step through loaded: true on
''' load, false when cleared and closed or closed any other way, so clean calls Show only when it is
''' not open.
''' </summary>
Public Class report

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        List.Items.Clear()
        loaded(False)
        Me.Close()
    End Sub

    Private Sub report_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        loaded(True)
    End Sub

    Private Sub report_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        loaded(False)
    End Sub

    Private Sub report_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        loaded(False)
    End Sub
End Class
