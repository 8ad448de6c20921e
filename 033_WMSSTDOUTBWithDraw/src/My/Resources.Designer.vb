Option Strict On
Option Explicit On

Namespace My.Resources

    '''<summary>The part's images (My/Resources.resx), read by its forms' designers.</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("WMS_STD_OUTB_WithDraw.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property เลือกรายการ___เลือก() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("เลือกรายการ___เลือก"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ออกจากระบบ() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ออกจากระบบ"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ดึงข้อมูล() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ดึงข้อมูล"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
