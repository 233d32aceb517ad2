''' <summary>
''' 高级设置: the serial receive delay in milliseconds (sendAutoParity.intSerialReceiveDelayMs), the
''' time the receive thread waits after data arrives so that the rest of a chunk comes with it.
''' </summary>
Public Class formAdvanced
    Private Sub formAdvanced_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        nudReceiveDelay.Value = sendAutoParity.intSerialReceiveDelayMs
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        sendAutoParity.intSerialReceiveDelayMs = nudReceiveDelay.Value
        Me.Close()
    End Sub
End Class
