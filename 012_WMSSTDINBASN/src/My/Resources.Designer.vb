Option Strict On
Option Explicit On

Namespace My.Resources

    '''<summary>The part's images (My/Resources.resx, blank placeholders), read by its forms' designers.</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("WMS_STD_INB_ASN.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property aligntops1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("aligntops1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property print() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("print"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ดึงข้อมูล() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ดึงข้อมูล"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ยืนยันรายการ() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ยืนยันรายการ"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ออกจากระบบ() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ออกจากระบบ"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property เพิ่มรายการ() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("เพิ่มรายการ"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property เลือกรายการ___เลือก() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("เลือกรายการ___เลือก"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property แก้ไขรายการ() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("แก้ไขรายการ"), System.Drawing.Bitmap)
            End Get
        End Property

    End Module
End Namespace
