''' <summary>
''' Fills one text box with fixed release notes and usage instructions when the form loads, and has
''' no other behavior. The Load handler appends the sections one after another, so they read newest
''' release first. The only other member is a TextChanged handler with an empty body, so nothing in
''' the class reacts to the text once it is written.
''' </summary>
Public Class formShuoMing

    ''' <summary>
    ''' Runs on the form's Load event, before the form is first shown. Each call appends rather than
    ''' assigns, so any text TextBox1 already holds stays in front of these lines instead of being
    ''' replaced.
    ''' </summary>
    Private Sub formShuoMing_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Asterisk rules separate the release sections. Each piece ends with vbCrLf so the next
        ' AppendText starts on a fresh line. The order of these calls is the display order, so a
        ' section inserted above this line would appear at the top.
        Me.TextBox1.AppendText("*****************************************************************************" + vbCrLf)
        Me.TextBox1.AppendText("小鱼串口V2.3更新说明：" + vbCrLf)
        Me.TextBox1.AppendText("1.增加自动回复功能" + vbCrLf)
        Me.TextBox1.AppendText("2.输入十六机制格式限制，自动更正" + vbCrLf)
        Me.TextBox1.AppendText("3.自增发送增加大小端选择" + vbCrLf)
        Me.TextBox1.AppendText("*****************************************************************************" + vbCrLf)
        Me.TextBox1.AppendText("小鱼串口V2.2更新说明：" + vbCrLf)
        Me.TextBox1.AppendText("1.紧急修复V2.1过滤，高亮BUG" + vbCrLf)
        Me.TextBox1.AppendText("*****************************************************************************" + vbCrLf)
        Me.TextBox1.AppendText("小鱼串口V2.1更新说明：" + vbCrLf)
        Me.TextBox1.AppendText("1.根据网友建议，改进了自动搜索可用串口" + vbCrLf)
        Me.TextBox1.AppendText("2.优化了显示数据，增加了自动换行可选" + vbCrLf)
        Me.TextBox1.AppendText("3.其他BUG修复" + vbCrLf)
        Me.TextBox1.AppendText("4.更新日期：2016.03.20晚  小鱼" + vbCrLf)
        Me.TextBox1.AppendText("*****************************************************************************" + vbCrLf)
        Me.TextBox1.AppendText("小鱼串口V2.0更新说明：" + vbCrLf)
        Me.TextBox1.AppendText("1.根据网友建议，增加了自增发送时自动校验，校验字节根据变化自动校验变化" + vbCrLf)
        Me.TextBox1.AppendText("2.优化了自增发送" + vbCrLf)
        Me.TextBox1.AppendText("3.优化了查找颜色" + vbCrLf)
        Me.TextBox1.AppendText("4.更新日期：2015.09.05晚  小鱼" + vbCrLf)
        Me.TextBox1.AppendText("*****************************************************************************" + vbCrLf)
        ' From here on, many entries end with two vbCrLf, which leaves a blank line between
        ' paragraphs. The sections above use single breaks and read as compact lists.
        Me.TextBox1.AppendText("小鱼串口V1.8更新说明：" + vbCrLf + vbCrLf)
        Me.TextBox1.AppendText("小鱼发布V1.7后，用到的朋友都感觉非常不错，也帮助了不少朋友，小鱼为此总结了一些朋友的意见和建议，在原来的基础上增加了一些更加实用的功能，并整理发布了V1.8版本。" + vbCrLf + vbCrLf)
        ' One long paragraph is built from three literals joined with +, continued implicitly onto
        ' the next source lines, and appended in a single call. A literal cannot span a source
        ' line break, so any reflowing must split at the + joins.
        Me.TextBox1.AppendText("另外，很多朋友也希望自己也能写出来一些小工具，方便自己使用，大部分都是嵌入式，单片机开发方面的非计算机专业的朋友，小鱼在此给大家点鼓励，这个东西其实非常简单，只要你有点C基础，我敢保证认真学上2天，就可以做出来，小鱼为此准备后续有时间就录制几节课程，" +
                              "从0基础开始教大家一步一步把小鱼串口做出来，让你也可以有自己的调试工具，以更加得心应手，本课程以及课程所涉及源码，资料等等什么的，小鱼会进行开源，具体课程时间什么的，弄好了我会更新到小鱼串口助手链接的指定网站上去，大家想学的可以留心一下，当然小鱼只是针对非计算机专业，" +
                              "像小鱼一样经常和硬件、数据打交道的朋友！小鱼可能不专业，也可以做的不好，但必须用心做！！也希望那些真正专业的朋友能共享出一点技术来，让更多的人受益." + vbCrLf + vbCrLf)

        Me.TextBox1.AppendText("1.增加了常用CRC-8、CRC-16/MODBUS、CRC-32校验" + vbCrLf + vbCrLf)
        Me.TextBox1.AppendText("2.增加了发送完成后指定字节自动增加机制，软件中1bytes，2bytes，3bytes，4bytes是计数周期，就是指定起始字节后，例如01 02 03 04 05 06...，比如选择3bytes周期，从02开始自加，则02 03 04，三个字节会为周期自加，02为最低字节，04为最高字节" + vbCrLf + vbCrLf)
        Me.TextBox1.AppendText("3.增加了了一个实时发送文本文件的功能，发送区3，选择实时发送后，每发送一次就会实时读取一次指定路径的文本文件内容，不建议大数据量时使用，易堵死串口 " + vbCrLf + vbCrLf)
        Me.TextBox1.AppendText("4.增加了显示模式控制，可以自由选择显示时间，日期，发送等信息." + vbCrLf + vbCrLf)
        Me.TextBox1.AppendText("5.小鱼增加了一个电子时钟，方便大家查看时间" + vbCrLf + vbCrLf)
        Me.TextBox1.AppendText("6.增加快捷键功能，效率更上一筹，可在 高级 里查看" + vbCrLf + vbCrLf)
        Me.TextBox1.AppendText("附.增加几个推广链接，有必要可联系小鱼" + vbCrLf + vbCrLf)

        Me.TextBox1.AppendText("*****************************************************************************" + vbCrLf)
        Me.TextBox1.AppendText("小鱼串口V1.7更新说明：" + vbCrLf + vbCrLf)

        Me.TextBox1.AppendText("这里只是简要说明，新增的一些实用功能的使用方法：" + vbCrLf)
        Me.TextBox1.AppendText("1.和普通串口工具一样，需要设置好COM口，波特率等." + vbCrLf)
        Me.TextBox1.AppendText("2.过滤帧关键字是过滤的收到的数据的关键字，过滤到一帧中包含该关键字后会整帧显示." + vbCrLf)
        Me.TextBox1.AppendText("3.过滤的时候可以选择 ‘同步HL’可以实时高亮显示过滤到的帧关键字，不用大家肉眼查找了. " + vbCrLf)
        Me.TextBox1.AppendText("4.对数据进行查找，在帧过滤关键字文本框中输入要查找的内容，点击‘查找HighLight’，会用不同的颜色高亮要查找的文本，这个目前同时支持7中颜色，循环显示." + vbCrLf)
        Me.TextBox1.AppendText("5.对数据实时保存，需要设置保存路径，再点击‘保存数据’，按钮变亮，会保存收到和发送的数据到文本文件." + vbCrLf)
        Me.TextBox1.AppendText("6.'高级' 按钮可以设置串口接收数据的延时时间，可以根据自己的需要进行设置." + vbCrLf)
        Me.TextBox1.AppendText("7.支持单片机串口发送的中文字符串接收和自身汉字字符串发送，编码规则：GB2312.全部使用均简单明了，自己熟悉一次就清楚了." + vbCrLf)

        Me.TextBox1.AppendText("*****************************************************************************" + vbCrLf)
        Me.TextBox1.AppendText("8.更新说明:V1.7版本支持串口中文字符接收,串口助手还可以发送中文字符,汉字编码标准:GB2312" + vbCrLf)
        Me.TextBox1.AppendText("9.更新说明:V1.8版本支持串口中文字符接收,串口助手还可以发送中文字符,汉字编码标准:GB2312" + vbCrLf)
        Me.TextBox1.AppendText("自己调试使用近一年了，在此基础上也做了不少调试工具，都在用，现在分离出来这块儿整理成了一个小软件，希望对打大家有所帮助" + vbCrLf)
        Me.TextBox1.AppendText("小鱼哥  2014/02/21  小鱼工具网址 http://tools.example/" + vbCrLf)
        ' The closing rule ends the text with a line break, so any later appended text starts on a
        ' new, empty last line.
        Me.TextBox1.AppendText("*****************************************************************************" + vbCrLf)

    End Sub

    ''' <summary>
    ''' Wired to TextChanged but empty, so every change to the box, including each append during
    ''' Load, triggers nothing.
    ''' </summary>
    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged

    End Sub
End Class
