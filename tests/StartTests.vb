<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Start: the main window opens as the program makes it, restores its
''' settings from the store and saves them when it closes.</summary>
Public Class StartTests
    <Fact>
    Public Sub MainWindowOpensListsStandInAndKeepsSettings()
        ' Values are stored under the same application and section the window reads at load. Baud
        ' index 13 is expected to select 115200.
        SaveSetting("SerialPort1", "MySerialStartup", "cbxComName", "0")
        SaveSetting("SerialPort1", "MySerialStartup", "cbxBoudRate", "13")
        SaveSetting("SerialPort1", "MySerialStartup", "txtSendData1", "AA BB")
        Dim f As obtaLia.sendAutoParity = OpenMain()
        Assert.True(Run(Function() f.Visible))
        Assert.Contains(PortName, Run(Function() f.cbxComName.Items.Cast(Of Object).Select(Function(o) o.ToString()).ToList()))
        Assert.Equal("115200", Run(Function() f.cbxBoudRate.Text))
        Assert.Equal("AA BB", Run(Function() f.txtSendData1.Text))
        Run(Sub()
                f.txtSendData2.Text = "hello"
                f.chxAutoParity.Checked = True
            End Sub)
        ' Closing must write settings back; the assertion reads one of them from the store.
        CloseMain()
        Assert.Equal("True", GetSetting("SerialPort1", "MySerialStartup", "chxAutoSearchSerial", ""))

        ' After a close, the default instance is a new form, which must restore the values edited
        ' before closing.
        Dim g As obtaLia.sendAutoParity = OpenMain()
        Assert.NotSame(f, g)
        Assert.Equal("hello", Run(Function() g.txtSendData2.Text))
        Assert.True(Run(Function() g.chxAutoParity.Checked))
        ' Unchecking it before closing stores False, so later tests start with it cleared.
        Run(Sub() g.chxAutoParity.Checked = False)
        CloseMain()
    End Sub

    <Fact>
    Public Sub SavedComIndexPastTheListFallsBackToTheFirstPort()
        ' Index 99 lies past the port list. The window is shown directly rather than through
        ' OpenMain, because OpenMain would overwrite this setting with 0.
        SaveSetting("SerialPort1", "MySerialStartup", "cbxComName", "99")
        SaveSetting("SerialPort1", "MySerialStartup", "cbxBoudRate", "13")
        Post(Sub() obtaLia.My.MyProject.Forms.sendAutoParity.Show())
        Try
            ' No message box may appear within 1500 ms. The selection falls back to index 0.
            Assert.Null(CloseMessageBoxes(1500))
            Assert.True(WaitFor(Function() Main.Visible))
            Assert.Equal(0, Run(Function() Main.cbxComName.SelectedIndex))
            Assert.Equal("115200", Run(Function() Main.cbxBoudRate.Text))
        Finally
            CloseMain()
        End Try
    End Sub
End Class
