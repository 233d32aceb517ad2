' Runs the receiving side of the form for a serial port and for a UDP or TCP server, and saves and
' restores the form's settings. A background thread polls the open serial port. UDP, TCP-accept
' and per-client TCP threads read the sockets. Every chunk from any of them goes through
' ReceiveDisplay, which counts it, formats it by the chosen display option and posts it with
' BeginInvoke to the UI thread. There MyStringProcessing appends it, filters and highlights it,
' saves it, triggers auto-reply and auto-clears. Network chunks first pass NetworkReceive, which
' records the sender in shared fields that the UI-thread handlers read. CommPortStup reads the
' settings on Load, and FormClosing writes them back under the same keys.
Imports System.IO               '读写文件必选
Imports System.IO.Ports         '虚拟串口必选
Imports System.Globalization    '清除可显示的光标时必选
Imports System.Net              'IP寻址必选
Imports System.Net.Sockets      'UDP必选

Partial Public Class sendAutoParity
    Inherits System.Windows.Forms.Form

#Region "声明部分"
    '接收线程、UDP和TCP线程把收到的一块数据交给界面线程：strData给主显示区，strData2给对比显示窗口
    Public Delegate Sub MyDelegate(ByVal strData As String, ByVal strData2 As String)
#End Region

#Region "控件"
    ''' <summary>
    ''' Shared by the UI thread, which configures, opens and closes it, and by SerialReceive, which
    ''' reads it. Closing it ends that thread through its IsOpen loop or an exception from Read.
    ''' </summary>
    Private WithEvents MySerialPorts As System.IO.Ports.SerialPort
    Private serialReceiveThread As Threading.Thread

    Public Sub New()
        ' The designer sets txtTimerSend1–3.Text, and their TextChanged handlers set the timers'
        ' Interval, so the port and the timers must exist before InitializeComponent runs.
        MySerialPorts = New SerialPort
        Timer1 = New Timer
        Timer2 = New Timer
        Timer3 = New Timer
        InitializeComponent()
        ' ReceiveDisplay is handed one of these per source. Serial chunks go straight to
        ' MyStringProcessing. Network chunks go through NetworkStringProcessing so they pick up
        ' the client filter. TcpAccept and TcpReceive post connect and disconnect notices through
        ' the third.
        MyReceiveDelegate = New MyDelegate(AddressOf MyStringProcessing)
        udpTcpDelegate = New MyDelegate(AddressOf NetworkStringProcessing)
        ssocketDelegate = New MyDelegate(AddressOf TcpClientListUpdate)
    End Sub

    Private Sub sendAutoParity_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            ' A saved SelectedIndex outside a list's range makes that setter throw. This stops the
            ' remaining settings from loading, but the form still opens.
            CommPortStup()
        Catch ex As Exception
            '保存的设置读不出来时，提示后继续，网络部分照常可用
            MessageBox.Show(ex.Message, "串口设置")
        End Try
        ' Called directly so the timestamp format is built even when no CheckedChanged fired, as
        ' when the restored check states equal the designer's.
        chxCloseDate_CheckedChanged(Nothing, Nothing)
    End Sub

    '关闭时保存CommPortStup读取的设置，下次启动时还原
    Private Sub sendAutoParity_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing the port and then the sockets makes every receive thread leave, through its
        ' IsOpen test or a socket exception.
        If MySerialPorts.IsOpen Then
            MySerialPorts.Close()
        End If
        ServerStop()
        ' Each key here must match the one CommPortStup reads. Values are stored as text and
        ' converted back when assigned to Checked, Text or SelectedIndex.
        SaveSetting("SerialPort1", "MySerialStartup", "chxAutoClear", chxAutoClear.Checked)
        SaveSetting("SerialPort1", "MySerialStartup", "chxHexSend1", chxHexSend1.Checked)
        SaveSetting("SerialPort1", "MySerialStartup", "chxHexSend2", chxHexSend2.Checked)
        SaveSetting("SerialPort1", "MySerialStartup", "chxHexSend3", chxHexSend3.Checked)
        SaveSetting("SerialPort1", "MySerialStartup", "txtTimerSend1", txtTimerSend1.Text)
        SaveSetting("SerialPort1", "MySerialStartup", "txtTimerSend2", txtTimerSend2.Text)
        SaveSetting("SerialPort1", "MySerialStartup", "txtTimerSend3", txtTimerSend3.Text)
        SaveSetting("SerialPort1", "MySerialStartup", "txtSendData1", txtSendData1.Text)
        SaveSetting("SerialPort1", "MySerialStartup", "txtSendData2", txtSendData2.Text)
        SaveSetting("SerialPort1", "MySerialStartup", "txtSendData3", txtSendData3.Text)
        SaveSetting("SerialPort1", "MySerialStartup", "txtDisplaySavePath", txtDisplaySavePath.Text)
        SaveSetting("SerialPort1", "MySerialStartup", "chxCloseDate", chxCloseDate.Checked)
        SaveSetting("SerialPort1", "MySerialStartup", "chxCloseTime", chxCloseTime.Checked)
        SaveSetting("SerialPort1", "MySerialStartup", "chxOnlyDataDisplay", chxOnlyDataDisplay.Checked)
        SaveSetting("SerialPort1", "MySerialStartup", "chxSendDisplay", chxSendDisplay.Checked)
        SaveSetting("SerialPort1", "MySerialStartup", "chxAutoCr", chxAutoCr.Checked)
        SaveSetting("SerialPort1", "MySerialStartup", "rdbAddCycle1", rdbAddCycle1.Checked)
        SaveSetting("SerialPort1", "MySerialStartup", "rdbAddCycle2", rdbAddCycle2.Checked)
        SaveSetting("SerialPort1", "MySerialStartup", "rdbAddCycle3", rdbAddCycle3.Checked)
        SaveSetting("SerialPort1", "MySerialStartup", "rdbAddCycle4", rdbAddCycle4.Checked)
        SaveSetting("SerialPort1", "MySerialStartup", "rabAutoAddLH", rabAutoAddLH.Checked)
        SaveSetting("SerialPort1", "MySerialStartup", "rabAutoAddHL", rabAutoAddHL.Checked)
        SaveSetting("SerialPort1", "MySerialStartup", "txtAutoAddByteNum1", txtAutoAddByteNum1.Text)
        SaveSetting("SerialPort1", "MySerialStartup", "txtAutoAddByteNum2", txtAutoAddByteNum2.Text)
        SaveSetting("SerialPort1", "MySerialStartup", "txtAutoAddByteNum3", txtAutoAddByteNum3.Text)
        SaveSetting("SerialPort1", "MySerialStartup", "txtAutoAddValue1", txtAutoAddValue1.Text)
        SaveSetting("SerialPort1", "MySerialStartup", "txtAutoAddValue2", txtAutoAddValue2.Text)
        SaveSetting("SerialPort1", "MySerialStartup", "txtAutoAddValue3", txtAutoAddValue3.Text)
        SaveSetting("SerialPort1", "MySerialStartup", "rabtnParityLowByte", rabtnParityLowByte.Checked)
        SaveSetting("SerialPort1", "MySerialStartup", "rabtnParitySumHLByte", rabtnParitySumHLByte.Checked)
        SaveSetting("SerialPort1", "MySerialStartup", "rabtnParitySumHL", rabtnParitySumHL.Checked)
        ' chxAutoParity is stored under the key chxAutoSearchSerial, and CommPortStup reads that
        ' same key, so both sides must change together.
        SaveSetting("SerialPort1", "MySerialStartup", "chxAutoSearchSerial", chxAutoParity.Checked)
        SaveSetting("SerialPort1", "MySerialStartup", "cbxUdpOrTcp", cbxUdpOrTcp.SelectedIndex)
        SaveSetting("SerialPort1", "MySerialStartup", "cbxServerIp", cbxServerIp.Text)
        SaveSetting("SerialPort1", "MySerialStartup", "cbxPort", cbxPort.Text)
        SaveSetting("SerialPort1", "MySerialStartup", "cbxDisplayOption", cbxDisplayOption.SelectedIndex)
        ' A saved -1 (no port selected) comes back as the first available port in CommPortStup.
        SaveSetting("SerialPort1", "MySerialStartup", "cbxComName", cbxComName.SelectedIndex)
        SaveSetting("SerialPort1", "MySerialStartup", "cbxBoudRate", cbxBoudRate.SelectedIndex)
        SaveSetting("SerialPort1", "MySerialStartup", "cbxDataBits", cbxDataBits.SelectedIndex)
        SaveSetting("SerialPort1", "MySerialStartup", "cbxParityBits", cbxParityBits.SelectedIndex)
        SaveSetting("SerialPort1", "MySerialStartup", "cbxStopBits", cbxStopBits.SelectedIndex)
        '校验类型(crc节)由crc窗口关闭时保存
        If My.Forms.crc.Visible Then
            My.Forms.crc.Close()
        End If
    End Sub
