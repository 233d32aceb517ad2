''' <summary>
''' A settings form picks which check each of three send buttons uses: a sum, CRC-8, CRC-16 or
''' CRC-32. Its radio-button choices are saved with SaveSetting when the form closes and read back
''' with GetSetting when it loads, under application "SerialPort1" and section "crc". Each handler
''' renames btnParitySum1, btnParitySum2 or btnParitySum3 on sendAutoParity to show the chosen
''' method. Restoring the choices in the Load handler also sets those labels, because checking a
''' button raises its CheckedChanged handler.
''' </summary>
Public Class crc
    ''' <summary>
    ''' Writes every radio button's Checked state as the text "True" or "False", one key per button,
    ''' so the Load handler can read each one back by the same name.
    ''' </summary>
    Private Sub crc_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        SaveSetting("SerialPort1", "crc", "rdbSum1", rdbSum1.Checked)
        SaveSetting("SerialPort1", "crc", "rdbSum2", rdbSum2.Checked)
        SaveSetting("SerialPort1", "crc", "rdbSum3", rdbSum3.Checked)
        SaveSetting("SerialPort1", "crc", "rdbCRC8_1", rdbCRC8_1.Checked)
        SaveSetting("SerialPort1", "crc", "rdbCRC8_2", rdbCRC8_2.Checked)
        SaveSetting("SerialPort1", "crc", "rdbCRC8_3", rdbCRC8_3.Checked)
        SaveSetting("SerialPort1", "crc", "rdbCRC16_1", rdbCRC16_1.Checked)
        SaveSetting("SerialPort1", "crc", "rdbCRC16_2", rdbCRC16_2.Checked)
        SaveSetting("SerialPort1", "crc", "rdbCRC16_3", rdbCRC16_3.Checked)
        SaveSetting("SerialPort1", "crc", "rdbCRC32_1", rdbCRC32_1.Checked)
        SaveSetting("SerialPort1", "crc", "rdbCRC32_2", rdbCRC32_2.Checked)
        SaveSetting("SerialPort1", "crc", "rdbCRC32_3", rdbCRC32_3.Checked)
    End Sub
    ''' <summary>
    ''' Each GetSetting result is a string that is implicitly converted to Boolean. On a first run
    ''' no keys exist, so the defaults apply: "True" for the three Sum buttons and "False" for the
    ''' rest. Only a change to True raises CheckedChanged with a checked button, so only the
    ''' restored choice of each group renames its button.
    ''' </summary>
    Sub crc_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        rdbSum1.Checked = GetSetting("SerialPort1", "crc", "rdbSum1", True)
        rdbSum2.Checked = GetSetting("SerialPort1", "crc", "rdbSum2", True)
        rdbSum3.Checked = GetSetting("SerialPort1", "crc", "rdbSum3", True)
        rdbCRC8_1.Checked = GetSetting("SerialPort1", "crc", "rdbCRC8_1", False)
        rdbCRC8_2.Checked = GetSetting("SerialPort1", "crc", "rdbCRC8_2", False)
        rdbCRC8_3.Checked = GetSetting("SerialPort1", "crc", "rdbCRC8_3", False)
        rdbCRC16_1.Checked = GetSetting("SerialPort1", "crc", "rdbCRC16_1", False)
        rdbCRC16_2.Checked = GetSetting("SerialPort1", "crc", "rdbCRC16_2", False)
        rdbCRC16_3.Checked = GetSetting("SerialPort1", "crc", "rdbCRC16_3", False)
        rdbCRC32_1.Checked = GetSetting("SerialPort1", "crc", "rdbCRC32_1", False)
        rdbCRC32_2.Checked = GetSetting("SerialPort1", "crc", "rdbCRC32_2", False)
        rdbCRC32_3.Checked = GetSetting("SerialPort1", "crc", "rdbCRC32_3", False)
        ' Appends read-only help text that names the polynomial used for each CRC width and the
        ' byte output orders. This text is only informational and does not change which method is
        ' selected.
        TextBox1.AppendText("校验简要说明:CRC校验方式多样,本工具所使用的校验方式及结果，均用专门的CRC-Cal验证过,校验方式给出如下:" + vbCrLf + vbCrLf)
        TextBox1.AppendText("1.CRC-8校验:Poly 0x07:(X8+X2 +X1+1)" + vbCrLf + vbCrLf)
        TextBox1.AppendText("2.CRC-16校验:CRC-16/MODBUS,Poly 0x8005:(x16+x15+x2+1)" + vbCrLf + vbCrLf)
        TextBox1.AppendText("3.CRC-32:Poly 0x4C11DB7:(x32+x26+x23+x22+x16+x12+x11+x10+x8+x7+x5+x4+x2+x+1)" + vbCrLf + vbCrLf)
        TextBox1.AppendText("4.本工具定义了几种字节结果输出方式,仅低字节,高前低后和低前高后,可在主面板自由选择" + vbCrLf + vbCrLf)
    End Sub

    ''' <summary>
    ''' The handler pattern below repeats twelve times, once per button. Each acts only when its
    ''' radio button becomes checked. When the same event fires for a button being unchecked, it
    ''' does nothing, so the newly checked sibling sets the label alone.
    ''' </summary>
    Private Sub rdbSum1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbSum1.CheckedChanged
        If rdbSum1.Checked Then
            sendAutoParity.btnParitySum1.Text = "发送1 Sum"
        End If
    End Sub

    Private Sub rdbCRC8_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbCRC8_1.CheckedChanged
        If rdbCRC8_1.Checked Then
            sendAutoParity.btnParitySum1.Text = "发送1 CRC8"
        End If
    End Sub

    Private Sub rdbCRC16_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbCRC16_1.CheckedChanged
        If rdbCRC16_1.Checked Then
            sendAutoParity.btnParitySum1.Text = "发送1 CRC16"
        End If
    End Sub

    Private Sub rdbCRC32_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbCRC32_1.CheckedChanged
        If rdbCRC32_1.Checked Then
            sendAutoParity.btnParitySum1.Text = "发送1 CRC32"
        End If
    End Sub

    ''' <summary>
    ''' Group 2 handlers write only to btnParitySum2. They mirror the group 1 labels with the prefix
    ''' "发送2".
    ''' </summary>
    Private Sub rdbSum2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbSum2.CheckedChanged
        If rdbSum2.Checked Then
            sendAutoParity.btnParitySum2.Text = "发送2 Sum"
        End If
    End Sub

    Private Sub rdbCRC8_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbCRC8_2.CheckedChanged
        If rdbCRC8_2.Checked Then
            sendAutoParity.btnParitySum2.Text = "发送2 CRC8"
        End If
    End Sub

    Private Sub rdbCRC16_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbCRC16_2.CheckedChanged
        If rdbCRC16_2.Checked Then
            sendAutoParity.btnParitySum2.Text = "发送2 CRC16"
        End If
    End Sub

    Private Sub rdbCRC32_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbCRC32_2.CheckedChanged
        If rdbCRC32_2.Checked Then
            sendAutoParity.btnParitySum2.Text = "发送2 CRC32"
        End If
    End Sub

    ''' <summary>
    ''' Group 3 handlers write only to btnParitySum3 and use the prefix "发送3".
    ''' </summary>
    Private Sub rdbSum3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbSum3.CheckedChanged
        If rdbSum3.Checked Then
            sendAutoParity.btnParitySum3.Text = "发送3 Sum"
        End If
    End Sub

    Private Sub rdbCRC8_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbCRC8_3.CheckedChanged
        If rdbCRC8_3.Checked Then
            sendAutoParity.btnParitySum3.Text = "发送3 CRC8"
        End If
    End Sub

    Private Sub rdbCRC16_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbCRC16_3.CheckedChanged
        If rdbCRC16_3.Checked Then
            sendAutoParity.btnParitySum3.Text = "发送3 CRC16"

        End If
    End Sub

    ''' <summary>
    ''' This is the last handler. A new method or group needs a matching radio button, a handler
    ''' here, and a SaveSetting/GetSetting pair above with the same key.
    ''' </summary>
    Private Sub rdbCRC32_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbCRC32_3.CheckedChanged
        If rdbCRC32_3.Checked Then
            sendAutoParity.btnParitySum3.Text = "发送3 CRC32"
        End If
    End Sub


End Class
