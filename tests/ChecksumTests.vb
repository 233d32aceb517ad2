''' <summary>The checksum buttons, the checksum-type window, and counting up after each
''' send.</summary>
Public Class ChecksumTests
    ''' <summary>
    ''' Sets the byte order and checksum kind, loads the ASCII digits 1 to 9 as hex, clicks area 1's
    ''' checksum button and returns only what the click appended. The frame text is 9×2 characters
    ''' plus 8 spaces, 26 in all, so Substring(26) starts at the space before the first checksum
    ''' byte. Each call rewrites the text, so results never pile up from one call to the next.
    ''' </summary>
    Private Shared Function Append(ByVal f As obtaLia.sendAutoParity, ByVal order As RadioButton, ByVal kind As String) As String
        Run(Sub()
                order.Checked = True
                f.chxHexSend1.Checked = True
                f.txtSendData1.Text = "31 32 33 34 35 36 37 38 39"
                ' The kind follows the button's caption, so setting the text is how the test picks
                ' the algorithm without opening the checksum-type window.
                f.btnParitySum1.Text = "发送1 " + kind
            End Sub)
        Click(f.btnParitySum1)
        Return Run(Function() f.txtSendData1.Text.Substring(26))
    End Function

    <Fact>
    Public Sub ButtonsAppendTheChosenChecksumInTheChosenOrder()
        Dim f As obtaLia.sendAutoParity = OpenMain()
        Try
            ' The expected values are the well-known check values for "123456789": CRC-8 F4,
            ' CRC-16 4B37 and CRC-32 CBF43926. rabtnParitySumHLByte writes the low byte first,
            ' rabtnParitySumHL the high byte first, and rabtnParityLowByte keeps only the low
            ' byte.
            Assert.Equal(" F4", Append(f, f.rabtnParitySumHLByte, "CRC8"))
            Assert.Equal(" 37 4B", Append(f, f.rabtnParitySumHLByte, "CRC16"))
            Assert.Equal(" 4B 37", Append(f, f.rabtnParitySumHL, "CRC16"))
            Assert.Equal(" 37", Append(f, f.rabtnParityLowByte, "CRC16"))
            Assert.Equal(" 26 39 F4 CB", Append(f, f.rabtnParitySumHLByte, "CRC32"))
            Assert.Equal(" CB F4 39 26", Append(f, f.rabtnParitySumHL, "CRC32"))
            ' Sum adds the nine bytes: 0x31 + … + 0x39 = 9 × 0x35 = 0x1DD. The low byte alone is
            ' DD, and the two-byte forms are DD 01 or 01 DD.
            Assert.Equal(" DD", Append(f, f.rabtnParityLowByte, "Sum"))
            Assert.Equal(" DD 01", Append(f, f.rabtnParitySumHLByte, "Sum"))
            Assert.Equal(" 01 DD", Append(f, f.rabtnParitySumHL, "Sum"))

            ' With hex sending off, the checksum button refuses. A message box asking for hex
            ' appears, and the text must stay "AB" with nothing appended.
            Run(Sub()
                    f.rabtnParityLowByte.Checked = True
                    f.chxHexSend1.Checked = False
                    f.txtSendData1.Text = "AB"
                End Sub)
            ' Posted so the test can go on to find and close the message box the click opens.
            Post(Sub() f.btnParitySum1.PerformClick())
            Assert.Contains("请勾选十六进制", CloseMessageBoxes())
            Assert.Equal("AB", Run(Function() f.txtSendData1.Text))
        Finally
            CloseMain()
        End Try
    End Sub

    <Fact>
    Public Sub ChecksumTypeWindowRelabelsTheButtonAndKeepsTheChoice()
        Dim f As obtaLia.sendAutoParity = OpenMain()
        Try
            Click(f.btnMoreParitySetting)
            Dim c As obtaLia.crc = Run(Function() obtaLia.My.MyProject.Forms.crc)
            Assert.True(Run(Function() c.Visible))
            ' Choosing CRC16 for area 2 in the window relabels btnParitySum2 at once.
            Run(Sub() c.rdbCRC16_2.PerformClick())
            Assert.Equal("发送2 CRC16", Run(Function() f.btnParitySum2.Text))
            Run(Sub() c.Close())
            ' The caption is changed by hand while the window is closed. Reopening must show the
            ' kept CRC16 choice and put the caption back, so the window restores the label from
            ' its own choice, not from the button.
            Run(Sub() f.btnParitySum2.Text = "发送2 Sum")
            Click(f.btnMoreParitySetting)
            c = Run(Function() obtaLia.My.MyProject.Forms.crc)
            Assert.True(Run(Function() c.rdbCRC16_2.Checked))
            Assert.Equal("发送2 CRC16", Run(Function() f.btnParitySum2.Text))
            ' Switching back to Sum leaves area 2 as it was before this test.
            Run(Sub()
                    c.rdbSum2.Checked = True
                    c.Close()
                End Sub)
        Finally
            CloseMain()
        End Try
    End Sub

    <Fact>
    Public Sub SendsCountUpTheChosenBytesAndRecomputeTheChecksum()
        WithPort(Sub(f, far)
                     Run(Sub()
                             f.chxHexSend1.Checked = True
                             f.txtSendData1.Text = "01 FF 03"
                             ' The field starts at byte 2 (txtAutoAddByteNum1), rdbAddCycle2 makes
                             ' it two bytes wide, and the step of 1 is applied after each send.
                             ' With rabAutoAddLH, byte 2 is the low byte: 01 FF 03 reads as
                             ' 0x03FF, +1 = 0x0400, which gives 01 00 04.
                             f.rdbAddCycle2.Checked = True
                             f.txtAutoAddByteNum1.Text = "2"
                             f.txtAutoAddValue1.Text = "1"
                             f.chxAutoAdd1.Checked = True
                             f.chxAutoParity.Checked = False
                             f.rabAutoAddLH.Checked = True
                         End Sub)
                     ' The first send goes out as typed. Counting only changes the text
                     ' afterwards, so the second send is the first to show it.
                     Click(f.btnSendData1)
                     Assert.Equal(New Byte() {1, &HFF, 3}, FarRead(far, 3))
                     Click(f.btnSendData1)
                     Assert.Equal(New Byte() {1, 0, 4}, FarRead(far, 3))

                     ' After the second send the box holds 01 01 04. With rabAutoAddHL, byte 2 is
                     ' now the high byte: 01 01 04 is sent, then 0x0104 + 1 = 0x0105 leaves 01 01
                     ' 05.
                     Run(Sub() f.rabAutoAddHL.Checked = True)
                     Click(f.btnSendData1)
                     Assert.Equal(New Byte() {1, 1, 4}, FarRead(far, 3))
                     Assert.Equal("01 01 05", Run(Function() f.txtSendData1.Text))

                     ' This sets a one-byte field at byte 1, with auto checksum on and the Sum
                     ' kind in low-byte order. After 01 02 03 is sent, byte 1 becomes 02 and the
                     ' last byte is recomputed as the sum of the others: 02 + 02 = 04.
                     Run(Sub()
                             f.rabAutoAddLH.Checked = True
                             f.rdbAddCycle1.Checked = True
                             f.txtAutoAddByteNum1.Text = "1"
                             f.rabtnParityLowByte.Checked = True
                             f.btnParitySum1.Text = "发送1 Sum"
                             f.chxAutoParity.Checked = True
                             f.txtSendData1.Text = "01 02 03"
                         End Sub)
                     Click(f.btnSendData1)
                     Assert.Equal(New Byte() {1, 2, 3}, FarRead(far, 3))
                     Assert.Equal("02 02 04", Run(Function() f.txtSendData1.Text))

                     ' With rdbAddCycle4, the field at byte 1 and a three-byte frame, the frame is
                     ' still sent but the text is left unchanged.
                     Run(Sub()
                             f.chxAutoParity.Checked = False
                             f.rdbAddCycle4.Checked = True
                             f.txtSendData1.Text = "01 02 03"
                         End Sub)
                     Click(f.btnSendData1)
                     Assert.Equal(New Byte() {1, 2, 3}, FarRead(far, 3))
                     Assert.Equal("01 02 03", Run(Function() f.txtSendData1.Text))
                     ' Turns counting off and restores the one-byte width for the tests that
                     ' follow.
                     Run(Sub()
                             f.chxAutoAdd1.Checked = False
                             f.rdbAddCycle1.Checked = True
                         End Sub)
                 End Sub)
    End Sub

    ' Sends one area's hex frame with 步长值 on byte n and 自增自动检验 on, checks that the frame
    ' reached the far end as it stood, and returns the area's next frame.
    Private Shared Function CountUp(ByVal f As obtaLia.sendAutoParity, ByVal far As SerialPort, ByVal order As RadioButton, ByVal kind As String, ByVal box As TextBox, ByVal hex As CheckBox, ByVal parity As Button, ByVal byteNum As TextBox, ByVal add As CheckBox, ByVal send As Button, ByVal frame As String, ByVal n As String) As String
        Run(Sub()
                order.Checked = True
                f.rabAutoAddLH.Checked = True
                f.rdbAddCycle1.Checked = True
                f.chxAutoParity.Checked = True
                hex.Checked = True
                box.Text = frame
                parity.Text = kind
                byteNum.Text = n
                add.Checked = True
            End Sub)
        Click(send)
        ' Reads back exactly as many bytes as the frame has hex pairs and formats them the way the
        ' box does. This proves the frame went out as it stood before counting changed it.
        Assert.Equal(frame, String.Join(" ", FarRead(far, frame.Split(" "c).Length).Select(Function(b) b.ToString("X2"))))
        Run(Sub()
                add.Checked = False
                f.chxAutoParity.Checked = False
            End Sub)
        Return Run(Function() box.Text)
    End Function

    <Fact>
    Public Sub AreasTwoAndThreeCountUpAndRecomputeTheirOwnChecksum()
        WithPort(Sub(f, far)
                     ' Area 2: byte 1 goes from 01 to 02, then the CRC16 over 02 02 replaces the
                     ' two trailing bytes, written low byte first as 81 11.
                     Assert.Equal("02 02 81 11", CountUp(f, far, f.rabtnParitySumHLByte, "发送2 CRC16", f.txtSendData2, f.chxHexSend2, f.btnParitySum2, f.txtAutoAddByteNum2, f.chxAutoAdd2, f.btnSendData2, "01 02 AA BB", "1"))
                     ' Area 3: byte 3 goes from 03 to 04, then the Sum over 01 02 04 = 0x0007
                     ' replaces the last two bytes, high byte first, giving 00 07.
                     Assert.Equal("01 02 04 00 07", CountUp(f, far, f.rabtnParitySumHL, "发送3 Sum", f.txtSendData3, f.chxHexSend3, f.btnParitySum3, f.txtAutoAddByteNum3, f.chxAutoAdd3, f.btnSendData3, "01 02 03 AA BB", "3"))
                 End Sub)
    End Sub
End Class