#End Region

#Region "处理串口读到的数据"
    ''' <summary>
    ''' Runs on the UI thread through BeginInvoke. The old text length is kept so that, after
    ''' appending, the range from it to the new end is this chunk alone and can be coloured blue.
    ''' </summary>
    Public Sub MyStringProcessing(ByVal strData As String, ByVal strData2 As String)
        Dim oldSelectionStart As UInteger
        oldSelectionStart = txtDisplay.Text.Length

        'UDP寻址总管室
        If boolUdpConnectSuccess Then
            ' Adds the most recently recorded network sender to the client list. The flag stays
            ' set until ServerStop clears it.
            clientListUpdate()
        End If

        Try
            ' The chunk is shown only while the pause button has its not-paused caption. Paused
            ' chunks are still counted and still reach auto-reply.
            If btnPauseDisplay.Text = "暂停显示" Then
                '如果过滤框没有文字，则全部显示
                If txtFilter.TextLength = 0 And udpIpportFilter = Nothing Then
                    ' Each chunk gets its own prefix from strDiaplayFormatRx, so data that arrives
                    ' in two reads shows as two entries.
                    txtDisplay.AppendText(strDiaplayFormatRx(strDisplayDateTimeFormat) + strData)

                    If My.Forms.txtDisplay2.boolHexAsciiBothDisplay = True Then
                        My.Forms.txtDisplay2.TextBox1.AppendText(strDiaplayFormatRx(strDisplayDateTimeFormat) + strData2)
                    End If

                    ' The saved line is the shown text, prefix included. The prefix is built again
                    ' here, so its timestamp can differ slightly from the displayed one.
                    If btnSave.Text = "停止保存" Then
                        SaveDisplayDatas(strDiaplayFormatRx(strDisplayDateTimeFormat) + strData)
                    End If

                    txtDisplay.SelectionStart = oldSelectionStart
                    txtDisplay.SelectionLength = txtDisplay.Text.Length - oldSelectionStart
                    txtDisplay.SelectionColor = Color.Blue
                Else
                    '如果过滤框有文字，则只显示包含过滤内容的数据

                    '保存textbox中原来的搜索字串
                    Dim strTmp As String = txtFilter.Text

                    'UDP寻址总管室
                    If udpIpportFilter <> Nothing And txtFilter.Text.Length = 0 And chxOnlyDataDisplay.Checked = False Then
                        ' A text typed in the filter box takes priority. Otherwise the selected
                        ' client's ip:port is used for this chunk only. It can match only because
                        ' NetworkReceive puts [ip:port] in front of the data, and that header is
                        ' left out when 仅数据 is ticked.
                        txtFilter.Text = udpIpportFilter
                    End If

                    If strData.ToUpper().Contains(txtFilter.Text.ToUpper()) Then
                        txtDisplay.AppendText(strDiaplayFormatRx(strDisplayDateTimeFormat) + strData)

                        If My.Forms.txtDisplay2.boolHexAsciiBothDisplay = True Then
                            My.Forms.txtDisplay2.TextBox1.AppendText(strDiaplayFormatRx(strDisplayDateTimeFormat) + strData2)
                        End If


                        If btnSave.Text = "停止保存" Then
                            SaveDisplayDatas(strDiaplayFormatRx(strDisplayDateTimeFormat) + strData)
                        End If

                        txtDisplay.SelectionStart = oldSelectionStart
                        txtDisplay.SelectionLength = txtDisplay.Text.Length - oldSelectionStart
                        txtDisplay.SelectionColor = Color.Blue

                        '同步高亮
                        If chxSyncHighLight.Checked And Trim(txtFilter.Text) <> "" Then
                            ' intAutoFind is kept between chunks, so each call carries on scanning
                            ' from where the previous one stopped instead of rehighlighting
                            ' everything.
                            While intAutoFind < txtDisplay.Text.Length
                                ' InStr is 1-based and returns 0 when the filter is not found, so
                                ' the selection start below is one less.
                                intAutoFind = InStr(intAutoFind + 1, txtDisplay.Text.ToUpper(), txtFilter.Text.ToUpper)
                                If intAutoFind > 0 Then
                                    txtDisplay.SelectionStart = intAutoFind - 1
                                    txtDisplay.SelectionLength = txtFilter.Text.Length

                                    txtDisplay.SelectionBackColor = Color.YellowGreen

                                    ' This points at the last character of the match, so the next
                                    ' search starts just after it. Example with text ABAB and
                                    ' filter AB: InStr(1) gives 1, which highlights 0..1 and sets
                                    ' 2. InStr(3) gives 3, which highlights 2..3 and sets 4, and
                                    ' the loop ends at length 4.
                                    intAutoFind = intAutoFind + txtFilter.Text.Length - 1
                                Else
                                    ' With no further match, jumping to the end leaves the loop.
                                    ' The next chunk's scan then starts at the first character
                                    ' appended after this point.
                                    intAutoFind = txtDisplay.Text.Length
                                End If
                            End While
                        End If
                    End If

                    '还原
                    txtFilter.Text = strTmp
                End If

            End If

            '自动回显------------------------------------------------------------------
            If My.Forms.autoReply.boolAutoReplyEnable = True Then
                ' Auto-reply sees every chunk, including those hidden by pause or by the filter.
                Call autoReplyFunction(strData)
            End If
            '自动回显------------------------------------------------------------------

            lblFrameCount.Text = uintReceiveFramesCount.ToString
            ' The counters are raised on the worker threads in ReceiveDisplay. Here they are only
            ' shown.
            lblBytesCount.Text = uintReceiveBytesCount.ToString

            ' Cleared after each chunk so that a client filter applies only to the chunk
            ' NetworkStringProcessing set it for.
            udpIpportFilter = Nothing

            ' Red is set when a server starts. The first chunk received from any source turns it
            ' orange.
            If lblServerStatus.ForeColor = Color.Red Then
                lblServerStatus.ForeColor = Color.Orange
            End If

            If chxAutoClear.Checked Then
                ' GetLineFromCharIndex at the text end gives the zero-based index of the last
                ' line, so clearing starts at 101 lines. Both search positions are reset because
                ' they index into the text being cleared.
                Dim countLine As Integer = txtDisplay.GetLineFromCharIndex(txtDisplay.Text.Length)
                If countLine >= 100 And btnPauseDisplay.Text = "暂停显示" Then
                    intFindNext = 0
                    intAutoFind = 0
                    txtDisplay.Clear()
                    My.Forms.txtDisplay2.TextBox1.Clear()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try


    End Sub


    '自动回复：收到的数据包含要判断的内容（不分大小写）时，像发送区一样发出回复数据
    Private Sub autoReplyFunction(ByVal strData As String)
        With My.Forms.autoReply
            If .txtReceiveKey.TextLength > 0 And strData.ToUpper().Contains(.txtReceiveKey.Text.ToUpper()) Then
                ' The reply's hex choice is written to the shared boolHexSelectFlag before
                ' SendData is called with the reply text. It is left that way afterwards.
                boolHexSelectFlag = .chxReplyHex.Checked
                SendData(.txtReplyData.Text)
                boolAutoReplyDone = True
            End If
        End With
    End Sub

    ' Mono never raises DataReceived, so while the port is open this thread of the program's own
    ' waits for data, lets the receive delay gather the rest of the chunk, and reads it all.
    Private Sub SerialReceive()
        Try
            While MySerialPorts.IsOpen
                If MySerialPorts.BytesToRead > 0 Then
                    ' The delay lets the rest of a burst arrive so it is read as one chunk. A
                    ' longer delay merges more bytes into each displayed entry.
                    Threading.Thread.Sleep(intSerialReceiveDelayMs)
                    ' Sized from a fresh BytesToRead. Only this thread reads the port, so the
                    ' count is at least what was seen before the sleep.
                    Dim bytes(MySerialPorts.BytesToRead - 1) As Byte
                    MySerialPorts.Read(bytes, 0, bytes.Length)
                    ReceiveDisplay(bytes, "", MyReceiveDelegate)
                Else
                    ' Idle poll interval while nothing is waiting.
                    Threading.Thread.Sleep(10)
                End If
            End While
        Catch ex As Exception
            '串口在读的时候被关闭，线程结束
        End Try
    End Sub

    ' Counts a received chunk, converts it by 接收显示的编码格式 (intCbxOption) and hands it, with
    ' strHead before it, to the UI thread: strData for the main display, strData2 for the compare
    ' window (the hex when the display is a text encoding, the GB2312 text when it is a number base).
    Private Sub ReceiveDisplay(ByVal bytes As Byte(), ByVal strHead As String, ByVal myDelegate As MyDelegate)
        ' Both serial and network threads pass through here, so the counters total all sources.
        uintReceiveBytesCount += bytes.Length
        uintReceiveFramesCount += 1
        Dim gb2312 As System.Text.Encoding = System.Text.Encoding.GetEncoding("GB2312")
        Dim strData, strData2 As String
        ' Options 0–5 pick a text encoding from the array in order, and 6–9 pick a number base and
        ' pad width. Example, for byte 10: option 6 gives 0A, 7 gives 10, 8 gives 12 and 9 gives
        ' 00001010, each followed by a space.
        If intCbxOption < 6 Then
            strData = New System.Text.Encoding() {System.Text.Encoding.ASCII, System.Text.Encoding.Unicode, gb2312, System.Text.Encoding.UTF8, System.Text.Encoding.UTF7, System.Text.Encoding.UTF32}(intCbxOption).GetString(bytes)
            strData2 = BytesToBase(bytes, 16, 2)
        Else
            '十六进制、十进制、八进制、二进制
            strData = BytesToBase(bytes, New Integer() {16, 10, 8, 2}(intCbxOption - 6), New Integer() {2, 0, 0, 8}(intCbxOption - 6))
            strData2 = gb2312.GetString(bytes)
        End If
        ' BeginInvoke queues the call and returns at once, so the worker keeps reading while the
        ' UI appends. The header goes in front of both strings.
        Me.BeginInvoke(myDelegate, strHead + strData, strHead + strData2)
    End Sub

    '每个字节写成指定进制的数字（不足位数前面补0，十六进制为大写）和一个空格
    Private Function BytesToBase(ByVal bytes As Byte(), ByVal intBase As Integer, ByVal intDigits As Integer) As String
        ' Example: bytes 255 and 1 in base 16, width 2, give "FF 01 ". An empty array gives an
        ' empty string.
        Dim str As New System.Text.StringBuilder
        For Each b As Byte In bytes
            ' ToUpper affects only the letters of hex digits, and PadLeft with width 0 leaves
            ' decimal and octal unpadded.
            str.Append(Convert.ToString(b, intBase).ToUpper().PadLeft(intDigits, "0"c) + " ")
        Next
        Return str.ToString()
    End Function

    Private Sub cbxDisplayOption_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbxDisplayOption.SelectedIndexChanged
        ' ReceiveDisplay on the worker threads reads this field, so a new selection affects the
        ' next chunk converted.
        intCbxOption = cbxDisplayOption.SelectedIndex
    End Sub

    Private Sub SaveDisplayDatas(ByVal str As String)
        Try
            ' Opened in append mode and closed for each chunk, creating the file if it is absent.
            ' A bad path shows a message box for every chunk while saving is on.
            Dim myStreamWriter As New System.IO.StreamWriter(txtDisplaySavePath.Text, True)
            myStreamWriter.WriteLine(str)
            myStreamWriter.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub


