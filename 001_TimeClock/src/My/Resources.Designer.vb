Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("TimeClock.Resources", GetType(Resources).Assembly)

        Friend ReadOnly Property bckgrnd1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bckgrnd1"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property out() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("out"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property timeclock() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("timeclock"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module

End Namespace
