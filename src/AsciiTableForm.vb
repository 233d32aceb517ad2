''' <summary>
''' Builds a reference table of ASCII codes 0 through 127 when the form loads. Each row shows the
''' code in decimal, as a character, and in hex, octal and 8-bit binary. The character cell of codes
''' 0 through 32 and of code 127 is then replaced with a short lowercase name.
''' </summary>
Public Class AsciiTableForm

    Private Sub ascii_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Columns must exist before rows are added, and their order matches the value order passed
        ' to Rows.Add.
        DataGridView1.Columns.Add("Columns1", "ASCII值")
        DataGridView1.Columns.Add("Columns2", "控制字符")
        DataGridView1.Columns.Add("Columns3", "十六进制")
        DataGridView1.Columns.Add("Columns4", "八进制")
        DataGridView1.Columns.Add("Columns5", "二进制")
        ' Row index equals the code, so the later Rows.Item(n) lines address code n, assuming the
        ' grid starts empty.
        For X As Integer = 0 To 127
            ' For X = 10 this gives "0A", "012" and "00001010". At 127 the widest values are "7F",
            ' "177" and "01111111", so the pad widths hold for every row.
            DataGridView1.Rows.Add(X, Chr(X), Hex(X).PadLeft(2, "0"c), Oct(X).PadLeft(3, "0"c), Convert.ToString(X, 2).PadLeft(8, "0"c))
        Next

        '控制字符  

        DataGridView1.Rows.Item(0).Cells(1).Value = "nul"

        DataGridView1.Rows.Item(1).Cells(1).Value = "soh"

        DataGridView1.Rows.Item(2).Cells(1).Value = "stx"

        DataGridView1.Rows.Item(3).Cells(1).Value = "etx"

        DataGridView1.Rows.Item(4).Cells(1).Value = "eot"

        DataGridView1.Rows.Item(5).Cells(1).Value = "enq"

        DataGridView1.Rows.Item(6).Cells(1).Value = "ack"

        DataGridView1.Rows.Item(7).Cells(1).Value = "bel"

        DataGridView1.Rows.Item(8).Cells(1).Value = "bs"

        DataGridView1.Rows.Item(9).Cells(1).Value = "ht"

        DataGridView1.Rows.Item(10).Cells(1).Value = "nl"

        DataGridView1.Rows.Item(11).Cells(1).Value = "vt"

        DataGridView1.Rows.Item(12).Cells(1).Value = "ff"

        DataGridView1.Rows.Item(13).Cells(1).Value = "cr"

        DataGridView1.Rows.Item(14).Cells(1).Value = "so"

        DataGridView1.Rows.Item(15).Cells(1).Value = "si"

        DataGridView1.Rows.Item(16).Cells(1).Value = "dle"

        DataGridView1.Rows.Item(17).Cells(1).Value = "dc1"

        DataGridView1.Rows.Item(18).Cells(1).Value = "dc2"

        DataGridView1.Rows.Item(19).Cells(1).Value = "dc3"

        DataGridView1.Rows.Item(20).Cells(1).Value = "dc4"

        DataGridView1.Rows.Item(21).Cells(1).Value = "nak"

        DataGridView1.Rows.Item(22).Cells(1).Value = "syn"

        DataGridView1.Rows.Item(23).Cells(1).Value = "etb"

        DataGridView1.Rows.Item(24).Cells(1).Value = "can"

        DataGridView1.Rows.Item(25).Cells(1).Value = "em"

        DataGridView1.Rows.Item(26).Cells(1).Value = "sub"

        DataGridView1.Rows.Item(27).Cells(1).Value = "esc"

        DataGridView1.Rows.Item(28).Cells(1).Value = "fs"

        DataGridView1.Rows.Item(29).Cells(1).Value = "gs"

        DataGridView1.Rows.Item(30).Cells(1).Value = "re"

        DataGridView1.Rows.Item(31).Cells(1).Value = "us"

        ' Code 32 is the space, which would otherwise show as a blank cell.
        DataGridView1.Rows.Item(32).Cells(1).Value = "sp"

        ' This is the only code above 32 that is renamed; codes 33 through 126 keep their
        ' printable character from the loop.
        DataGridView1.Rows.Item(127).Cells(1).Value = "del"

    End Sub

End Class
