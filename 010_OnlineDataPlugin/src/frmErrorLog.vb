''' <summary>
''' Lists the errors of the online layers, newest last. It shows itself with each new error.
''' </summary>
Public Class frmErrorLog

    Public Sub Add(ByVal ex As Exception)
        txtLog.AppendText(Date.Now.ToString & "  " & ex.ToString & vbCrLf & vbCrLf)
        Me.Show()
    End Sub

    Private Sub frmErrorLog_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing by the user only hides the log, which keeps it.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Visible = False
        End If
    End Sub
End Class