#End Region

#Region "显示格式"
    '显示日期、显示时间改变时重新组成时间格式
    Private Sub chxCloseDate_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chxCloseDate.CheckedChanged, chxCloseTime.CheckedChanged
        ' Example: both ticked gives yyyy-MM-dd HH:mm:ss.fff. Only the date gives yyyy-MM-dd once
        ' the trailing space is trimmed. Neither gives an empty format, which strDiaplayFormat
        ' takes as no timestamp.
        strDisPlayDate = IIf(chxCloseDate.Checked, "yyyy-MM-dd ", "")
        strDisPlayTime = IIf(chxCloseTime.Checked, "HH:mm:ss.fff", "")
        strDisplayDateTimeFormat = Trim(strDisPlayDate + strDisPlayTime)
    End Sub

    Private Function strDiaplayFormatRx(ByVal strFormat As String) As String
        Return strDiaplayFormat(strFormat, "收←")
    End Function

    Private Function strDiaplayFormatTx(ByVal strFormat As String) As String
        Return strDiaplayFormat(strFormat, "发→")
    End Function

    '每块数据前的文字：自动换行时先换行；不是仅数据时加上时间和收发标记
    Private Function strDiaplayFormat(ByVal strFormat As String, ByVal strMark As String) As String
        Dim str As String = ""
        If chxAutoCr.Checked Then
            ' Example: with automatic line break on, 仅数据 off and a time format, the prefix is a
            ' newline, the bracketed time and 收← or 发→.
            str = vbCrLf
        End If
        If Not chxOnlyDataDisplay.Checked Then
            If strFormat <> "" Then
                str += "[" + DateTime.Now.ToString(strFormat) + "]"
            End If
            str += strMark
        End If
        Return str
    End Function
