''' <summary>Pause, clear, filter, find, save, compare display, auto reply, receive delay,
''' and the tool windows.</summary>
Public Class DisplayTests
    ''' <summary>
    ''' Received chunks then appear back to back with nothing added, as "onethree" below expects,
    ''' and the display and counters start empty.
    ''' </summary>
    Private Shared Sub Prepare(ByVal f As obtaLia.sendAutoParity)
        Run(Sub()
                f.cbxDisplayOption.SelectedIndex = 0
                f.chxOnlyDataDisplay.Checked = True
                f.chxAutoCr.Checked = False
                f.btnClearData.PerformClick()
            End Sub)
    End Sub

    ''' <summary>Writes text at the far end and waits until the window has counted it.</summary>
    Private Shared Sub Receive(ByVal f As obtaLia.sendAutoParity, ByVal far As SerialPort, ByVal str As String)
        ' The frame counter is the sync point: a write counts as handled once the label rises
        ' above the value it had before the write.
        Dim frames As Integer = CInt(Run(Function() f.lblFrameCount.Text))
        far.Write(str)
        Assert.True(WaitFor(Function() CInt(f.lblFrameCount.Text) > frames))
    End Sub

    Private Shared Function BackColorAt(ByVal f As obtaLia.sendAutoParity, ByVal str As String) As Color
        Return Run(Function()
                       ' IndexOf is case-sensitive, so "KEY" and "key again" each select their own
                       ' occurrence.
                       f.txtDisplay.Select(f.txtDisplay.Text.IndexOf(str), str.Length)
                       Return f.txtDisplay.SelectionBackColor
                   End Function)
    End Function

    <Fact>
    Public Sub PauseCompareAndClear()
        WithPort(Sub(f, far)
                     Prepare(f)
                     Receive(f, far, "one")
                     Click(f.btnPauseDisplay)
                     Assert.Equal("继续显示", Run(Function() f.btnPauseDisplay.Text))
                     ' Chunks received while paused are dropped, not held back, so "two" never
                     ' appears after resuming.
                     Receive(f, far, "two")
                     Click(f.btnPauseDisplay)
                     Receive(f, far, "three")
                     Assert.Equal("onethree", Run(Function() f.txtDisplay.Text))

                     ' btnDisplayBoth opens the compare window, which shows each chunk in the
                     ' other form: ASCII "AB" appears there as "41 42 ", with a trailing space.
                     Click(f.btnDisplayBoth)
                     Dim d As obtaLia.txtDisplay2 = Run(Function() obtaLia.My.MyProject.Forms.txtDisplay2)
                     Receive(f, far, "AB")
                     Assert.Equal("41 42 ", Run(Function() d.TextBox1.Text))

                     ' One send makes the send counters non-zero, so the clear below can be seen
                     ' resetting them too.
                     Run(Sub() f.btnSendData1.PerformClick())
                     Click(f.btnClearData)
                     ' The clear empties the compare window as well as the main display and all
                     ' four counters.
                     Assert.Equal({"0", "0", "0", "0", "", ""}, Run(Function() {f.lblFrameCount.Text, f.lblBytesCount.Text, f.lblSendFrames.Text, f.lblSendBytes.Text, f.txtDisplay.Text, d.TextBox1.Text}))
                     Run(Sub() d.Close())
                     ' After the close, My.Forms hands out a fresh compare window. It stays empty,
                     ' so a closed window no longer receives chunks.
                     Receive(f, far, "CD")
                     Assert.Equal("", Run(Function() obtaLia.My.MyProject.Forms.txtDisplay2.TextBox1.Text))
                 End Sub)
    End Sub

    <Fact>
    Public Sub FilterHighlightsAndFindColoursEachMatch()
        WithPort(Sub(f, far)
                     Prepare(f)
                     Run(Sub()
                             ' With filter "key", only chunks containing it are shown, matched
                             ' regardless of case: "has KEY;" passes and "no match;" is dropped.
                             ' With chxSyncHighLight on, the match gets a YellowGreen background.
                             f.chxSyncHighLight.Checked = True
                             f.txtFilter.Text = "key"
                         End Sub)
                     Receive(f, far, "no match;")
                     Receive(f, far, "has KEY;")
                     Assert.Equal("has KEY;", Run(Function() f.txtDisplay.Text))
                     Assert.Equal(Color.YellowGreen, BackColorAt(f, "KEY"))

                     Click(f.Button9)
                     Receive(f, far, "key again")
                     Run(Sub() f.txtFilter.Text = "KEY")
                     ' Each btnFind click colours every match of the filter text in one colour,
                     ' upper and lower case alike, and the second click uses a different colour.
                     Click(f.btnFind)
                     Dim first As Color = BackColorAt(f, "key again")
                     Assert.Equal(first, BackColorAt(f, "KEY"))
                     Click(f.btnFind)
                     Assert.NotEqual(first, BackColorAt(f, "key again"))
                     Assert.Equal(BackColorAt(f, "key again"), BackColorAt(f, "KEY"))
                     Run(Sub() f.txtFilter.Clear())
                 End Sub)
    End Sub

    <Fact>
    Public Sub SavingAppendsReceivedAndSentLinesOnlyWhileOn()
        ' GetTempFileName creates an empty file, so anything in it afterwards came from saving.
        Dim file As String = IO.Path.GetTempFileName()
        WithPort(Sub(f, far)
                     Prepare(f)
                     Run(Sub()
                             f.txtDisplaySavePath.Text = file
                             f.chxSendDisplay.Checked = True
                             f.chxHexSend1.Checked = False
                             f.chxAutoAdd1.Checked = False
                             f.txtSendData1.Text = "sent1"
                         End Sub)
                     ' btnSave toggles, and its caption reads "停止保存" while saving is on.
                     Click(f.btnSave)
                     Assert.Equal("停止保存", Run(Function() f.btnSave.Text))
                     Receive(f, far, "got1")
                     Click(f.btnSendData1)
                     ' Saving is turned off before "got2" and the second send, so neither may
                     ' reach the file.
                     Click(f.btnSave)
                     Receive(f, far, "got2")
                     Click(f.btnSendData1)
                 End Sub)
        Dim saved As String = IO.File.ReadAllText(file)
        Assert.Contains("got1", saved)
        Assert.Contains("sent1", saved)
        Assert.DoesNotContain("got2", saved)
        ' Exactly two non-empty lines: one for "got1" and one for "sent1".
        Assert.Equal(2, saved.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Length)
    End Sub

    <Fact>
    Public Sub AutoReplyAnswersMatchingChunksAndDelayGathersWrites()
        WithPort(Sub(f, far)
                     Prepare(f)
                     Click(f.btnAutoReply)
                     Dim a As obtaLia.autoReply = Run(Function() obtaLia.My.MyProject.Forms.autoReply)
                     Run(Sub()
                             ' The key "PING" must match "x ping", so matching ignores case and
                             ' only needs the key somewhere in the chunk. The reply is the hex
                             ' bytes set in txtReplyData.
                             a.txtReceiveKey.Text = "PING"
                             a.txtReplyData.Text = "70 6F 6E 67"
                             a.chxReplyHex.Checked = True
                             a.chxAutoReplyEnable.Checked = True
                         End Sub)
                     Receive(f, far, "x ping")
                     Assert.Equal("pong", Text.Encoding.ASCII.GetString(FarRead(far, 4)))
                     Receive(f, far, "other")
                     ' A chunk without the key gets no reply, so nothing arrives within 300 ms.
                     Assert.Empty(FarRead(far, 1, 300))
                     ' Auto reply is turned off so the delay writes below are not answered.
                     Run(Sub() a.chxAutoReplyEnable.Checked = False)

                     Click(f.Button3)
                     Dim adv As obtaLia.formAdvanced = Run(Function() obtaLia.My.MyProject.Forms.formAdvanced)
                     ' The delay set in formAdvanced reaches the main form's
                     ' intSerialReceiveDelayMs when btnOK is clicked.
                     Run(Sub() adv.nudReceiveDelay.Value = 400)
                     Click(adv.btnOK)
                     Assert.Equal(400, Run(Function() f.intSerialReceiveDelayMs))
                     Dim frames As Integer = CInt(Run(Function() f.lblFrameCount.Text))
                     ' "a" and "b" are written 100 ms apart, inside the 400 ms delay, so they must
                     ' be shown together and raise the frame count by just one.
                     far.Write("a")
                     Thread.Sleep(100)
                     far.Write("b")
                     Assert.True(WaitFor(Function() f.txtDisplay.Text.EndsWith("ab")))
                     Assert.Equal(frames + 1, CInt(Run(Function() f.lblFrameCount.Text)))
                 End Sub)
    End Sub

    <Fact>
    Public Sub ToolWindowsOpenFromTheirButtons()
        Dim f As obtaLia.sendAutoParity = OpenMain()
        Try
            Click(f.btnTimerClock)
            Dim c As obtaLia.clock = Run(Function() obtaLia.My.MyProject.Forms.clock)
            ' A colon in lblTime shows the clock window has started filling in the time.
            Assert.True(WaitFor(Function() c.lblTime.Text.Contains(":")))
            ' Started early in a second, so the stop milliseconds are past the start milliseconds;
            ' the window is kept busy meanwhile, so the timer's ticks do not come.
            WaitFor(Function() Now.Millisecond < 200, 2000)
            Dim sw As Diagnostics.Stopwatch = Diagnostics.Stopwatch.StartNew()
            Click(c.btnCount)
            Run(Sub() Thread.Sleep(1500))
            Click(c.btnCount)
            sw.Stop()
            ' The counter reads like 0小时0分钟1秒钟503毫秒. Seconds × 1000 plus milliseconds, 1503 in
            ' this case, is compared with the stopwatch, which starts before the first click and
            ' stops after the second.
            Dim shown As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(Run(Function() c.lblTimeCount.Text), "^0小时0分钟(\d+)秒钟(\d+)毫秒$")
            Assert.True(shown.Success)
            Assert.InRange(CInt(shown.Groups(1).Value) * 1000 + CInt(shown.Groups(2).Value), sw.ElapsedMilliseconds - 200, sw.ElapsedMilliseconds + 100)
            Click(c.btnClockClose)

            Click(f.btnAscii)
            Dim t As obtaLia.AsciiTableForm = Run(Function() obtaLia.My.MyProject.Forms.AsciiTableForm)
            ' The grid has 128 data rows, codes 0 to 127, not counting its blank new row. Row 65
            ' holds hex "41" in column 2.
            Assert.Equal(128, Run(Function() t.DataGridView1.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow)))
            Assert.Equal("41", Run(Function() t.DataGridView1.Rows(65).Cells(2).Value))
            Run(Sub() t.Close())

            ' LinkLabel has no public way to raise LinkClicked, so its protected OnLinkClicked is
            ' called through reflection with the label's first link.
            Run(Sub() GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.LinkLabel2, {New LinkLabelLinkClickedEventArgs(f.LinkLabel2.Links(0))}))
            Assert.Contains("过滤帧关键字", Run(Function() obtaLia.My.MyProject.Forms.formShuoMing.TextBox1.Text))
            Run(Sub() obtaLia.My.MyProject.Forms.formShuoMing.Close())

            ' Posted so the test can keep polling until the about box, taken from its My.Forms
            ' default instance, becomes visible.
            Post(Sub() f.Button1.PerformClick())
            Dim about As obtaLia.AboutBox1 = Nothing
            Assert.True(WaitFor(Function()
                                    about = obtaLia.My.MyProject.Forms.AboutBox1
                                    Return about.Visible
                                End Function))
            Assert.Equal("obtaLia", Run(Function() about.LabelProductName.Text))
            Assert.Contains("3.2.0", Run(Function() about.LabelVersion.Text))
            Run(Sub() about.Close())

            ' Each btnTopMost click flips the form's TopMost.
            Click(f.btnTopMost)
            Assert.True(Run(Function() f.TopMost))
            Click(f.btnTopMost)
            Assert.False(Run(Function() f.TopMost))
        Finally
            CloseMain()
        End Try
    End Sub
End Class
