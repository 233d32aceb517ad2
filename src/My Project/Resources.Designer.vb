Namespace My.Resources

    '强类型资源类，用于查找本地化的字符串等
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        '返回此类使用的缓存的 ResourceManager 实例
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("obtaLia.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        '时钟窗口的背景图
        Friend ReadOnly Property QQ截图20150802101222() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("QQ截图20150802101222"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