#End Region

#Region "串口列表"
    '本机可用的串口名，排好序
    Private Function GetAvaliableSerialPorts() As String()
        Dim portNames As String() = SerialPort.GetPortNames()
        ' Sorted as strings, so COM10 comes before COM2.
        Array.Sort(portNames)
        Return portNames
    End Function
#End Region

#Region "打开串口时颜色的变化"
    Private Sub OpenStatusDisplay()
        lblComStatus.ForeColor = Color.Orange
        btnOpenSerialPort.Text = "关闭串口"
        btnOpenSerialPort.ForeColor = Color.White
        btnPauseDisplay.BackColor = Color.Gold
        btnOpenSerialPort.BackColor = Color.Green
    End Sub
    Private Sub CloseStatusDisplay()
        lblComStatus.ForeColor = Color.Black
        btnOpenSerialPort.Text = "打开串口"
        btnOpenSerialPort.ForeColor = Color.Black
        btnPauseDisplay.BackColor = Color.WhiteSmoke
        btnOpenSerialPort.BackColor = Color.WhiteSmoke

    End Sub
#End Region

#Region "网络发送"
    'TCP Server 已连接的客户端，键为 ip:port
    Private tcpClients As New Dictionary(Of String, Socket)

    '经运行中的服务器发送：UDP发到目标IP和端口，TCP Server发到客户端列表中选中的客户端
    Private Sub udpSendData(ByVal bytes As Byte())
        ' When ssocketTcp is set the server is TCP. Otherwise the UDP socket sends to the address
        ' typed in the two boxes.
        If ssocketTcp Is Nothing Then
            ' In UDP mode cbxClientList_SelectedIndexChanged fills these boxes. Parse and CInt
            ' throw on text that is not an address or a number.
            ssocket.SendTo(bytes, New IPEndPoint(IPAddress.Parse(Trim(txtUdpMuBiaoIp.Text)), CInt(txtUdpMuBiaoPort.Text)))
        Else
            SyncLock tcpClients
                ' Locked because the accept and per-client threads add and remove entries. The
                ' combo text must still be a key in the dictionary.
                tcpClients(cbxClientList.Text).Send(bytes)
            End SyncLock
        End If
    End Sub

    '把正在显示的这块数据的发送方加入客户端列表
    Private Sub clientListUpdate()
        ' Uses the same ip:port form as the TCP keys from RemoteEndPoint.ToString, so the Contains
        ' test also avoids duplicating TCP clients.
        Dim strClient As String = udpClientIp + ":" + udpClientPort
        If Not cbxClientList.Items.Contains(strClient) Then
            cbxClientList.Items.Add(strClient)
        End If
    End Sub

    '创建服务器 / 停止服务器：按协议类型在本地IP和端口上开UDP或TCP Server
    Private Sub btnTcpUdpStart_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTcpUdpStart.Click
        ' The button caption is the server state, so a second click stops the server.
        If btnTcpUdpStart.Text <> "创建服务器" Then
            ServerStop()
            Return
        End If
        Try
            ' Bad address or port text throws here and is handled by the catch below.
            Dim ep As New IPEndPoint(IPAddress.Parse(Trim(cbxServerIp.Text)), CInt(cbxPort.Text))
            ' Index 1 is TCP. Any other index, including -1, opens UDP.
            If cbxUdpOrTcp.SelectedIndex = 1 Then
                ssocketTcp = New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
                ssocketTcp.Bind(ep)
                ssocketTcp.Listen(10)
                tcpAcceptThread = New Threading.Thread(AddressOf TcpAccept)
                tcpAcceptThread.IsBackground = True
                tcpAcceptThread.Start()
            Else
                ssocket = New Socket(AddressFamily.InterNetwork, SocketType.Dgram, ProtocolType.Udp)
                ssocket.Bind(ep)
                udpReceiveThread = New Threading.Thread(AddressOf UdpReceive)
                udpReceiveThread.IsBackground = True
                udpReceiveThread.Start()
            End If
        Catch ex As Exception
            ' Closes whatever socket was already created, such as one whose Bind failed because
            ' the port was in use, and resets the controls.
            ServerStop()
            MessageBox.Show(ex.Message, "创建服务器错误")
            Return
        End Try
        btnTcpUdpStart.Text = "停止服务器"
        lblServerStatus.ForeColor = Color.Red
        ServerControlsVisible(True)
    End Sub

    '关闭服务器的套接字，接收线程随之结束
    Private Sub ServerStop()
        ' Closing a socket makes a blocked Accept, Receive or ReceiveFrom on another thread throw,
        ' and that is how those threads end. Setting the fields to Nothing is what udpSendData and
        ' cbxClientList_SelectedIndexChanged test. Each step also works when no server was
        ' started, so FormClosing calls it unconditionally.
        If ssocket IsNot Nothing Then
            ssocket.Close()
            ssocket = Nothing
        End If
        If ssocketTcp IsNot Nothing Then
            ssocketTcp.Close()
            ssocketTcp = Nothing
        End If
        SyncLock tcpClients
            For Each client As Socket In tcpClients.Values
                ' Each client's TcpReceive then throws out of its Receive and skips its own
                ' removal, which Clear covers.
                client.Close()
            Next
            tcpClients.Clear()
        End SyncLock
        cbxClientList.Items.Clear()
        boolUdpConnectSuccess = False
        btnTcpUdpStart.Text = "创建服务器"
        lblServerStatus.ForeColor = Color.Black
        ServerControlsVisible(False)
    End Sub

    Private Sub ServerControlsVisible(ByVal boolVisible As Boolean)
        cbxClientList.Visible = boolVisible
        chxUdpSend.Visible = boolVisible
        txtUdpMuBiaoIp.Visible = boolVisible
        txtUdpMuBiaoPort.Visible = boolVisible
        Label27.Visible = boolVisible
    End Sub

    Private Sub UdpReceive()
        ' 65536 bytes covers the largest datagram. Take copies just the n bytes received, so the
        ' buffer can be reused for the next datagram while the copy is displayed.
        Dim buffer(65535) As Byte
        Try
            While True
                ' Rebuilt each pass because ReceiveFrom overwrites it with the sender's endpoint.
                Dim remote As EndPoint = New IPEndPoint(IPAddress.Any, 0)
                Dim n As Integer = ssocket.ReceiveFrom(buffer, remote)
                NetworkReceive(buffer.Take(n).ToArray(), remote)
            End While
        Catch ex As Exception
            '服务器停止，线程结束
        End Try
    End Sub

    Private Sub TcpAccept()
        Try
            While True
                ' The field is overwritten by every accept. The local copy is what the lambda
                ' captures, so each receive thread keeps its own client.
                sSocketNew = ssocketTcp.Accept()
                Dim client As Socket = sSocketNew
                Dim strClient As String = client.RemoteEndPoint.ToString()
                SyncLock tcpClients
                    ' Assigning by key replaces an entry with the same key instead of throwing.
                    tcpClients(strClient) = client
                End SyncLock
                Me.BeginInvoke(ssocketDelegate, strClient, "连接")
                ' Only the newest thread is kept in the field. Earlier ones keep running on their
                ' own.
                thsocket = New Threading.Thread(Sub() TcpReceive(client, strClient))
                thsocket.IsBackground = True
                thsocket.Start()
            End While
        Catch ex As Exception
            '服务器停止，线程结束
        End Try
    End Sub

    '一个TCP客户端的接收线程，客户端断开后从列表中去掉
    Private Sub TcpReceive(ByVal client As Socket, ByVal strClient As String)
        Dim buffer(65535) As Byte
        Try
            Dim remote As EndPoint = client.RemoteEndPoint
            ' Receive returns 0 when the peer closes normally, which ends the loop. A reset, or a
            ' socket closed by ServerStop, throws instead and skips the removal below.
            Dim n As Integer = client.Receive(buffer)
            While n > 0
                NetworkReceive(buffer.Take(n).ToArray(), remote)
                n = client.Receive(buffer)
            End While
            client.Close()
            SyncLock tcpClients
                tcpClients.Remove(strClient)
            End SyncLock
            Me.BeginInvoke(ssocketDelegate, strClient, "断开")
        Catch ex As Exception
            '服务器停止，线程结束
        End Try
    End Sub

    'TCP客户端连接时加入客户端列表，断开时去掉
    Private Sub TcpClientListUpdate(ByVal strClient As String, ByVal strState As String)
        ' Any notice other than 断开 counts as a connect, and Contains keeps the list free of
        ' duplicates.
        If strState = "断开" Then
            cbxClientList.Items.Remove(strClient)
        ElseIf Not cbxClientList.Items.Contains(strClient) Then
            cbxClientList.Items.Add(strClient)
        End If
    End Sub

    ' A network chunk: its sender is recorded for clientListUpdate, and it is shown as a serial
    ' chunk is, with the sender's ip:port before it unless 仅数据 is ticked.
    Private Sub NetworkReceive(ByVal bytes As Byte(), ByVal remote As IPEndPoint)
        ' Written on the worker thread and read later on the UI thread by clientListUpdate.
        udpClientIp = remote.Address.ToString()
        udpClientPort = remote.Port.ToString()
        boolUdpConnectSuccess = True
        Dim strHead As String = ""
        If Not chxOnlyDataDisplay.Checked Then
            ' This header is what a selected client's filter text matches against in
            ' MyStringProcessing.
            strHead = "[" + udpClientIp + ":" + udpClientPort + "]"
        End If
        ReceiveDisplay(bytes, strHead, udpTcpDelegate)
    End Sub

    '选中客户端时只显示它的数据
    Private Sub NetworkStringProcessing(ByVal strData As String, ByVal strData2 As String)
        ' With no client selected the filter stays Nothing, and chunks from every client are
        ' shown, subject to the filter box.
        If cbxClientList.SelectedIndex >= 0 Then
            udpIpportFilter = cbxClientList.Text
        End If
        MyStringProcessing(strData, strData2)
    End Sub

    'UDP时选中的客户端就是回复的目标
    Private Sub cbxClientList_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbxClientList.SelectedIndexChanged
        If ssocket IsNot Nothing And cbxClientList.SelectedIndex >= 0 Then
            Dim strClient As String = cbxClientList.Text
            txtUdpMuBiaoIp.Text = strClient.Substring(0, strClient.LastIndexOf(":"))
            txtUdpMuBiaoPort.Text = strClient.Substring(strClient.LastIndexOf(":") + 1)
        End If
    End Sub
