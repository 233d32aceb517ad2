Imports System.Net
Imports System.Net.Sockets

''' <summary>The TCP/UDP server tab, over loopback only.</summary>
Public Class NetworkTests
    ''' <summary>
    ''' Binding port 0 lets the system pick an unused loopback port. The port is read and released
    ''' for the server under test.
    ''' </summary>
    Private Shared Function FreePort() As Integer
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Dim port As Integer = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        Return port
    End Function

    ''' <summary>
    ''' kind is the cbxUdpOrTcp index, 0 for UDP and 1 for TCP. chxOnlyDataDisplay is off so each
    ''' chunk is shown prefixed with "[address:port]", and area 1 holds hex "41 42" for the replies.
    ''' </summary>
    Private Shared Sub StartServer(ByVal f As obtaLia.sendAutoParity, ByVal kind As Integer, ByVal port As Integer)
        Run(Sub()
                f.cbxUdpOrTcp.SelectedIndex = kind
                f.cbxDisplayOption.SelectedIndex = 0
                f.cbxServerIp.Text = "127.0.0.1"
                f.cbxPort.Text = port.ToString()
                f.txtUdpMuBiaoIp.Text = "127.0.0.1"
                f.chxOnlyDataDisplay.Checked = False
                f.chxHexSend1.Checked = True
                f.chxAutoAdd1.Checked = False
                f.txtSendData1.Text = "41 42"
                f.btnClearData.PerformClick()
            End Sub)
        Click(f.btnTcpUdpStart)
        ' A started server shows the caption "停止服务器", the client list and chxUdpSend, and a red
        ' status.
        Assert.Equal("停止服务器", Run(Function() f.btnTcpUdpStart.Text))
        Assert.Equal("True True Red", Run(Function() f.cbxClientList.Visible & " " & f.chxUdpSend.Visible & " " & f.lblServerStatus.ForeColor.Name))
    End Sub

    ''' <summary>
    ''' Stopping puts the caption back, hides the client list and turns the status black.
    ''' </summary>
    Private Shared Sub StopServer(ByVal f As obtaLia.sendAutoParity)
        Click(f.btnTcpUdpStart)
        Assert.Equal("创建服务器", Run(Function() f.btnTcpUdpStart.Text))
        Assert.False(Run(Function() f.cbxClientList.Visible))
        Assert.Equal(Color.Black, Run(Function() f.lblServerStatus.ForeColor))
    End Sub

    <Fact>
    Public Sub UdpServerShowsDatagramsListsSenderAndReplies()
        Dim f As obtaLia.sendAutoParity = OpenMain()
        Dim port As Integer = FreePort()
        Using peer As New UdpClient(New IPEndPoint(IPAddress.Loopback, 0))
            Try
                StartServer(f, 0, port)
                Dim sender As String = "127.0.0.1:" & CType(peer.Client.LocalEndPoint, IPEndPoint).Port
                peer.Send(Text.Encoding.ASCII.GetBytes("hello"), 5, New IPEndPoint(IPAddress.Loopback, port))
                Assert.True(WaitFor(Function() f.txtDisplay.Text.Contains("[" + sender + "]hello")))
                ' The status turns orange once a datagram has come in.
                Assert.Equal(Color.Orange, Run(Function() f.lblServerStatus.ForeColor))
                Assert.Contains(sender, Run(Function() f.cbxClientList.Items.Cast(Of String).ToList()))
                Run(Sub()
                        ' With a peer selected and chxUdpSend on, datagrams from other senders are
                        ' left out of the display.
                        f.cbxClientList.SelectedItem = sender
                        f.chxUdpSend.Checked = True
                    End Sub)
                Using other As New UdpClient(New IPEndPoint(IPAddress.Loopback, 0))
                    other.Send(Text.Encoding.ASCII.GetBytes("other"), 5, New IPEndPoint(IPAddress.Loopback, port))
                    ' The pause lets "other" arrive before "mine", so its absence once "mine"
                    ' shows means something.
                    Thread.Sleep(200)
                    peer.Send(Text.Encoding.ASCII.GetBytes("mine"), 4, New IPEndPoint(IPAddress.Loopback, port))
                    Assert.True(WaitFor(Function() f.txtDisplay.Text.Contains("mine")))
                    Assert.DoesNotContain("other", Run(Function() f.txtDisplay.Text))
                End Using
                Click(f.btnSendData1)
                ' The timeout makes Receive fail after three seconds instead of holding the test
                ' forever.
                peer.Client.ReceiveTimeout = 3000
                Dim from As New IPEndPoint(IPAddress.Any, 0)
                Assert.Equal(New Byte() {&H41, &H42}, peer.Receive(from))
                Run(Sub() f.chxUdpSend.Checked = False)
                StopServer(f)
            Finally
                CloseMain()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub TcpServerListsClientsShowsDataRepliesAndDropsThem()
        Dim f As obtaLia.sendAutoParity = OpenMain()
        Dim port As Integer = FreePort()
        Try
            StartServer(f, 1, port)
            Using client As New TcpClient()
                client.Connect(IPAddress.Loopback, port)
                ' The server lists a TCP client under the client's local end point.
                Dim name As String = client.Client.LocalEndPoint.ToString()
                Assert.True(WaitFor(Function() f.cbxClientList.Items.Contains(name)))
                client.GetStream().Write(Text.Encoding.ASCII.GetBytes("hi"), 0, 2)
                Assert.True(WaitFor(Function() f.txtDisplay.Text.Contains("[" + name + "]hi")))
                Run(Sub()
                        f.cbxClientList.SelectedItem = name
                        f.chxUdpSend.Checked = True
                    End Sub)
                ' With chxUdpSend on, area 1's frame goes only to the selected client, as the
                ' bytes 41 42.
                Click(f.btnSendData1)
                client.ReceiveTimeout = 3000
                Dim buf(1) As Byte
                Assert.Equal(2, client.GetStream().Read(buf, 0, 2))
                Assert.Equal(New Byte() {&H41, &H42}, buf)
                Run(Sub() f.chxUdpSend.Checked = False)
                client.Close()
                ' Closing the client makes the server drop it from the list.
                Assert.True(WaitFor(Function() Not f.cbxClientList.Items.Contains(name)))
            End Using
            StopServer(f)
        Finally
            CloseMain()
        End Try
    End Sub

    <Fact>
    Public Sub PortInUseIsReportedAndNothingStarts()
        Dim f As obtaLia.sendAutoParity = OpenMain()
        ' A listener on a system-chosen port keeps that port busy, so starting the server on it
        ' must fail.
        Dim taken As New TcpListener(IPAddress.Loopback, 0)
        taken.Start()
        Try
            Run(Sub()
                    f.cbxUdpOrTcp.SelectedIndex = 1
                    f.cbxServerIp.Text = "127.0.0.1"
                    f.cbxPort.Text = CType(taken.LocalEndpoint, IPEndPoint).Port.ToString()
                    f.TabControl1.SelectedTab = f.TabPage2
                End Sub)
            ' Posted so the test can close the error box the click raises. A non-null result means
            ' a box was shown.
            Post(Sub() f.btnTcpUdpStart.PerformClick())
            Assert.NotNull(CloseMessageBoxes())
            ' After the failure, the caption and the hidden client list show that nothing was
            ' started.
            Assert.Equal("创建服务器", Run(Function() f.btnTcpUdpStart.Text))
            Assert.False(Run(Function() f.cbxClientList.Visible))
        Finally
            taken.Stop()
            CloseMain()
        End Try
    End Sub
End Class
