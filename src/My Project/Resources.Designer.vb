Namespace My.Resources

    'Resources.resx のリソースを参照するための厳密に型指定されたクラスです。
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Suite2Try.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Menu1() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("Menu1"), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property Menu2() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("Menu2"), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property Menu3() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("Menu3"), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property Menu4() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("Menu4"), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property Menu5() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("Menu5"), System.Drawing.Icon)
            End Get
        End Property

    End Module
End Namespace
