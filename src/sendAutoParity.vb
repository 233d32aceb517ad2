Imports System.Runtime.InteropServices
Imports System.Threading
Imports System.Net.Sockets

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class sendAutoParity
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control below is declared WithEvents, so a method can attach to its events with a
    ''' Handles clause. Assigning another instance to one of these fields moves those handlers from
    ''' the old control to the new one. Friend access lets other code in the same assembly reach the
    ''' controls directly.
    ''' </summary>
    Friend WithEvents cbxComName As System.Windows.Forms.ComboBox
    Friend WithEvents cbxBoudRate As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cbxDataBits As System.Windows.Forms.ComboBox
    Friend WithEvents cbxParityBits As System.Windows.Forms.ComboBox
    Friend WithEvents cbxStopBits As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnOpenSerialPort As System.Windows.Forms.Button
    Friend WithEvents lblComStatus As System.Windows.Forms.Label
    ''' <summary>
    ''' Controls ending in 1, 2 or 3 (send text, send, clear, hex, timer, open, parity-sum and
    ''' auto-add controls) form three parallel sets, and the numeric suffix is the only thing that
    ''' ties a control to its set. A change made to one set has to use the matching suffix in the
    ''' other two.
    ''' </summary>
    Friend WithEvents txtSendData1 As System.Windows.Forms.TextBox
    Friend WithEvents btnSendData1 As System.Windows.Forms.Button
    Friend WithEvents btnSendData2 As System.Windows.Forms.Button
    Friend WithEvents btnSendData3 As System.Windows.Forms.Button
    Friend WithEvents txtSendData2 As System.Windows.Forms.TextBox
    Friend WithEvents txtSendData3 As System.Windows.Forms.TextBox
    Friend WithEvents btnClear1 As System.Windows.Forms.Button
    Friend WithEvents chxHexSend1 As System.Windows.Forms.CheckBox
    Friend WithEvents chxTimerSend1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtTimerSend1 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtTimerSend2 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents chxTimerSend2 As System.Windows.Forms.CheckBox
    Friend WithEvents chxHexSend2 As System.Windows.Forms.CheckBox
    Friend WithEvents btnClear2 As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtTimerSend3 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents chxTimerSend3 As System.Windows.Forms.CheckBox
    Friend WithEvents chxHexSend3 As System.Windows.Forms.CheckBox
    Friend WithEvents btnClear3 As System.Windows.Forms.Button
    ''' <summary>
    ''' Each dialog is a single instance that is reused. ShowDialog returns DialogResult.OK only
    ''' when the user confirms. The FileName property stays on the instance between calls, so the
    ''' next ShowDialog starts from the previous choice unless code resets it.
    ''' </summary>
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents btnOpen1 As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnOpen2 As System.Windows.Forms.Button
    Friend WithEvents btnOpen3 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnParitySum3 As System.Windows.Forms.Button
    Friend WithEvents btnParitySum2 As System.Windows.Forms.Button
    Friend WithEvents btnParitySum1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' RadioButtons that share a parent container are mutually exclusive automatically. Whether
    ''' these three exclude each other therefore depends on the container each one is placed in, not
    ''' on their names.
    ''' </summary>
    Friend WithEvents rabtnParitySumHLByte As System.Windows.Forms.RadioButton
    Friend WithEvents rabtnParityLowByte As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    ''' <summary>
    ''' A RichTextBox's MaxLength defaults to Integer.MaxValue, so this display does not cap how
    ''' much text it holds. Code that keeps appending to it has to limit the length itself.
    ''' </summary>
    Friend WithEvents txtDisplay As System.Windows.Forms.RichTextBox
    Friend WithEvents GroupBoxReceiveControl As System.Windows.Forms.GroupBox
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents btnChangeSavePath As System.Windows.Forms.Button
    Friend WithEvents txtDisplaySavePath As System.Windows.Forms.TextBox
    Friend WithEvents chxSyncHighLight As System.Windows.Forms.CheckBox
    Friend WithEvents btnFind As System.Windows.Forms.Button
    Friend WithEvents chxAutoClear As System.Windows.Forms.CheckBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtFilter As System.Windows.Forms.TextBox
    Friend WithEvents lblBytesCount As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnPauseDisplay As System.Windows.Forms.Button
    Friend WithEvents btnClearData As System.Windows.Forms.Button
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents lblFrameCount As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblSendFrames As System.Windows.Forms.Label
    Friend WithEvents lblSendBytes As System.Windows.Forms.Label
    Friend WithEvents chxSendDisplay As System.Windows.Forms.CheckBox
    Friend WithEvents btnTimerClock As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents chxCloseTime As System.Windows.Forms.CheckBox
    Friend WithEvents chxCloseDate As System.Windows.Forms.CheckBox
    Friend WithEvents chxOnlyDataDisplay As System.Windows.Forms.CheckBox
    Friend WithEvents chxRealTimeUpdate As System.Windows.Forms.CheckBox
    Friend WithEvents btnMoreParitySetting As System.Windows.Forms.Button
    ''' <summary>
    ''' The auto-add byte-number and value inputs are plain TextBoxes. Any number read from them has
    ''' to be parsed, and input that is empty or non-numeric has to be handled before use.
    ''' </summary>
    Friend WithEvents chxAutoAdd1 As System.Windows.Forms.CheckBox
    Friend WithEvents txtAutoAddByteNum1 As System.Windows.Forms.TextBox
    Friend WithEvents txtAutoAddValue1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    ''' <summary>
    ''' These four radio buttons exclude one another only if they share one parent container. With
    ''' four in one group, exactly one can be checked once the user picks one.
    ''' </summary>
    Friend WithEvents rdbAddCycle1 As System.Windows.Forms.RadioButton
    Friend WithEvents rdbAddCycle2 As System.Windows.Forms.RadioButton
    Friend WithEvents rdbAddCycle3 As System.Windows.Forms.RadioButton
    Friend WithEvents rdbAddCycle4 As System.Windows.Forms.RadioButton
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtAutoAddByteNum2 As System.Windows.Forms.TextBox
    Friend WithEvents txtAutoAddValue2 As System.Windows.Forms.TextBox
    Friend WithEvents chxAutoAdd2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtAutoAddByteNum3 As System.Windows.Forms.TextBox
    Friend WithEvents txtAutoAddValue3 As System.Windows.Forms.TextBox
    Friend WithEvents chxAutoAdd3 As System.Windows.Forms.CheckBox
    Friend WithEvents rabtnParitySumHL As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the UI thread, and only while Enabled is True,
    ''' so its handlers can touch controls directly. Interval is in milliseconds, and setting it
    ''' below 1 throws ArgumentOutOfRangeException. Any value taken from a text box must therefore
    ''' be checked to be at least 1.
    ''' </summary>
    Friend WithEvents timerClock As System.Windows.Forms.Timer
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents timerUpdate As System.Windows.Forms.Timer
    Friend WithEvents lblInform As System.Windows.Forms.Label
    Friend WithEvents linkLabelOther1 As System.Windows.Forms.LinkLabel
    Friend WithEvents linkLabelOther2 As System.Windows.Forms.LinkLabel
    Friend WithEvents linkLabelOther3 As System.Windows.Forms.LinkLabel
    Friend WithEvents linkLabelOther4 As System.Windows.Forms.LinkLabel
    Friend WithEvents linkLabelOther5 As System.Windows.Forms.LinkLabel
    Friend WithEvents btnTopMost As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents chxAutoParity As System.Windows.Forms.CheckBox
    Friend WithEvents chxAutoCr As System.Windows.Forms.CheckBox
    Friend WithEvents btnAutoReply As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' These two options are exclusive only if they share a parent container.
    ''' </summary>
    Friend WithEvents rabAutoAddHL As System.Windows.Forms.RadioButton
    Friend WithEvents rabAutoAddLH As System.Windows.Forms.RadioButton
    Friend WithEvents btnSendPause As System.Windows.Forms.Button
    Friend WithEvents btnAscii As System.Windows.Forms.Button
    Friend WithEvents btnDisplayBoth As System.Windows.Forms.Button
    Friend WithEvents btnSendMore As System.Windows.Forms.Button
    Friend WithEvents btnStrCount As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents lblShuoming As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnMoney As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label24 As System.Windows.Forms.Label
    ''' <summary>
    ''' The protocol, server IP and port are chosen in ComboBoxes, so their values arrive as text.
    ''' Converting the port to an IPEndPoint throws ArgumentOutOfRangeException for any value
    ''' outside 0 to 65535. For example, 70000 fails, while 8080 is accepted.
    ''' </summary>
    Friend WithEvents cbxUdpOrTcp As System.Windows.Forms.ComboBox
    Friend WithEvents cbxServerIp As System.Windows.Forms.ComboBox
    Friend WithEvents cbxPort As System.Windows.Forms.ComboBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents btnTcpUdpStart As System.Windows.Forms.Button
    Friend WithEvents lblServerIP As System.Windows.Forms.Label
    Friend WithEvents lblPort As System.Windows.Forms.Label
    Friend WithEvents lblServerStatus As System.Windows.Forms.Label
    Friend WithEvents lblUdpipport As System.Windows.Forms.Label
    Friend WithEvents cbxClientList As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblSelectTCPUDP As System.Windows.Forms.Label
    Friend WithEvents chxUdpSend As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The UDP target IP and port are free text. IPAddress.Parse throws FormatException on
    ''' malformed input, and IPEndPoint rejects ports outside 0 to 65535, so both values must be
    ''' checked before a send.
    ''' </summary>
    Friend WithEvents txtUdpMuBiaoIp As System.Windows.Forms.TextBox
    Friend WithEvents txtUdpMuBiaoPort As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents cbxDisplayOption As System.Windows.Forms.ComboBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents TabControl3 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents linkLabelOther6 As System.Windows.Forms.LinkLabel
    Friend WithEvents linkLabelOther7 As System.Windows.Forms.LinkLabel
    Friend WithEvents linkLabelOther9 As System.Windows.Forms.LinkLabel
    Friend WithEvents linkLabelOther10 As System.Windows.Forms.LinkLabel
    Friend WithEvents linkLabelOther8 As System.Windows.Forms.LinkLabel

    Private strVersion As String
    Private strFileName As String
    Private strFileName1 As String
    Private strFileName3 As String

    ''' <summary>
    ''' These timers follow the same rules as timerClock and timerUpdate: Tick runs on the UI
    ''' thread, and Interval must be 1 or more.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Timer3 As System.Windows.Forms.Timer       '自动清除数据区数据


    ''' <summary>
    ''' A delegate field is Nothing until it is assigned. Invoking it while it is still Nothing
    ''' throws NullReferenceException, so each one must be set before any thread calls it.
    ''' </summary>
    Private MyReceiveDelegate As MyDelegate '定义线程号变量
    Private udpTcpDelegate As MyDelegate    'udp和tcp线程中更新ui
    Private updateDelegate As MyDelegate    'update the time of the datetime
    ''' <summary>
    ''' VB checks integer overflow by default, so a counter that passes its maximum throws
    ''' OverflowException rather than wrapping, unless the project turns the check off. For example,
    ''' intReceiveFramesCount at 4294967295 plus 1 throws. The ULong counters only reach that point
    ''' after 18446744073709551615.
    ''' </summary>
    Private intReceiveBytesCount As ULong   '接收字节数
    Private intSendBytesCount As ULong      '发送字节数   
    Private intReceiveFramesCount As UInteger '接收帧数
    Private intSendBytesFramesCount As UInteger '发送帧数
    Private boolAutoClearFlag As Boolean         '自动清除 true--clear
    Private boolHexSelectFlag As Boolean         'hex选项 true--hex
    Private boolFilterFlag As Boolean           'filter key
    ''' <summary>
    ''' Being Public, this delay can be read or changed by other classes holding a reference to the
    ''' form. It stays 0 until something assigns it.
    ''' </summary>
    Public intSerialReceiveDelayMs As Integer  '用于改变接收延时时间
    ''' <summary>
    ''' Strings are immutable, so each append to these received-data strings copies the whole text
    ''' built so far. The cost of each append grows with the amount already received.
    ''' </summary>
    Private strReceiveHex As String         '浑然接收数据
    Private strReceiveAscii As String       '浑然接收数据
    Private strReceiveSwitchTemp1 As String      '转换前
    Private strReceiveSwitchTemp2 As String      '转换后
    ''' <summary>
    ''' UInt64 is the same type as ULong, with the same overflow behaviour and range.
    ''' </summary>
    Private uintReceiveBytesCount As UInt64     '收到字节数
    Private uintReceiveFramesCount As UInt64     '收到帧数
    Private intReceiveBytesNum As Integer        '收到一行的字节数
    Private boolHexReceiveFlag As Boolean        'rdb接收is hex十六进制
    ''' <summary>
    ''' String.Length is an Integer, so any length stored here fits. Assigning a negative Integer to
    ''' this UInteger throws OverflowException. For example, a difference that goes below zero, such
    ''' as 5 minus 8, fails on assignment.
    ''' </summary>
    Private intLengthAllDisplayData As UInteger  '显示在txtDisplay的文字长度
    ''' <summary>
    ''' The three lengths and the three display strings pair up by their number 1 to 3. All of them
    ''' start as 0 or Nothing until set.
    ''' </summary>
    Private intLenAutoParity1 As Integer '左边CR字节数
    Private intLenAutoParity2 As Integer '中间CR字节数
    Private intLenAutoParity3 As Integer '右边CR字节数
    Private strDisPlay1 As String        '左边CR显示数据
    Private strDisPlay2 As String        '中间CR显示数据
    Private StrDisPlay3 As String        'txtdisply 右边CR 显示数据
    Private strDisPlayDate As String     'textbox的date显示格式
    Private strDisPlayTime As String     'textbox的time显示格式
    Private strDisplayDateTimeFormat As String
    Private strSendStringTemp As String
    ''' <summary>
    ''' There are four byte strings but three start positions, so the numbering of the two groups
    ''' does not pair one-to-one beyond 3.
    ''' </summary>
    Private strByte1 As String           '第一个字节
    Private strByte2 As String           '第二个字节
    Private strByte3 As String           '第三个字节
    Private strByte4 As String           '第四个字节
    Private intStartByte1 As Integer     '第一个校验位累加的起始位
    Private intStartByte2 As Integer     '第二个校验位累加的起始位
    Private intStartByte3 As Integer     '第三个校验位累加的起始位
    ''' <summary>
    ''' The sum string and its length start as Nothing and 0. Anything that reads them before they
    ''' are filled sees those defaults.
    ''' </summary>
    Private strAddAllBytes As String     '所有累加之和输出16进制data
    Private intAddBytesNumIs As Integer   '累加之和数据的长度
    ''' <summary>
    ''' Boolean fields start as False, so boolFirstLoad and boolAutoReplyDone read False until code
    ''' sets them.
    ''' </summary>
    Private boolFirstLoad As Boolean   '加载启动
    Private boolAutoReplyDone As Boolean   '自动回复的true

    ''' <summary>
    ''' myCursorPosition starts at 0, which is also a valid character position in a text. A result
    ''' of "not found yet" cannot be told apart from position 0 by this value alone.
    ''' </summary>
    Private myHexText As String               '有多个关键字里面寻找最后的关键字
    Private myCursorPosition As Integer       '最后一个关键字的位置
    Private strWebsiteURL As String           '网址链接
    Private strVersionsKeyWord As String      '最新版本
    Private strVersionsLinkKeyWord As String   '最新版本链接
    Private strMorenWeb As String             '默认网址
    Private strWebsiteKeyWord As String       '报警器网站
    Private strLinkKeyWord As String          '报警器网站链接
    Private strWebsiteMoren As String         '默认报警器网站

    ''' <summary>
    ''' The ten groups that follow all share one layout: a keyword, a link and a default, numbered 1
    ''' to 10. This matches the numbering of linkLabelOther1 to linkLabelOther10. Adding or removing
    ''' a group means changing all three fields with the same number.
    ''' </summary>
    Private strOtherKeyWord1 As String       '其它1源代码
    Private strLinkKeyWord1 As String        '其它1链接
    Private strOhterDefault1 As String       '其它1默认值

    Private strOtherKeyWord2 As String       '其它2源代码
    Private strLinkKeyWord2 As String        '其它2链接
    Private strOhterDefault2 As String       '其它2默认值

    Private strOtherKeyWord3 As String       '其它3源代码
    Private strLinkKeyWord3 As String        '其它3链接
    Private strOhterDefault3 As String       '其它3默认值

    Private strOtherKeyWord4 As String       '其它4源代码
    Private strLinkKeyWord4 As String        '其它4链接
    Private strOhterDefault4 As String       '其它4默认值

    Private strOtherKeyWord5 As String       '其它5源代码
    Private strLinkKeyWord5 As String        '其它5链接
    Private strOhterDefault5 As String       '其它5默认值

    Private strOtherKeyWord6 As String       '其它6源代码
    Private strLinkKeyWord6 As String        '其它6链接
    Private strOhterDefault6 As String       '其它6默认值

    Private strOtherKeyWord7 As String       '其它7源代码
    Private strLinkKeyWord7 As String        '其它7链接
    Private strOhterDefault7 As String       '其它7默认值

    Private strOtherKeyWord8 As String       '其它8源代码
    Private strLinkKeyWord8 As String        '其它8链接
    Private strOhterDefault8 As String       '其它8默认值

    Private strOtherKeyWord9 As String       '其它9源代码
    Private strLinkKeyWord9 As String        '其它9链接
    Private strOhterDefault9 As String       '其它9默认值

    Private strOtherKeyWord10 As String       '其它10源代码
    Private strLinkKeyWord10 As String        '其它10链接
    Private strOhterDefault10 As String       '其它10默认值

    ''' <summary>
    ''' A Thread object can be started only once, and calling Start again throws
    ''' ThreadStateException, so each restart needs a new Thread. A thread left as a foreground
    ''' thread keeps the process alive after the form closes, unless IsBackground is True.
    ''' </summary>
    Private udpReceiveThread As Thread
    Private tcpAcceptThread As Thread
    ''' <summary>
    ''' Closing a socket while another thread is blocked in Accept or Receive on it makes that call
    ''' throw SocketException or ObjectDisposedException. The blocked thread's loop must expect that
    ''' exception when the socket is shut down.
    ''' </summary>
    Private ssocket As Socket
    Private thsocket As Thread
    Private ssocketDelegate As MyDelegate
    ''' <summary>
    ''' The UDP client address and port are kept as strings, so they must be parsed again before
    ''' they can build an IPEndPoint.
    ''' </summary>
    Private udpClientIp As String
    Private udpClientPort As String
    Private udpIpportFilter As String
    ''' <summary>
    ''' These status flags start as False. Code that reads them before any connection attempt sees
    ''' "not failed", "not connected" and "not broken".
    ''' </summary>
    Private boolServerIpFail As Boolean
    Private boolUdpConnectSuccess As Boolean
    Private boolTcpConnectBreak As Boolean

    ''' <summary>
    ''' Socket is IDisposable. Before one of these fields is given a new Socket, the old one must be
    ''' closed, or its handle stays open.
    ''' </summary>
    Private ssocketTcp As Socket
    Private sSocketNew As Socket

    ''' <summary>
    ''' The byte array is Nothing until assigned. Reading its Length before the first assignment
    ''' throws NullReferenceException.
    ''' </summary>
    Private udpSendFlag As Boolean
    Private udpSendBytes As Byte()

    ''' <summary>
    ''' Each conversion result starts as Nothing. Joining Nothing with &amp; yields the other
    ''' operand unchanged, while calling a String method on it throws NullReferenceException.
    ''' </summary>
    Private strASCII As String
    Private strUnicode As String
    Private strGB2312 As String
    Private strUTF8 As String
    Private strUTF7 As String
    Private strUTF32 As String
    Private strHexhex As String
    Private strDec As String
    Private strOct As String
    Private strBin As String
    Private strDplay1 As String
    Private strDplay2 As String

    Private intCbxOption As Integer
    ''' <summary>
    ''' Unlike intCbxOption, this option is Public, so other classes can read or set it on the form
    ''' instance.
    ''' </summary>
    Public intCbxOption2 As Integer

    ''' <summary>
    ''' Both search counters start at 0 and hold no position until code assigns them.
    ''' </summary>
    Private intAutoFind As Integer
    Private intFindNext As Integer

    ''' <summary>
    ''' These two search strings start as Nothing. Comparing them with = treats Nothing as equal to
    ''' an empty string, while String.Equals on Nothing throws NullReferenceException.
    ''' </summary>
    Private strFindTextTemp1 As String
    Private strFindTextTemp2 As String

    ''' <summary>
    ''' The loop count starts at 0. Being an Integer, it throws OverflowException past 2147483647
    ''' when overflow checks are on.
    ''' </summary>
    Private intBackColorLoopCount As Integer

End Class
