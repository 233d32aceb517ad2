''' <summary>Open and close the port, receive and show data, send from the areas, timed
''' sends, pause sending, clear the send boxes.</summary>
Public Class SerialTests
    <Fact>
    Public Sub ReceivedBytesShowInHexAndGb2312AndCountersMove()
        ' Index 6 shows each byte as two hex digits and a space, so bytes 01, 0A and FF must
        ' appear as "01 0A FF ". WaitFor polls because received data reaches the display
        ' asynchronously.
        WithPort(Sub(f, far)
                     Run(Sub()
                             f.btnClearData.PerformClick()
                             f.cbxDisplayOption.SelectedIndex = 6
                         End Sub)
                     far.Write(New Byte() {&H1, &HA, &HFF}, 0, 3)
                     Assert.True(WaitFor(Function() f.txtDisplay.Text.Contains("01 0A FF ")))
                     ' One write of three bytes counts 3 bytes and 1 frame.
                     Assert.Equal("3", Run(Function() f.lblBytesCount.Text))
                     Assert.Equal("1", Run(Function() f.lblFrameCount.Text))
                     ' Index 2 decodes incoming bytes as GB2312, so the two encoded characters
                     ' must show as text again.
                     Run(Sub() f.cbxDisplayOption.SelectedIndex = 2)
                     Dim gb As Byte() = Text.Encoding.GetEncoding("GB2312").GetBytes("中文")
                     far.Write(gb, 0, gb.Length)
                     Assert.True(WaitFor(Function() f.txtDisplay.Text.Contains("中文")))
                     ' Index 8 shows bytes in octal: 8 becomes "10" and 255 becomes "377".
                     Run(Sub() f.cbxDisplayOption.SelectedIndex = 8)
                     far.Write(New Byte() {8, 255}, 0, 2)
                     Assert.True(WaitFor(Function() f.txtDisplay.Text.Contains("10 377 ")))
                     ' The button toggles, so this click closes the port and restores the
                     ' closed-state caption.
                     Click(f.btnOpenSerialPort)
                     Assert.Equal("打开串口", Run(Function() f.btnOpenSerialPort.Text))
                     far.Write(New Byte() {&H41}, 0, 1)
                     ' A fixed sleep is used because the test expects nothing to change. The frame
                     ' count stays at 3 (the three earlier writes), so a byte sent to a closed
                     ' port is not counted.
                     Thread.Sleep(300)
                     Assert.Equal("3", Run(Function() f.lblFrameCount.Text))
                 End Sub)
    End Sub

    <Fact>
    Public Sub SendButtonsSendHexAndGb2312TextAndRefuseBadHex()
        WithPort(Sub(f, far)
                     Run(Sub()
                             ' Auto-add is turned off so that no extra bytes follow the payload
                             ' and an exact three-byte read can be compared.
                             f.chxAutoAdd1.Checked = False
                             f.chxHexSend1.Checked = True
                             f.txtSendData1.Text = "01 02 0A"
                         End Sub)
                     Click(f.btnSendData1)
                     Assert.Equal(New Byte() {1, 2, &HA}, FarRead(far, 3))
                     Run(Sub()
                             f.chxHexSend3.Checked = False
                             f.txtSendData3.Text = "中A"
                         End Sub)
                     Click(f.btnSendData3)
                     ' With hex off, the text is sent in GB2312: "中" becomes D6 D0, and "A"
                     ' becomes 41.
                     Assert.Equal(New Byte() {&HD6, &HD0, &H41}, FarRead(far, 3))
                     ' "1FF" has three digits, more than one byte holds. The send must be refused
                     ' with a message, and no byte may go out.
                     Run(Sub() f.txtSendData2.Text = "01 1FF")
                     ' Post is used instead of Run because the click opens a modal box, which
                     ' would block Invoke. CloseMessageBoxes then dismisses the box from the test
                     ' thread.
                     Post(Sub() f.btnSendData2.PerformClick())
                     Assert.Contains("十六进制", CloseMessageBoxes())
                     ' A one-byte read that times out empty after 300 ms shows that nothing was
                     ' sent.
                     Assert.Empty(FarRead(far, 1, 300))
                     Click(f.btnClear2)
                     Assert.Equal("", Run(Function() f.txtSendData2.Text))

                     ' A text send on the closed port is reported, and the frame is not counted up.
                     Click(f.btnOpenSerialPort)
                     Run(Sub()
                             f.chxHexSend1.Checked = False
                             f.txtSendData1.Text = "hi"
                             f.chxAutoAdd1.Checked = True
                             f.txtAutoAddByteNum1.Text = "1"
                         End Sub)
                     Post(Sub() f.btnSendData1.PerformClick())
                     Assert.NotNull(CloseMessageBoxes())
                     Assert.Equal("hi", Run(Function() f.txtSendData1.Text))
                 End Sub)
    End Sub

    <Fact>
    Public Sub TimerSendsRepeatedlyAndPauseBlocksSending()
        WithPort(Sub(f, far)
                     Run(Sub()
                             f.chxAutoAdd2.Checked = False
                             f.chxHexSend2.Checked = True
                             f.txtSendData2.Text = "55"
                             ' With a 100 interval, the 3000 ms read below should collect at least
                             ' three 0x55 bytes if the timer repeats.
                             f.txtTimerSend2.Text = "100"
                             f.chxTimerSend2.Checked = True
                         End Sub)
                     Assert.True(FarRead(far, 3, 3000).Length >= 3)
                     Run(Sub() f.chxTimerSend2.Checked = False)
                     ' The sleep lets any send already in flight arrive before the buffer is
                     ' discarded. The empty read then checks only what comes after the timer
                     ' stopped.
                     Thread.Sleep(200)
                     far.DiscardInBuffer()
                     Assert.Empty(FarRead(far, 1, 400))

                     ' The pause button toggles its caption. While paused, a manual send must put
                     ' nothing on the line.
                     Click(f.btnSendPause)
                     Assert.Equal("继续发送", Run(Function() f.btnSendPause.Text))
                     Click(f.btnSendData2)
                     Assert.Empty(FarRead(far, 1, 300))
                     ' A second click resumes sending, so the next send delivers the single byte.
                     Click(f.btnSendPause)
                     Click(f.btnSendData2)
                     Assert.Equal(New Byte() {&H55}, FarRead(far, 1))
                 End Sub)
    End Sub

    <Fact>
    Public Sub PortThatCannotOpenStaysClosed()
        ' OpenMain is used instead of WithPort because the port is expected never to open. Finally
        ' still closes the window.
        Dim f As obtaLia.sendAutoParity = OpenMain()
        Try
            Run(Sub()
                    ' A name that is not a real device makes the open fail. The caption and the
                    ' black status colour must stay in their closed state.
                    f.cbxComName.Items.Add("/dev/ttyS99")
                    f.cbxComName.SelectedItem = "/dev/ttyS99"
                End Sub)
            Post(Sub() f.btnOpenSerialPort.PerformClick())
            Assert.NotNull(CloseMessageBoxes())
            Assert.Equal("打开串口", Run(Function() f.btnOpenSerialPort.Text))
            Assert.Equal(Color.Black, Run(Function() f.lblComStatus.ForeColor))
        Finally
            CloseMain()
        End Try
    End Sub

    <Fact>
    Public Sub ReceivedChunksCarryTheChosenLineBreakMomentAndMark()
        WithPort(Sub(f, far)
                     ' The helper clears the display, writes one chunk and waits until the display
                     ' ends with it. It returns the whole display text, so assertions can check
                     ' what precedes the data.
                     Dim show As Func(Of String, String) = Function(str)
                                                               Run(Sub() f.btnClearData.PerformClick())
                                                               far.Write(str)
                                                               Assert.True(WaitFor(Function() f.txtDisplay.Text.EndsWith(str)))
                                                               Return Run(Function() f.txtDisplay.Text)
                                                           End Function
                     Run(Sub()
                             f.cbxDisplayOption.SelectedIndex = 0
                             f.chxOnlyDataDisplay.Checked = False
                             f.chxAutoCr.Checked = True
                             f.chxCloseDate.Checked = True
                             f.chxCloseTime.Checked = True
                         End Sub)
                     ' The pattern requires an optional CR and then LF, a bracketed date and
                     ' millisecond time, the receive mark, and the data.
                     Assert.Matches("^\r?\n\[\d{4}-\d\d-\d\d \d\d:\d\d:\d\d\.\d{3}\]收←x$", show("x"))
                     Run(Sub()
                             f.chxAutoCr.Checked = False
                             f.chxCloseDate.Checked = False
                             f.chxCloseTime.Checked = False
                         End Sub)
                     ' With the line break and both time options off, only the mark precedes the
                     ' data.
                     Assert.Equal("收←y", show("y"))
                     Run(Sub() f.chxOnlyDataDisplay.Checked = True)
                     Assert.Equal("z", show("z"))
                 End Sub)
    End Sub
End Class
