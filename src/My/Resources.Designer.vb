Option Strict On
Option Explicit On

Namespace My.Resources

    '''<summary>
    '''  The program's images, from Resources.resx (blank placeholders for the missing art).
    '''</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("ZENBEZO.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Brimerel_Scientific_Single_Line2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Brimerel_Scientific_Single_Line2"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Brimerel_Scientific_Single_LineWater() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Brimerel_Scientific_Single_LineWater"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CDROM01() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CDROM01"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Flash() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Flash"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Flash1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Flash1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Flash2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Flash2"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property NET08() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("NET08"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property SECUR01B() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("SECUR01B"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Scanner1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Scanner1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property WRENCH() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("WRENCH"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property graph() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("graph"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property n2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("n2"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property staticdata() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("staticdata"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property wizard() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("wizard"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
