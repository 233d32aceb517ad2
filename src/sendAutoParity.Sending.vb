' Drives the sending side of the tool: three send areas, each with a text box, a send button and a
' timer, all go through SendData, which writes the text to udpSendData or MySerialPorts, either as
' space-separated hex bytes or as GB2312 text. SendData then echoes the text to txtDisplay and
' raises the byte and frame counters. After a frame has gone out, SendData1–3 can step a 1–4 byte
' counter inside it (AutoAdd/AutoAddHL through AutoAddBytes) and, with chxAutoParity, strip and
' recompute the trailing checksum through sendParity1–3 and the Sum/CRC helpers. Two shared fields
' tie these steps together: boolHexSelectFlag must be set from the area's hex box before SendData
' or a checksum helper runs, and strSendStringTemp carries the last sent text into the counter
' logic. The other handlers toggle the pause, save and display captions that SendData tests, load
' areas from files, set timer intervals, reset counters, highlight search hits and open companion
' forms.
Imports System.Drawing.Color
Imports System.IO.Ports
Imports System.Text


Partial Public Class sendAutoParity
    Inherits Form

    ''' <summary>
    ''' Sends area 1. Only when that send counted a frame does it step the counter and optionally
    ''' refresh the checksum. It writes the result back into txtSendData1, so the next click or
    ''' Timer1 tick sends the updated frame.
    ''' </summary>
    Private Sub SendData1()

        ' SendData and the checksum helpers read this shared flag, so it is set from this area's
        ' hex box before either runs; the other areas overwrite it in the same way.
        If chxHexSend1.Checked Then
            boolHexSelectFlag = True
        Else
            boolHexSelectFlag = False
        End If

        Dim intFramesBefore As UInteger = intSendBytesFramesCount
        SendData(txtSendData1.Text)   '发送文本框数组

        ' Only a frame that went out is counted up: a paused, empty or failed send leaves it.
        If (intSendBytesFramesCount > intFramesBefore And chxAutoAdd1.Checked And txtAutoAddByteNum1.Text.Length > 0 And Val(txtAutoAddByteNum1.Text) > 0) Then
            ' Both branches read strSendStringTemp, which SendData has just set to the sent text.
            ' They return it rebuilt as two-digit hex bytes joined by single spaces, or unchanged
            ' if it cannot be parsed or is too short for the counter.
            If (rabAutoAddLH.Checked = True) Then
                strSendStringTemp = AutoAdd(txtAutoAddByteNum1.Text, txtAutoAddValue1.Text)
            Else
                strSendStringTemp = AutoAddHL(txtAutoAddByteNum1.Text, txtAutoAddValue1.Text, 1)
            End If


            txtSendData1.Clear()

            '自动循环计算校验
            If (chxAutoParity.Checked = True) Then
                ' This is the number of trailing checksum bytes to strip. Because
                ' rabtnParityLowByte is tested first, any low-byte-only checksum takes 1, and so
                ' does CRC8 by default; CRC16 and a two-byte Sum take 2, and CRC32 takes 4. The
                ' button caption selects the algorithm.
                intLenAutoParity1 = 1
                If (rabtnParityLowByte.Checked) Then
                    intLenAutoParity1 = 1
                ElseIf (btnParitySum1.Text = "发送1 CRC16") Then
                    intLenAutoParity1 = 2
                ElseIf (btnParitySum1.Text = "发送1 CRC32") Then
                    intLenAutoParity1 = 4
                ElseIf (btnParitySum1.Text = "发送1 Sum") Then
                    If (rabtnParitySumHLByte.Checked Or rabtnParitySumHL.Checked) Then
                        intLenAutoParity1 = 2
                    End If
                End If

                ' Each byte of the rebuilt frame takes three characters, so the old checksum is
                ' cut as intLenAutoParity1*3 characters from the end. For example, "01 02 03 06"
                ' (11 chars) with a 1-byte checksum becomes "01 02 03", and sendParity1 then
                ' appends a new one. A frame no longer than the checksum is left as it is.
                If strSendStringTemp.Length > (intLenAutoParity1 * 3) Then
                    Dim checkString As String = strSendStringTemp.Substring(0, strSendStringTemp.Length - (intLenAutoParity1 * 3))
                    txtSendData1.Text = checkString
                    ' sendParity1 works on txtSendData1.Text, which is why the trimmed frame is
                    ' put into the box first and the result is read back from it.
                    sendParity1()
                    strSendStringTemp = txtSendData1.Text
                End If

            End If

            ' With auto-parity off, or with a frame too short to trim, this is just the counted-up
            ' frame from AutoAdd/AutoAddHL.
            txtSendData1.Text = strSendStringTemp

            If rabAutoAddHL.Checked = True Then    '每次都显示自动加数最开始的起始值
                txtAutoAddByteNum1.Text = intStartByte1.ToString()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Same sequence as SendData1 for area 2, using its own controls, intLenAutoParity2,
    ''' sendParity2 and intStartByte2.
    ''' </summary>
    Private Sub SendData2()

        If chxHexSend2.Checked Then
            boolHexSelectFlag = True
        Else
            boolHexSelectFlag = False
        End If

        Dim intFramesBefore As UInteger = intSendBytesFramesCount
        SendData(txtSendData2.Text)   '发送文本框数组

        ' Only a frame that went out is counted up: a paused, empty or failed send leaves it.
        If (intSendBytesFramesCount > intFramesBefore And chxAutoAdd2.Checked And txtAutoAddByteNum2.Text.Length > 0 And Val(txtAutoAddByteNum2.Text) > 0) Then
            If (rabAutoAddLH.Checked = True) Then
                strSendStringTemp = AutoAdd(txtAutoAddByteNum2.Text, txtAutoAddValue2.Text)
            Else
                ' The area number 2 makes AutoAddHL record the position in intStartByte2, which is
                ' written back to the position box below.
                strSendStringTemp = AutoAddHL(txtAutoAddByteNum2.Text, txtAutoAddValue2.Text, 2)
            End If


            txtSendData2.Clear()

            '自动循环计算校验
            If (chxAutoParity.Checked = True) Then
                intLenAutoParity2 = 1
                If (rabtnParityLowByte.Checked) Then
                    intLenAutoParity2 = 1
                ElseIf (btnParitySum2.Text = "发送2 CRC16") Then
                    intLenAutoParity2 = 2
                ElseIf (btnParitySum2.Text = "发送2 CRC32") Then
                    intLenAutoParity2 = 4
                ElseIf (btnParitySum2.Text = "发送2 Sum") Then
                    If (rabtnParitySumHLByte.Checked Or rabtnParitySumHL.Checked) Then
                        intLenAutoParity2 = 2
                    End If
                End If

                If strSendStringTemp.Length > (intLenAutoParity2 * 3) Then
                    Dim checkString As String = strSendStringTemp.Substring(0, strSendStringTemp.Length - (intLenAutoParity2 * 3))
                    txtSendData2.Text = checkString
                    sendParity2()
                    strSendStringTemp = txtSendData2.Text
                End If

            End If

            txtSendData2.Text = strSendStringTemp

            If rabAutoAddHL.Checked = True Then    '每次都显示自动加数最开始的起始值
                txtAutoAddByteNum2.Text = intStartByte2.ToString()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Same as SendData1 for area 3, except that with chxRealTimeUpdate checked the box is first
    ''' reloaded from strFileName3, so edits to that file are picked up on every send.
    ''' </summary>
    Private Sub SendData3()
        If chxHexSend3.Checked Then
            boolHexSelectFlag = True
        Else
            boolHexSelectFlag = False
        End If

        If chxRealTimeUpdate.Checked Then             '实时更新文件内的数据
            Try
                Dim fileReader As String
                ' strFileName3 is set only in btnOpen3_Click; until a file has been chosen there,
                ' the read fails and lands in the Catch.
                fileReader = My.Computer.FileSystem.ReadAllText(strFileName3)
                txtSendData3.Clear()  '清除原数据
                btnOpen3.BackColor = OrangeRed
                txtSendData3.Text = fileReader
            Catch ex As Exception
                ' On a failed read, real-time mode is switched off and btnOpen3 loses its
                ' loaded-file colour, but the send below still goes ahead with whatever the box
                ' holds.
                chxRealTimeUpdate.Checked = False
                btnOpen3.BackColor = Black
                MessageBox.Show(ex.Message + "(先要选择要实时发送的文件数据路径，再勾选实时)", "错误提示")
            End Try
        End If
        Dim intFramesBefore As UInteger = intSendBytesFramesCount
        SendData(txtSendData3.Text)   '发送文本框数组

        ' Only a frame that went out is counted up: a paused, empty or failed send leaves it.
        If (intSendBytesFramesCount > intFramesBefore And chxAutoAdd3.Checked And txtAutoAddByteNum3.Text.Length > 0 And Val(txtAutoAddByteNum3.Text) > 0) Then
            If (rabAutoAddLH.Checked = True) Then
                strSendStringTemp = AutoAdd(txtAutoAddByteNum3.Text, txtAutoAddValue3.Text)
            Else
                strSendStringTemp = AutoAddHL(txtAutoAddByteNum3.Text, txtAutoAddValue3.Text, 3)
            End If

            txtSendData3.Clear()
            '自动循环计算校验
            If (chxAutoParity.Checked = True) Then
                intLenAutoParity3 = 1
                If (rabtnParityLowByte.Checked) Then
                    intLenAutoParity3 = 1
                ElseIf (btnParitySum3.Text = "发送3 CRC16") Then
                    intLenAutoParity3 = 2
                ElseIf (btnParitySum3.Text = "发送3 CRC32") Then
                    intLenAutoParity3 = 4
                ElseIf (btnParitySum3.Text = "发送3 Sum") Then
                    If (rabtnParitySumHLByte.Checked Or rabtnParitySumHL.Checked) Then
                        intLenAutoParity3 = 2
                    End If
                End If

                If strSendStringTemp.Length > (intLenAutoParity3 * 3) Then
                    Dim checkString As String = strSendStringTemp.Substring(0, strSendStringTemp.Length - (intLenAutoParity3 * 3))
                    txtSendData3.Text = checkString
                    sendParity3()
                    strSendStringTemp = txtSendData3.Text
                End If

            End If

            txtSendData3.Text = strSendStringTemp
            If rabAutoAddHL.Checked = True Then    '每次都显示自动加数最开始的起始值
                txtAutoAddByteNum3.Text = intStartByte3.ToString()
            End If

        End If
    End Sub


    'Send data to Serial Ports
    Private Sub SendData(ByVal strSendString As String)

        ' Writes one frame, echoes it in red in txtDisplay, optionally saves the echo, and counts
        ' bytes and frames. Nothing is sent for an empty string or while btnSendPause shows
        ' "继续发送". Callers detect a real send by the frame counter rising.
        Try
            Dim selstart As UInt32
            ' This is where the appended echo will start. The range from here to the end is later
            ' selected and coloured red; if nothing was appended, that selection is empty.
            selstart = txtDisplay.TextLength
            If strSendString.Length > 0 And btnSendPause.Text = "暂停发送" Then
                If boolHexSelectFlag = True Then '十六进制发送
                    ' strSendStringTemp keeps the attempted text for AutoAddBytes, which parses it
                    ' as hex after SendData returns.
                    strSendStringTemp = strSendString
                    If (strSendString.Length > 0) Then
                        Try
                            Dim i As Integer
                            ' Tokens are split on single spaces, and each is read by Val as hex. A
                            ' value above FF, such as "1FF", cannot fit in a Byte, so the
                            ' conversion throws and the Catch below reports a format error.
                            Dim strArr As String() = Split(strSendString, " ") '用空格将字符串分隔开，strArr数组

                            Dim strArr1(strArr.Length - 1) As Byte

                            intSendBytesCount += strArr.Length
                            For i = 0 To strArr.Length - 1
                                strArr1(i) = Val("&h" + strArr(i))
                            Next

                            If (chxUdpSend.Checked) Then
                                udpSendData(strArr1)
                            Else
                                MySerialPorts.Write(strArr1, 0, strArr1.Length)
                            End If

                            ' The echo appears only while display is not paused and chxSendDisplay
                            ' is on. Saving also needs btnSave to show "停止保存", which btnSave_Click
                            ' toggles.
                            If btnPauseDisplay.Text = "暂停显示" And chxSendDisplay.Checked Then   '只有在暂停的时候才接收

                                txtDisplay.AppendText(strDiaplayFormatTx(strDisplayDateTimeFormat) + strSendString + " ")     '用于显示发送的数据
                                If btnSave.Text = "停止保存" Then   '保存数据
                                    SaveDisplayDatas(strDiaplayFormatTx(strDisplayDateTimeFormat) + strSendString + " ")

                                End If

                            End If

                            ' This is reached only after a successful write, which is what makes
                            ' the frame count a reliable signal for SendData1–3.
                            intSendBytesFramesCount += 1                   '过来一个字符串的话则加1
                            lblSendFrames.Text = intSendBytesFramesCount.ToString()    '字符串的帧数
                            lblSendBytes.Text = intSendBytesCount.ToString()     '字符串的长度和

                        Catch ex As Exception
                            ' A malformed hex frame stops all timed sending, so the same bad text
                            ' is not resent on every tick. Unchecking the boxes fires
                            ' chxTimerSend_CheckedChanged, which disables the timers.
                            If chxTimerSend1.Checked Then
                                chxTimerSend1.Checked = False
                            End If
                            If chxTimerSend2.Checked Then
                                chxTimerSend2.Checked = False
                            End If
                            If chxTimerSend3.Checked Then
                                chxTimerSend3.Checked = False
                            End If

                            MessageBox.Show("请输入正确发送格式的十六进制数", "十六进制输入错误提示")
                        End Try

                    End If

                Else '发送字符串
                    strSendStringTemp = strSendString
                    ' In text mode the frame is encoded as GB2312, so the byte count can exceed
                    ' the character count; each Chinese character takes two bytes.
                    Dim arrSendByte As Byte() = Encoding.GetEncoding("GB2312").GetBytes(strSendString)
                    If (chxUdpSend.Checked) Then
                        udpSendData(arrSendByte)
                    Else
                        MySerialPorts.Write(arrSendByte, 0, arrSendByte.Length)
                    End If
                    intSendBytesCount += arrSendByte.Length               '累加发送的字节
                    If btnPauseDisplay.Text = "暂停显示" And chxSendDisplay.Checked Then   '只有在暂停的时候才接收

                        txtDisplay.AppendText(strDiaplayFormatTx(strDisplayDateTimeFormat) + strSendString + " ")     '用于显示发送的数据
                        If btnSave.Text = "停止保存" Then   '保存数据
                            SaveDisplayDatas(strDiaplayFormatTx(strDisplayDateTimeFormat) + strSendString + " ")

                        End If

                    End If
                    intSendBytesFramesCount += 1                   '过来一个字符串的话则加1
                    lblSendFrames.Text = intSendBytesFramesCount.ToString()    '字符串的帧数
                    lblSendBytes.Text = intSendBytesCount.ToString()     '字符串的长度和

                End If

            End If
            txtDisplay.SelectionStart = selstart
            txtDisplay.SelectionLength = txtDisplay.TextLength - selstart
            txtDisplay.SelectionColor = Red
        Catch ex As Exception
            ' A failed write, such as on a closed port, stops the timed sends and is reported.
            chxTimerSend1.Checked = False
            chxTimerSend2.Checked = False
            chxTimerSend3.Checked = False
            MessageBox.Show(ex.Message, "发送错误")
        End Try
    End Sub

    '发送后自动增加（低前高后）：第n字节是计数的最低字节
    Private Function AutoAdd(ByVal byteNum As String, ByVal value As String) As String
        ' Val turns a non-numeric position into 0, which AutoAddBytes rejects by returning the
        ' frame unchanged.
        Return AutoAddBytes(Val(byteNum), Val(value), False)
    End Function

    '发送后自动增加（高前低后）：第n字节是计数的最高字节，n记在本发送区的起始字节里
    Private Function AutoAddHL(ByVal byteNum As String, ByVal value As String, ByVal area As Integer) As String
        ' Records the position given for this area so that SendData1–3 can put it back into the
        ' position box after the send.
        Select Case area
            Case 1
                intStartByte1 = Val(byteNum)
            Case 2
                intStartByte2 = Val(byteNum)
            Case 3
                intStartByte3 = Val(byteNum)
        End Select
        Return AutoAddBytes(Val(byteNum), Val(value), True)
    End Function

    ' The counter is 1 to 4 bytes (rdbAddCycle1–4) from byte n of the frame just sent; the
    ' step carries from its low byte to its high byte and wraps within its width. A frame that is
    ' not hex, or too short for the counter, comes back unchanged.
    Private Function AutoAddBytes(ByVal n As Integer, ByVal stepValue As Long, ByVal boolHighFirst As Boolean) As String
        ' The counter width follows the rdbAddCycle radio buttons and falls back to one byte when
        ' none of 2–4 is checked.
        Dim width As Integer = 1
        If rdbAddCycle2.Checked Then width = 2
        If rdbAddCycle3.Checked Then width = 3
        If rdbAddCycle4.Checked Then width = 4
        Dim frame As Byte()
        Try
            ' Parsing throws on any token that is not a hex byte, so a text-mode frame is returned
            ' unchanged.
            frame = stringToHexStrArr(strSendStringTemp)
        Catch ex As Exception
            Return strSendStringTemp
        End Try
        ' The counter must lie entirely inside the frame: n is 1-based, so bytes n to n+width-1
        ' must exist. For example, a 4-byte frame with width 2 accepts n from 1 to 3.
        If n < 1 Or n - 1 + width > frame.Length Then
            Return strSendStringTemp
        End If
        ' Builds the counter from its bytes, with k=0 the least significant; AutoAddIndex maps
        ' each k to a frame position according to byte order.
        Dim counter As Long = 0
        Dim k As Integer
        For k = 0 To width - 1
            counter += CLng(frame(AutoAddIndex(n, k, width, boolHighFirst))) << (8 * k)
        Next
        ' Masking to width*8 bits makes the counter wrap with no carry outside it. A negative step
        ' counts down, so 00 minus 1 becomes FF. Example, low-first, n=2, width 2, step 1 on "01
        ' FF 00 05": the counter 0x00FF becomes 0x0100 and is written back as "01 00 01 05".
        counter = (counter + stepValue) And ((1L << (8 * width)) - 1)
        For k = 0 To width - 1
            frame(AutoAddIndex(n, k, width, boolHighFirst)) = CByte((counter >> (8 * k)) And &HFF)
        Next
        ' The frame is rebuilt as uppercase two-digit bytes with single spaces, whatever the
        ' original spacing was. SendData1–3 rely on this three-characters-per-byte layout when
        ' trimming the checksum.
        Return String.Join(" ", Array.ConvertAll(frame, Function(b) b.ToString("X2")))
    End Function

    '计数第k个字节（0为最低字节）在帧中的位置
    Private Function AutoAddIndex(ByVal n As Integer, ByVal k As Integer, ByVal width As Integer, ByVal boolHighFirst As Boolean) As Integer
        ' High-first puts the least significant byte last. For n=3 and width 2, high-first maps
        ' k=0 to index 3 and k=1 to index 2, while low-first gives 2 and 3.
        If boolHighFirst Then
            Return n - 1 + width - 1 - k
        End If
        Return n - 1 + k
    End Function

    Private Sub txtTimerSend1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTimerSend1.KeyPress
        ' Only digits and backspace are accepted from the keyboard, so the interval text
        ' parses as a whole number.
        If Char.IsDigit(e.KeyChar) Or e.KeyChar = ControlChars.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub txtTimerSend1_TextChanged(sender As Object, e As EventArgs) Handles txtTimerSend1.TextChanged

        ' Typing is limited to digits, but pasted or cleared text still reaches this handler. Val
        ' reads the leading number (0 for empty), and anything up to 1 is forced to 1 ms, so
        ' Interval is never set below the smallest value a Windows Forms Timer accepts.
        If Val(txtTimerSend1.Text) <= 1 Then
            Timer1.Interval = 1
            txtTimerSend1.Text = "1"
        Else
            Timer1.Interval = Val(txtTimerSend1.Text)
        End If
    End Sub

    Private Sub txtTimerSend2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTimerSend2.KeyPress
        ' Same digit-and-backspace filter as txtTimerSend1.
        If Char.IsDigit(e.KeyChar) Or e.KeyChar = ControlChars.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub txtTimerSend2_TextChanged(sender As Object, e As EventArgs) Handles txtTimerSend2.TextChanged
        ' Same clamping as txtTimerSend1, applied to Timer2.
        If Val(txtTimerSend2.Text) <= 1 Then
            Timer2.Interval = 1
            txtTimerSend2.Text = "1"
        Else
            Timer2.Interval = Val(txtTimerSend2.Text)
        End If
    End Sub

    Private Sub txtTimerSend3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTimerSend3.KeyPress
        If Char.IsDigit(e.KeyChar) Or e.KeyChar = ControlChars.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub txtTimerSend3_TextChanged(sender As Object, e As EventArgs) Handles txtTimerSend3.TextChanged
        ' Same clamping as txtTimerSend1, applied to Timer3.
        If Val(txtTimerSend3.Text) <= 1 Then
            Timer3.Interval = 1
            txtTimerSend3.Text = "1"
        Else
            Timer3.Interval = Val(txtTimerSend3.Text)
        End If
    End Sub

    Private Sub btnOpen1_Click(sender As Object, e As EventArgs) Handles btnOpen1.Click

        With OpenFileDialog1
            .Filter = " Text Decuments (*.txt) | *.txt|All files (*.*)|*.*" '过滤字符串
            .FilterIndex = 1                                            '索引号
            .Title = "请选择要要打开发送的文件"                         '标题
        End With               '关联属性设置

        ' The whole file is read and replaces area 1's text; a read error is only reported and
        ' leaves the box as it was.
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                ' The real-time reload in SendData3 reads strFileName3, not this field.
                strFileName = OpenFileDialog1.FileName
                Dim fileReader As String
                fileReader = My.Computer.FileSystem.ReadAllText(strFileName)
                txtSendData1.Text = fileReader
            Catch ex As Exception
                MessageBox.Show(ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If


    End Sub

    Private Sub btnOpen2_Click(sender As Object, e As EventArgs) Handles btnOpen2.Click
        With OpenFileDialog1
            .Filter = " Text Decuments (*.txt) | *.txt|All files (*.*)|*.*" '过滤字符串
            .FilterIndex = 1                                            '索引号
            .Title = "请选择要要打开发送的文件"                         '标题
        End With               '关联属性设置

        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                strFileName = OpenFileDialog1.FileName
                Dim fileReader As String
                fileReader = My.Computer.FileSystem.ReadAllText(strFileName)
                txtSendData2.Text = fileReader
            Catch ex As Exception
                MessageBox.Show(ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If

    End Sub

    Private Sub btnOpen3_Click(sender As Object, e As EventArgs) Handles btnOpen3.Click
        With OpenFileDialog1
            .Filter = " Text Decuments (*.txt) | *.txt|All files (*.*)|*.*" '过滤字符串
            .FilterIndex = 1                                            '索引号
            .Title = "请选择要要打开发送的文件"                         '标题
        End With               '关联属性设置

        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                ' Storing the path in strFileName3 is what lets SendData3 reload this file on
                ' every send. OrangeRed marks a loaded file, and SendData3 turns it Black if a
                ' reload fails.
                strFileName3 = OpenFileDialog1.FileName
                Dim fileReader As String
                fileReader = My.Computer.FileSystem.ReadAllText(strFileName3)
                txtSendData3.Text = fileReader
                btnOpen3.BackColor = OrangeRed
            Catch ex As Exception
                MessageBox.Show(ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If

    End Sub

    Private Sub btnParitySum1_Click(sender As Object, e As EventArgs) Handles btnParitySum1.Click
        ' Appends a checksum to whatever is in area 1, using the algorithm named in the button
        ' caption.
        sendParity1()

    End Sub


    '校验类型设置：各发送区的校验方式在crc窗口里选择
    Private Sub btnMoreParitySetting_Click(sender As Object, e As EventArgs) Handles btnMoreParitySetting.Click
        ' Calling Show and then Activate brings the crc form to the front even when it is already
        ' open.
        My.Forms.crc.Show()
        My.Forms.crc.Activate()
    End Sub

    Private Sub sendParity1()


        ' The helpers below reject non-hex data, so the flag is refreshed from area 1's hex box
        ' first.
        If chxHexSend1.Checked Then
            boolHexSelectFlag = True
        Else
            boolHexSelectFlag = False
        End If

        Try
            ' The caption encodes both the area and the algorithm. At most one of these tests can
            ' match, and an unrecognised caption appends nothing.
            If btnParitySum1.Text = "发送1 Sum" Then
                txtSendData1.AppendText(ParitySum(txtSendData1.Text))
            End If

            If btnParitySum1.Text = "发送1 CRC8" Then
                txtSendData1.AppendText(crc8Cal(txtSendData1.Text))
            End If

            If btnParitySum1.Text = "发送1 CRC16" Then
                txtSendData1.AppendText(crc16Cal(txtSendData1.Text))
            End If

            If btnParitySum1.Text = "发送1 CRC32" Then
                txtSendData1.AppendText(crc32Cal(txtSendData1.Text))
            End If

        Catch ex As Exception
            ' A parse failure in stringToHexStrArr, such as a token "G1", ends up here as a
            ' message, and the box is left unchanged.
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub btnParitySum2_Click(sender As Object, e As EventArgs) Handles btnParitySum2.Click
        sendParity2()
    End Sub

    ''' <summary>
    ''' Area 2 counterpart of sendParity1, driven by btnParitySum2's caption.
    ''' </summary>
    Private Sub sendParity2()
        If chxHexSend2.Checked Then
            boolHexSelectFlag = True
        Else
            boolHexSelectFlag = False
        End If

        Try
            If btnParitySum2.Text = "发送2 Sum" Then
                txtSendData2.AppendText(ParitySum(txtSendData2.Text))
            End If

            If btnParitySum2.Text = "发送2 CRC8" Then
                txtSendData2.AppendText(crc8Cal(txtSendData2.Text))
            End If

            If btnParitySum2.Text = "发送2 CRC16" Then
                txtSendData2.AppendText(crc16Cal(txtSendData2.Text))
            End If

            If btnParitySum2.Text = "发送2 CRC32" Then
                txtSendData2.AppendText(crc32Cal(txtSendData2.Text))
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub btnParitySum3_Click(sender As Object, e As EventArgs) Handles btnParitySum3.Click
        sendParity3()

    End Sub

    ''' <summary>
    ''' Area 3 counterpart of sendParity1, driven by btnParitySum3's caption.
    ''' </summary>
    Private Sub sendParity3()
        If chxHexSend3.Checked Then
            boolHexSelectFlag = True
        Else
            boolHexSelectFlag = False
        End If

        Try
            If btnParitySum3.Text = "发送3 Sum" Then
                txtSendData3.AppendText(ParitySum(txtSendData3.Text))
            End If

            If btnParitySum3.Text = "发送3 CRC8" Then
                txtSendData3.AppendText(crc8Cal(txtSendData3.Text))
            End If

            If btnParitySum3.Text = "发送3 CRC16" Then
                txtSendData3.AppendText(crc16Cal(txtSendData3.Text))
            End If

            If btnParitySum3.Text = "发送3 CRC32" Then
                txtSendData3.AppendText(crc32Cal(txtSendData3.Text))
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Parses the hex text, runs myCrc8.CRC8 over the bytes and returns the result as a
    ''' space-prefixed two-digit byte such as " 0A". Empty input returns an empty string, and so
    ''' does text mode, after showing a reminder to tick hex.
    ''' </summary>
    Private Function crc8Cal(ByVal str As String) As String
        If str.Length > 0 Then
            If boolHexSelectFlag = True Then  '是十六进制
                Dim crc8 As New myCrc8
                Dim sendArr As Byte() = stringToHexStrArr(str)
                Dim CrcValue As Byte = crc8.CRC8(sendArr)

                Dim retStr As String

                retStr = Hex(CrcValue)

                If retStr.Length = 1 Then
                    retStr = "0" + retStr
                End If

                crc8Cal = " " + retStr

            Else
                MessageBox.Show("小明友情提示：请勾选十六进制")
                Return ""
            End If
        Else
            Return ""
        End If

    End Function

    ''' <summary>
    ''' Formats the two bytes from CRC16MODBUS as space-prefixed pairs. By default index 1 comes
    ''' first, then index 0. rabtnParityLowByte keeps only index 1, and rabtnParitySumHL gives index
    ''' 0 then index 1.
    ''' </summary>
    Private Function crc16Cal(ByVal str As String) As String
        If str.Length > 0 Then
            If boolHexSelectFlag = True Then  '是十六进制
                Dim crc16 As New myCrc16ModBus
                Dim sendArr As Byte() = stringToHexStrArr(str)
                Dim CrcArray As Byte() = crc16.CRC16MODBUS(sendArr)
                Dim retStr1, retStr0, retStr As String

                retStr1 = Hex(CrcArray(1))   '高位在前，单片机刚好反过来
                retStr0 = Hex(CrcArray(0))
                If retStr1.Length = 1 Then
                    retStr1 = "0" + retStr1
                End If
                If retStr0.Length = 1 Then
                    retStr0 = "0" + retStr0
                End If
                retStr1 = " " + retStr1
                retStr0 = " " + retStr0

                retStr = retStr1 + retStr0
                If rabtnParityLowByte.Checked = True Then
                    retStr = retStr1
                End If
                If rabtnParitySumHL.Checked = True Then
                    retStr = retStr0 + retStr1
                End If
                crc16Cal = retStr
            Else
                MessageBox.Show("小明友情提示：请勾选十六进制")
                Return ""
            End If
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Splits the CRC's hex digits into four bytes, with retStr0 the least significant. The default
    ''' order puts the least significant byte first, rabtnParityLowByte keeps only that byte, and
    ''' rabtnParitySumHL puts the most significant first. For example, 0x1A2B3C4D gives " 4D 3C 2B
    ''' 1A", or " 1A 2B 3C 4D" in HL mode.
    ''' </summary>
    Private Function crc32Cal(ByVal str As String) As String
        If str.Length > 0 Then
            If boolHexSelectFlag = True Then  '是十六进制

                Dim crc32 As New myCrc32
                Dim sendArr As Byte() = stringToHexStrArr(str)
                Dim CrcValue As Int64 = crc32.crc32byt(sendArr)
                Dim retStr As String
                Dim i As Integer
                retStr = Hex(CrcValue)
                ' Adds 8 minus the current length in leading zeros: "ABCDE" loops for i=0..2 and
                ' becomes "000ABCDE", while eight digits loop zero times.
                For i = 0 To 7 - retStr.Length
                    retStr = "0" + retStr
                Next

                Dim retStr3, retStr2, retStr1, retStr0 As String
                ' Offsets are counted from the end, so only the last eight digits are ever used.
                retStr3 = " " + retStr.Substring(retStr.Length - 8, 2)
                retStr2 = " " + retStr.Substring(retStr.Length - 6, 2)
                retStr1 = " " + retStr.Substring(retStr.Length - 4, 2)
                retStr0 = " " + retStr.Substring(retStr.Length - 2)
                retStr = retStr0 + retStr1 + retStr2 + retStr3
                If rabtnParityLowByte.Checked = True Then
                    retStr = retStr0
                End If
                If rabtnParitySumHL.Checked = True Then
                    retStr = retStr3 + retStr2 + retStr1 + retStr0
                End If
                crc32Cal = retStr
            Else
                MessageBox.Show("小明友情提示：请勾选十六进制")
                Return ""
            End If
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Turns free-form hex text into bytes. Runs of spaces collapse to one, so "01   02" becomes
    ''' "01 02", and the ends are trimmed. CByte throws for a non-hex token or one above FF, and
    ''' callers catch that.
    ''' </summary>
    Private Function stringToHexStrArr(ByVal strSendString As String)
        Dim i As Integer
        Dim strLen As Integer = strSendString.Length
        ' Going from the full string length down to 1 means even the longest possible run is
        ' replaced before the shorter ones.
        For i = strLen To 1 Step -1
            strSendString = Replace(strSendString, Space(i), " ") '将strSendString中的所有空格都替换为1个空格
        Next
        strSendString = Trim(strSendString)
        Dim strArr As String() = Split(strSendString, " ") '用空格将字符串分隔开，strArr数组
        Dim strArr1(strArr.Length - 1) As Byte


        For i = 0 To strArr.Length - 1
            strArr1(i) = CByte("&H" + strArr(i))
        Next
        Return strArr1
    End Function

    ''' <summary>
    ''' Sums every hex byte into a 32-bit total and returns the checksum text to append. With
    ''' rabtnParityLowByte it returns only the low byte. With rabtnParitySumHLByte it returns the
    ''' low byte then the next byte, and with rabtnParitySumHL those two swapped. Text mode shows a
    ''' reminder and returns an empty string.
    ''' </summary>
    Private Function ParitySum(ByVal strSendString As String)
        Dim tempstring As String = ""                                  '将发送的数据都累加
        Dim sum As UInt32
        sum = 0

        If strSendString.Length > 0 Then
            If boolHexSelectFlag = True Then
                Dim i As Integer
                Dim strLen As Integer = strSendString.Length
                For i = strLen To 1 Step -1
                    strSendString = Replace(strSendString, Space(i), " ") '将strSendString中的所有空格都替换为1个空格
                Next
                strSendString = Trim(strSendString)
                Dim strArr As String() = Split(strSendString, " ") '用空格将字符串分隔开，strArr数组

                For i = 0 To strArr.Length - 1
                    ' Tokens go through CInt, so a token such as "1FF" adds 511 instead of
                    ' failing; a non-hex token throws to the caller's Catch.
                    sum += CInt("&h" + strArr(i))
                Next

                ' The low byte is the last two hex digits, padded: a sum of 0x0A gives " 0A", and
                ' 0x102 gives " 02".
                If rabtnParityLowByte.Checked = True Then
                    If Hex(sum).Length < 2 Then
                        tempstring = " 0" + Hex(sum).Substring(Hex(sum).Length - 1)
                    Else
                        tempstring = " " + Hex(sum).Substring(Hex(sum).Length - 2)
                    End If
                End If

                ' Each case builds the low byte, then the next byte, from the hex digits; digits
                ' beyond the fourth are dropped. For example, "01 02 FF" sums to 0x102 and gives "
                ' 02 01", and 0x12345 gives " 45 23".
                If rabtnParitySumHLByte.Checked = True Or rabtnParitySumHL.Checked = True Then
                    If Hex(sum).Length < 2 Then
                        tempstring = " 0" + Hex(sum).Substring(Hex(sum).Length - 1) + " 00"
                    ElseIf Hex(sum).Length = 2 Then
                        tempstring = " " + Hex(sum).Substring(Hex(sum).Length - 2) + " 00"
                    ElseIf Hex(sum).Length = 3 Then
                        tempstring = " " + Hex(sum).Substring(Hex(sum).Length - 2) + " 0" + Hex(sum).Substring(Hex(sum).Length - 3).Substring(0, 1)
                    Else
                        tempstring = " " + Hex(sum).Substring(Hex(sum).Length - 2) + " " + Hex(sum).Substring(Hex(sum).Length - 4).Substring(0, 2)
                    End If
                End If

            Else
                MessageBox.Show("小明友情提示：请勾选十六进制")

            End If

        End If
        ' The two-byte text is always six characters in two groups of three, so swapping the
        ' groups gives high-first: " 02 01" becomes " 01 02". The length guard skips text mode,
        ' where nothing was built.
        If rabtnParitySumHL.Checked = True And tempstring.Length > 0 Then
            tempstring = tempstring.Substring(3, 3) + tempstring.Substring(0, 3)
        End If
        Return tempstring
    End Function

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        AboutBox1.ShowDialog()
        AboutBox1.TopMost = True
        AboutBox1.TopMost = False
    End Sub


    '清除缓存数据
    Private Sub btnClearData_Click(sender As Object, e As EventArgs) Handles btnClearData.Click
        '清除显示区域数据
        txtDisplay.Clear()
        ' Clearing the send frame counter lets the before-and-after comparison in SendData1–3
        ' start again from zero, and resetting intBackColorLoopCount restarts btnFind_Click's
        ' colours at the first one.
        txtDisplay2.TextBox1.Clear()
        intFindNext = 0
        intAutoFind = 0
        intBackColorLoopCount = 0
        uintReceiveBytesCount = 0
        uintReceiveFramesCount = 0
        lblFrameCount.Text = uintReceiveFramesCount.ToString
        lblBytesCount.Text = uintReceiveBytesCount.ToString
        intSendBytesCount = 0
        intSendBytesFramesCount = 0
        '清除发送数据
        lblSendBytes.Text = "0"
        lblSendFrames.Text = "0"
    End Sub


    '暂停显示
    Private Sub btnPauseDisplay_Click(sender As Object, e As EventArgs) Handles btnPauseDisplay.Click
        ' SendData echoes sent data only while the caption reads "暂停显示", so the caption itself
        ' holds the pause state.
        If btnPauseDisplay.Text = "暂停显示" Then
            btnPauseDisplay.Text = "继续显示"
            btnPauseDisplay.BackColor = OrangeRed
        Else
            btnPauseDisplay.Text = "暂停显示"
            btnPauseDisplay.BackColor = Gold
        End If

    End Sub

    '暂停发送
    Private Sub btnSendPause_Click(sender As Object, e As EventArgs) Handles btnSendPause.Click
        ' SendData sends only while the caption reads "暂停发送". While paused, timers keep ticking,
        ' but their sends are skipped and not counted, so the counter is not stepped either.
        If btnSendPause.Text = "暂停发送" Then
            btnSendPause.Text = "继续发送"
            btnSendPause.BackColor = OrangeRed
        Else
            btnSendPause.Text = "暂停发送"
            btnSendPause.BackColor = Gold
        End If

    End Sub

    '发送1/2/3 按钮和定时发送
    Private Sub btnSendData_Click(sender As Object, e As EventArgs) Handles btnSendData1.Click, btnSendData2.Click, btnSendData3.Click, Timer1.Tick, Timer2.Tick, Timer3.Tick
        ' One handler serves three buttons and three timer ticks. The sender selects the area, and
        ' any sender not matched above, including btnSendData3 and Timer3, goes to SendData3.
        If sender Is btnSendData1 Or sender Is Timer1 Then
            SendData1()
        ElseIf sender Is btnSendData2 Or sender Is Timer2 Then
            SendData2()
        Else
            SendData3()
        End If
    End Sub

    Private Sub chxTimerSend_CheckedChanged(sender As Object, e As EventArgs) Handles chxTimerSend1.CheckedChanged, chxTimerSend2.CheckedChanged, chxTimerSend3.CheckedChanged
        ' Whichever box changed, all three timers are synced to their boxes. This is also how
        ' SendData's error path stops timed sending: it unchecks the boxes.
        Timer1.Enabled = chxTimerSend1.Checked
        Timer2.Enabled = chxTimerSend2.Checked
        Timer3.Enabled = chxTimerSend3.Checked
    End Sub

    '清空各自的发送框
    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear1.Click, btnClear2.Click, btnClear3.Click
        If sender Is btnClear1 Then
            txtSendData1.Clear()
        ElseIf sender Is btnClear2 Then
            txtSendData2.Clear()
        Else
            txtSendData3.Clear()
        End If
    End Sub


    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        txtFilter.Clear()
    End Sub

    '查找关键字：每次点击换下一种颜色，给显示区里所有的关键字（不分大小写）加背景色
    Private Sub btnFind_Click(sender As Object, e As EventArgs) Handles btnFind.Click
        If txtFilter.TextLength = 0 Then
            Return
        End If
        ' Seven highlight colours are used in turn, chosen by intBackColorLoopCount Mod 7, so the
        ' eighth search reuses the first colour.
        Dim myColor As Color = New Color() {Yellow, Cyan, Lime, Orange, Pink, Violet, LightSkyBlue}(intBackColorLoopCount Mod 7)
        intBackColorLoopCount += 1
        ' Both strings are upper-cased for a case-insensitive match, and positions found in the
        ' copy are applied to txtDisplay.
        Dim strText As String = txtDisplay.Text.ToUpper()
        Dim strKey As String = txtFilter.Text.ToUpper()
        ' InStr is 1-based, hence the -1 for SelectionStart. Each following search starts just
        ' past the previous match, so matches never overlap: the key "AA" in "AAA" highlights only
        ' the first two characters.
        intFindNext = InStr(1, strText, strKey)
        While intFindNext > 0
            txtDisplay.SelectionStart = intFindNext - 1
            txtDisplay.SelectionLength = strKey.Length
            txtDisplay.SelectionBackColor = myColor
            intFindNext = InStr(intFindNext + strKey.Length, strText, strKey)
        End While
    End Sub

    '保存数据：保存时按钮变亮，MyStringProcessing和SendData把收发的数据追加到文件
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' SendData and the other writers append to the save file only while the caption reads
        ' "停止保存".
        If btnSave.Text = "保存数据" Then
            btnSave.Text = "停止保存"
            btnSave.BackColor = Gold
        Else
            btnSave.Text = "保存数据"
            btnSave.BackColor = SystemColors.ButtonFace
        End If
    End Sub

    Private Sub btnChangeSavePath_Click(sender As Object, e As EventArgs) Handles btnChangeSavePath.Click
        SaveFileDialog1.Filter = " Text Decuments (*.txt) | *.txt|All files (*.*)|*.*"
        ' The dialog opens on the current path, and only OK replaces it.
        SaveFileDialog1.FileName = txtDisplaySavePath.Text
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtDisplaySavePath.Text = SaveFileDialog1.FileName
        End If
    End Sub

    '对比显示：收到的数据同时以另一种形式显示在对比窗口，关闭窗口即停止
    Private Sub btnDisplayBoth_Click(sender As Object, e As EventArgs) Handles btnDisplayBoth.Click
        ' The flag is set before Show so the comparison display is already on when the form
        ' appears.
        My.Forms.txtDisplay2.boolHexAsciiBothDisplay = True
        My.Forms.txtDisplay2.Show()
    End Sub

    Private Sub btnAutoReply_Click(sender As Object, e As EventArgs) Handles btnAutoReply.Click
        My.Forms.autoReply.Show()
    End Sub

    Private Sub btnTimerClock_Click(sender As Object, e As EventArgs) Handles btnTimerClock.Click
        My.Forms.clock.Show()
    End Sub

    Private Sub btnAscii_Click(sender As Object, e As EventArgs) Handles btnAscii.Click
        My.Forms.AsciiTableForm.Show()
    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        My.Forms.formShuoMing.Show()
    End Sub

    '高级设置：串口接收延时
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        My.Forms.formAdvanced.Show()
    End Sub

    Private Sub btnTopMost_Click(sender As Object, e As EventArgs) Handles btnTopMost.Click
        ' Each click flips whether the main window stays above other windows.
        Me.TopMost = Not Me.TopMost
    End Sub

End Class
