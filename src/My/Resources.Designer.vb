Namespace My.Resources

    ''' <summary>
    ''' The program's own resources (My/Resources.resx): the Help dialog's pictures.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("OhMemo.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property _01() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_01"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _02() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_02"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _03() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_03"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _04() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_04"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _05() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_05"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _06() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_06"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
