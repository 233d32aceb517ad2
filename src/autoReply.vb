''' <summary>
''' 判断数据自动回复: what to look for in received data, what to answer, and whether the answer
''' is hex. sendAutoParity.autoReplyFunction answers while boolAutoReplyEnable is True.
''' </summary>
Public Class autoReply
    Public boolAutoReplyEnable As Boolean

    Private Sub chxAutoReplyEnable_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chxAutoReplyEnable.CheckedChanged
        boolAutoReplyEnable = chxAutoReplyEnable.Checked
    End Sub

    '关闭窗口只是隐藏，设置和启用状态保留
    Private Sub autoReply_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub
End Class
