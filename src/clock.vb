''' <summary>
''' A small desktop clock window that shows the current time and date, runs a stopwatch and can be
''' dragged by its client area. Timer1 refreshes the time and date labels every 100 ms and advances
''' the tick counters. One button acts as both start and stop: its caption ("开始" or "停止") is the
''' only record of which state the stopwatch is in. 开始 stores the start time and its millisecond
''' digits for 停止 to use, and 停止 computes the elapsed span. Other buttons reset the display and
''' toggle staying on top.
''' </summary>
Public Class clock
    Private ooriginalregion As Region = Nothing
    Private bformdragging As Boolean = False
    ''' <summary>
    ''' Client-area point where the drag began; MouseMove subtracts it so that this point stays
    ''' under the cursor.
    ''' </summary>
    Private opointclicked As Point
    Private intTimeCountMs As Integer = 0
    Private intTimeCountSs As Integer = 0
    Private intTimeCountMin As Integer = 0
    Private intTimeCountHour As Integer = 0
    ''' <summary>
    ''' The millisecond digits of the start and stop times, kept as text; 停止 parses both with CInt.
    ''' </summary>
    Private strMs1 As String = 0
    Private strMs2 As String = 0
    ''' <summary>
    ''' Set by 开始 and read by 停止.
    ''' </summary>
    Private dateCountStart As DateTime

    Public Sub New()
        InitializeComponent()
        ' clock_MouseDown has no Handles clause, so this line is what connects it, while move and
        ' up are connected through Handles.
        AddHandler Me.MouseDown, AddressOf clock_MouseDown
    End Sub

    '按下鼠标开始拖动窗口，MouseMove跟随，MouseUp结束
    Private Sub clock_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        bformdragging = True
        opointclicked = New Point(e.X, e.Y)
    End Sub

    Private Sub clock_MouseUp1(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        '置标识变量为假  
        bformdragging = False
    End Sub

    Private Sub clock_MouseMove1(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If bformdragging Then
            Dim opointmoveto As Point
            opointmoveto = Me.PointToScreen(New Point(e.X, e.Y))
            ' Example: a click at client point (50, 20), with the cursor at screen point (300,
            ' 400), a caption height of 23 and a border height of 1, gives Location (250, 356).
            opointmoveto.Offset(opointclicked.X * -1, (opointclicked.Y + SystemInformation.CaptionHeight + SystemInformation.BorderSize.Height) * -1)
            Me.Location = opointmoveto
        End If
    End Sub

    Private Sub clock_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If bformdragging Then
            Dim opointmoveto As Point
            opointmoveto = Me.PointToScreen(New Point(e.X, e.Y))
            opointmoveto.Offset(opointclicked.X * -1, (opointclicked.Y + SystemInformation.CaptionHeight + SystemInformation.BorderSize.Height) * -1)
            Me.Location = opointmoveto
        End If

    End Sub

    Private Sub clock_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        '置标识变量为假  
        bformdragging = False
    End Sub

   
    Private Sub clock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '两个Label分别显示系统时间和日期
        lblDate.Text = DateTime.Now.ToString("yyyy-MM-dd ")
        Timer1.Start()
        Timer1.Interval = 100

        lblStartTime.Text = "00:00:00(000)"
        Label4.Text = "00:00:00(000)"


    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The fff part changes only as often as ticks arrive, about every 100 ms.
        lblTime.Text = DateTime.Now.ToString("HH:mm:ss(fff)")
        lblDate.Text = DateTime.Now.ToString("yyyy-MM-dd ")

        intTimeCountMs = intTimeCountMs + 1
        ' Ten ticks at the 100 ms interval set in clock_Load make about one second, but ticks come
        ' late while the window is busy, so 停止 takes the counts from the clock instead.
        ' The hour count never wraps.
        If intTimeCountMs > 9 Then
            intTimeCountMs = 0
            intTimeCountSs = intTimeCountSs + 1
            If intTimeCountSs > 59 Then
                intTimeCountSs = 0
                intTimeCountMin = intTimeCountMin + 1
                If intTimeCountMin > 59 Then
                    intTimeCountMin = 0
                    intTimeCountHour = intTimeCountHour + 1
                End If
            End If

        End If
    End Sub

    Private Sub btnClockClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClockClose.Click
        Timer1.Stop()
        Me.Close()
    End Sub

    Private Sub btnCount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCount.Click
        Dim strCountMs As String
        Dim intCountMs As Integer
        ' The caption text is the stopwatch state, so renaming it in the designer would stop the
        ' toggle from working.
        If btnCount.Text = "开始" Then
            btnCount.Text = "停止"
            dateCountStart = DateTime.Now
            lblStartTime.Text = dateCountStart.ToString("HH:mm:ss(fff)")
            ' "HH:mm:ss(" is exactly nine characters long, so Substring(9, 3) takes the three
            ' millisecond digits.
            strMs1 = lblStartTime.Text.Substring(9, 3)
            intTimeCountMs = 0
            intTimeCountSs = 0
            intTimeCountMin = 0
            intTimeCountHour = 0


        Else
            btnCount.Text = "开始"
            Dim dateCountStop As DateTime = DateTime.Now
            Label4.Text = dateCountStop.ToString("HH:mm:ss(fff)")
            strMs2 = Label4.Text.Substring(9, 3)
            Dim spanCount As TimeSpan = dateCountStop - dateCountStart
            ' Seconds and Minutes are parts of the span in the range 0 to 59. TotalHours truncated
            ' by Int keeps every full hour, so a span of more than a day shows more than 24 hours.
            intTimeCountSs = spanCount.Seconds
            intTimeCountMin = spanCount.Minutes
            intTimeCountHour = Int(spanCount.TotalHours)
            ' This gives a value from 1 to 1999. For example, start 250 and stop 780 give 1530,
            ' which is reduced to 530. Start 900 and stop 100 give 200, which is shown as is.
            intCountMs = 1000 - CInt(strMs1) + CInt(strMs2)
            strCountMs = intCountMs.ToString
            If intCountMs >= 1000 Then
                intCountMs = intCountMs - 1000
                strCountMs = intCountMs.ToString
                If intTimeCountSs > 59 Then
                    intTimeCountSs = 0
                    intTimeCountMin = intTimeCountMin + 1
                    If intTimeCountMin > 59 Then
                        intTimeCountMin = 0
                        intTimeCountHour = intTimeCountHour + 1
                    End If
                End If
            End If

            lblTimeCount.Text = intTimeCountHour.ToString & "小时" & intTimeCountMin.ToString & "分钟" & intTimeCountSs.ToString & "秒钟" & strCountMs & "毫秒"
        End If
    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Only the labels and the caption are reset. The counters and the start time are replaced
        ' on the next 开始.
        btnCount.Text = "开始"
        lblStartTime.Text = "00:00:00(000)"
        Label4.Text = "00:00:00(000)"
        lblTimeCount.Text = "0小时0分钟0秒钟0毫秒"
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' As with btnCount, the caption records whether the window is currently top-most.
        If Button2.Text = "窗口置顶" Then
            Me.TopMost = True
            Button2.Text = "取消置顶"
        Else
            Button2.Text = "窗口置顶"
            Me.TopMost = False
        End If

    End Sub
End Class
