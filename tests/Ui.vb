''' <summary>
''' Test helper: the program's windows live on one STA thread with a message loop, as under
''' My.Application; tests run code there, wait for what the windows show, and close message boxes.
''' The serial stand-in's two ends come from OBTALIA_PORT and OBTALIA_FAR.
''' </summary>
Public Module Ui
    Public ReadOnly PortName As String = If(Environment.GetEnvironmentVariable("OBTALIA_PORT"), "/dev/ttyS40")
    Public ReadOnly FarName As String = If(Environment.GetEnvironmentVariable("OBTALIA_FAR"), "/tmp/obtaLia-far")
    Private pump As Control

    Private Sub Start()
        If pump IsNot Nothing Then Return
        Dim ready As New ManualResetEvent(False)
        Dim t As New Thread(Sub()
                                Dim c As New Control()
                                c.CreateControl()
                                pump = c
                                ready.Set()
                                Application.Run()
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        ready.WaitOne()
    End Sub

    Public Function Run(Of T)(ByVal f As Func(Of T)) As T
        Start()
        Return CType(pump.Invoke(f), T)
    End Function

    Public Sub Run(ByVal a As Action)
        Start()
        pump.Invoke(a)
    End Sub

    ''' <summary>Starts an action that may show a modal message box, without waiting for it.</summary>
    Public Sub Post(ByVal a As Action)
        Start()
        pump.BeginInvoke(a)
    End Sub

    Public Function WaitFor(ByVal cond As Func(Of Boolean), Optional ByVal ms As Integer = 5000) As Boolean
        Dim sw As Diagnostics.Stopwatch = Diagnostics.Stopwatch.StartNew()
        Do
            If Run(cond) Then Return True
            Thread.Sleep(50)
        Loop While sw.ElapsedMilliseconds < ms
        Return False
    End Function

    ''' <summary>The main window as the program makes it: the default instance in My.Forms.</summary>
    Public ReadOnly Property Main As obtaLia.sendAutoParity
        Get
            Return Run(Function() obtaLia.My.MyProject.Forms.sendAutoParity)
        End Get
    End Property

    ''' <summary>Shows the main window and picks the stand-in's port, as a user would.</summary>
    Public Function OpenMain() As obtaLia.sendAutoParity
        SaveSetting("SerialPort1", "MySerialStartup", "cbxComName", "0")
        Run(Sub()
                Dim f As obtaLia.sendAutoParity = obtaLia.My.MyProject.Forms.sendAutoParity
                f.Show()
                f.cbxComName.SelectedItem = PortName
            End Sub)
        Return Main
    End Function

    Public Sub CloseMain()
        Run(Sub() obtaLia.My.MyProject.Forms.sendAutoParity.Close())
    End Sub

    ''' <summary>Waits for message boxes, closes them and returns their texts.</summary>
    Public Function CloseMessageBoxes(Optional ByVal ms As Integer = 5000) As String
        Dim found As String = Nothing
        WaitFor(Function()
                    For Each f As Form In Application.OpenForms
                        If f.GetType().Name = "MessageBoxForm" Then
                            found += f.Text
                            For Each fi As Reflection.FieldInfo In f.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                If fi.FieldType Is GetType(String) Then found += "|" + CStr(fi.GetValue(f))
                            Next
                            f.Close()
                            Return True
                        End If
                    Next
                    Return False
                End Function, ms)
        Return found
    End Function

    ''' <summary>Clicks a button as a user does, bringing its tab page to the front first.</summary>
    Public Sub Click(ByVal b As Button)
        Run(Sub()
                Dim c As Control = b
                While c.Parent IsNot Nothing
                    If TypeOf c Is TabPage Then CType(c.Parent, TabControl).SelectedTab = CType(c, TabPage)
                    c = c.Parent
                End While
                b.PerformClick()
            End Sub)
    End Sub

    ''' <summary>Opens the main window's port on the stand-in, and the far end for the test.</summary>
    Public Function OpenPort(ByVal f As obtaLia.sendAutoParity) As SerialPort
        Click(f.btnOpenSerialPort)
        Assert.Equal("关闭串口", Run(Function() f.btnOpenSerialPort.Text))
        Dim far As New SerialPort(FarName)
        far.Open()
        far.DiscardInBuffer()
        Return far
    End Function

    ''' <summary>Runs body with the main window's port open on the stand-in, then closes both.</summary>
    Public Sub WithPort(ByVal body As Action(Of obtaLia.sendAutoParity, SerialPort))
        Dim f As obtaLia.sendAutoParity = OpenMain()
        Dim far As SerialPort = Nothing
        Try
            far = OpenPort(f)
            body(f, far)
        Finally
            If far IsNot Nothing Then far.Close()
            CloseMain()
        End Try
    End Sub

    ''' <summary>Reads what reaches the far end within ms, up to count bytes.</summary>
    Public Function FarRead(ByVal far As SerialPort, Optional ByVal count As Integer = Integer.MaxValue, Optional ByVal ms As Integer = 1500) As Byte()
        Dim got As New List(Of Byte)
        Dim sw As Diagnostics.Stopwatch = Diagnostics.Stopwatch.StartNew()
        While got.Count < count And sw.ElapsedMilliseconds < ms
            If far.BytesToRead > 0 Then
                Dim buf(far.BytesToRead - 1) As Byte
                got.AddRange(buf.Take(far.Read(buf, 0, buf.Length)))
            Else
                Thread.Sleep(20)
            End If
        End While
        Return got.ToArray()
    End Function
End Module