#End Region

#Region "一开始便初始化的参数---通过读取软件关闭前保存的串口配置信息"
    Private Sub CommPortStup()

        ' Each default applies only when the key is missing, as on first run.
        chxAutoClear.Checked = GetSetting("SerialPort1", "MySerialStartup", "chxAutoClear", True)
        chxHexSend1.Checked = GetSetting("SerialPort1", "MySerialStartup", "chxHexSend1", True)
        chxHexSend2.Checked = GetSetting("SerialPort1", "MySerialStartup", "chxHexSend2", True)
        chxHexSend3.Checked = GetSetting("SerialPort1", "MySerialStartup", "chxHexSend3", True)


        txtTimerSend1.Text = GetSetting("SerialPort1", "MySerialStartup", "txtTimerSend1", "1000")
        txtTimerSend2.Text = GetSetting("SerialPort1", "MySerialStartup", "txtTimerSend2", "500")
        txtTimerSend3.Text = GetSetting("SerialPort1", "MySerialStartup", "txtTimerSend3", "1000")

        txtSendData1.Text = GetSetting("SerialPort1", "MySerialStartup", "txtSendData1", "")
        txtSendData2.Text = GetSetting("SerialPort1", "MySerialStartup", "txtSendData2", "")
        txtSendData3.Text = GetSetting("SerialPort1", "MySerialStartup", "txtSendData3", "")


        txtDisplaySavePath.Text = GetSetting("SerialPort1", "MySerialStartup", "txtDisplaySavePath", "C:\Program Files\data.txt")


        chxCloseDate.Checked = GetSetting("SerialPort1", "MySerialStartup", "chxCloseDate", False)
        chxCloseTime.Checked = GetSetting("SerialPort1", "MySerialStartup", "chxCloseTime", False)
        chxOnlyDataDisplay.Checked = GetSetting("SerialPort1", "MySerialStartup", "chxOnlyDataDisplay", False)
        chxSendDisplay.Checked = GetSetting("SerialPort1", "MySerialStartup", "chxSendDisplay", False)


        chxAutoCr.Checked = GetSetting("SerialPort1", "MySerialStartup", "chxAutoCr", False)

        '自动累加一-----------------------------------------------
        rdbAddCycle1.Checked = GetSetting("SerialPort1", "MySerialStartup", "rdbAddCycle1", True)
        rdbAddCycle2.Checked = GetSetting("SerialPort1", "MySerialStartup", "rdbAddCycle2", False)
        rdbAddCycle3.Checked = GetSetting("SerialPort1", "MySerialStartup", "rdbAddCycle3", False)
        rdbAddCycle4.Checked = GetSetting("SerialPort1", "MySerialStartup", "rdbAddCycle4", False)

        '高低字节序
        rabAutoAddLH.Checked = GetSetting("SerialPort1", "MySerialStartup", "rabAutoAddLH", True)
        rabAutoAddHL.Checked = GetSetting("SerialPort1", "MySerialStartup", "rabAutoAddHL", False)

        '累加位数，而非字节数
        txtAutoAddByteNum1.Text = GetSetting("SerialPort1", "MySerialStartup", "txtAutoAddByteNum1", "1")
        txtAutoAddByteNum2.Text = GetSetting("SerialPort1", "MySerialStartup", "txtAutoAddByteNum2", "1")
        txtAutoAddByteNum3.Text = GetSetting("SerialPort1", "MySerialStartup", "txtAutoAddByteNum3", "1")

        txtAutoAddValue1.Text = GetSetting("SerialPort1", "MySerialStartup", "txtAutoAddValue1", "1")
        txtAutoAddValue2.Text = GetSetting("SerialPort1", "MySerialStartup", "txtAutoAddValue2", "1")
        txtAutoAddValue3.Text = GetSetting("SerialPort1", "MySerialStartup", "txtAutoAddValue3", "1")
        '自动累加一-----------------------------------------------

        '偶校验-----------------------------------------------
        rabtnParityLowByte.Checked = GetSetting("SerialPort1", "MySerialStartup", "rabtnParityLowByte", True)
        rabtnParitySumHLByte.Checked = GetSetting("SerialPort1", "MySerialStartup", "rabtnParitySumHLByte", False)
        rabtnParitySumHL.Checked = GetSetting("SerialPort1", "MySerialStartup", "rabtnParitySumHL", False)
        '偶校验-----------------------------------------------

        'CRC和校验选项-------------------------------------------------------------------------------
        My.Forms.crc.rdbSum1.Checked = GetSetting("SerialPort1", "crc", "rdbSum1", True)
        My.Forms.crc.rdbSum2.Checked = GetSetting("SerialPort1", "crc", "rdbSum2", True)
        My.Forms.crc.rdbSum3.Checked = GetSetting("SerialPort1", "crc", "rdbSum3", True)

        My.Forms.crc.rdbCRC8_1.Checked = GetSetting("SerialPort1", "crc", "rdbCRC8_1", False)
        My.Forms.crc.rdbCRC8_2.Checked = GetSetting("SerialPort1", "crc", "rdbCRC8_2", False)
        My.Forms.crc.rdbCRC8_3.Checked = GetSetting("SerialPort1", "crc", "rdbCRC8_3", False)

        My.Forms.crc.rdbCRC16_1.Checked = GetSetting("SerialPort1", "crc", "rdbCRC16_1", False)
        My.Forms.crc.rdbCRC16_2.Checked = GetSetting("SerialPort1", "crc", "rdbCRC16_2", False)
        My.Forms.crc.rdbCRC16_3.Checked = GetSetting("SerialPort1", "crc", "rdbCRC16_3", False)

        My.Forms.crc.rdbCRC32_1.Checked = GetSetting("SerialPort1", "crc", "rdbCRC32_1", False)
        My.Forms.crc.rdbCRC32_2.Checked = GetSetting("SerialPort1", "crc", "rdbCRC32_2", False)
        My.Forms.crc.rdbCRC32_3.Checked = GetSetting("SerialPort1", "crc", "rdbCRC32_3", False)
        'CRC和校验选项-------------------------------------------------------------------------------

        chxAutoParity.Checked = GetSetting("SerialPort1", "MySerialStartup", "chxAutoSearchSerial", False)

        cbxUdpOrTcp.SelectedIndex = GetSetting("SerialPort1", "MySerialStartup", "cbxUdpOrTcp", 0)           'Udp或者Tcp                tcp:1        undp:0
        cbxServerIp.Text = GetSetting("SerialPort1", "MySerialStartup", "cbxServerIp", "127.0.0.1")             'ip地址
        cbxPort.Text = GetSetting("SerialPort1", "MySerialStartup", "cbxPort", "6666")                          '端口号

        ' If the saved index equals the current one, no change event fires and intCbxOption is not
        ' updated here.
        cbxDisplayOption.SelectedIndex = GetSetting("SerialPort1", "MySerialStartup", "cbxDisplayOption", 0)


        '第一次加载该窗体
        boolFirstLoad = True

        '串口--------------------------------------------------------------------
        '查询可用的端口号
        Dim portnames() As String = GetAvaliableSerialPorts()

        'Com口列表框中的列表项
        Dim i As Integer

        ' Cleared and refilled so the list matches the ports present now.
        cbxComName.Items.Clear()

        For i = 0 To portnames.Length - 1
            cbxComName.Items.Add(portnames(i))  '增加到下拉列表中

        Next
        ' A saved index past the last port, as after a port was removed, is not taken.
        Dim intComIndex As Integer = GetSetting("SerialPort1", "MySerialStartup", "cbxComName", 0)
        If intComIndex < cbxComName.Items.Count Then
            cbxComName.SelectedIndex = intComIndex
        End If

        ' A saved -1, or one not taken, means nothing is selected, so fall back to the first port
        ' if there is one.
        If cbxComName.SelectedIndex = -1 And cbxComName.Items.Count > 0 Then
            cbxComName.SelectedIndex = 0
        End If


        ' A saved index past the list's end makes this setter throw, which the Load handler
        ' catches. A saved -1 is accepted and then replaced by 6.
        cbxBoudRate.SelectedIndex = GetSetting("SerialPort1", "MySerialStartup", "cbxBoudRate", 6)        '波特率
        If cbxBoudRate.SelectedIndex = -1 Then
            cbxBoudRate.SelectedIndex = 6
        End If

        cbxDataBits.SelectedIndex = GetSetting("SerialPort1", "MySerialStartup", "cbxDataBits", 0)      '数据位
        If cbxDataBits.SelectedIndex = -1 Then
            cbxDataBits.SelectedIndex = 0
        End If


        cbxParityBits.SelectedIndex = GetSetting("SerialPort1", "MySerialStartup", "cbxParityBits", 0)  '校验位

        If cbxParityBits.SelectedIndex = -1 Then
            cbxParityBits.SelectedIndex = 0
        End If


        cbxStopBits.SelectedIndex = GetSetting("SerialPort1", "MySerialStartup", "cbxStopBits", 0)      '停止位

        If cbxStopBits.SelectedIndex = -1 Then
            cbxStopBits.SelectedIndex = 0
        End If


        lblComStatus.ForeColor = Color.Black

        ' Only configures the port object. The port stays closed until the button is clicked.
        If cbxComName.SelectedIndex >= 0 Then
            SerialPortSetup()
        End If
        '串口--------------------------------------------------------------------


    End Sub
