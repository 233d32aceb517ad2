''' <summary>
''' 对比显示: while boolHexAsciiBothDisplay is True, sendAutoParity.MyStringProcessing shows each
''' received chunk here too, in the other form (strData2).
''' </summary>
Public Class txtDisplay2
    Public boolHexAsciiBothDisplay As Boolean
End Class