#End Region

#Region "打开串口"
    '按五个框当前的选择设置串口
    Private Sub SerialPortSetup()
        With MySerialPorts
            ' Reads the item text, so these lists must hold plain numbers. The stop-bit number and
            ' the parity index are converted to the StopBits and Parity enums by value, so the
            ' parity list order must follow that enum.
            .PortName = cbxComName.Items(cbxComName.SelectedIndex).ToString
            .BaudRate = CInt(cbxBoudRate.Items(cbxBoudRate.SelectedIndex).ToString)
            .DataBits = CInt(cbxDataBits.Items(cbxDataBits.SelectedIndex).ToString)   '数据位
            .StopBits = CInt(cbxStopBits.Items(cbxStopBits.SelectedIndex).ToString)       '停止位
            .Parity = cbxParityBits.SelectedIndex

        End With
    End Sub

    Private Sub btnOpenSerialPort_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOpenSerialPort.Click
        ' The port's IsOpen decides the action, not the button caption.
        If MySerialPorts.IsOpen Then
            '关闭串口后接收线程随之结束
            MySerialPorts.Close()
            CloseStatusDisplay()
        Else
            Try
                ' Setup runs again so that list changes made since load take effect. A failure in
                ' setup or Open, such as a missing or busy port, restores the closed look.
                SerialPortSetup()
                MySerialPorts.Open()
                OpenStatusDisplay()
                ' A new background receive thread is started for each open.
                serialReceiveThread = New Threading.Thread(AddressOf SerialReceive)
                serialReceiveThread.IsBackground = True
                serialReceiveThread.Start()
            Catch ex As Exception
                CloseStatusDisplay()
                MessageBox.Show(ex.Message, "打开串口错误")
            End Try
        End If
    End Sub
#End Region

End Class
