' My.Resources of part 019 (BelvaLia): the button images its forms read; the images are blank placeholders.
Option Strict On
Option Explicit On

Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("BelvaLia.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property Save() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Save", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property print() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("print", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ค้นหา() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ค้นหา", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ดึงข้อมูล() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ดึงข้อมูล", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ยืนยันรายการ() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ยืนยันรายการ", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ลบรายการ() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ลบรายการ", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ล้างหน้าจอ() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ล้างหน้าจอ", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ล้างหน้าจอ1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ล้างหน้าจอ1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ออกจากระบบ() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ออกจากระบบ", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property เพิ่มรายการ() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("เพิ่มรายการ", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property เลือกรายการ___เลือก() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("เลือกรายการ___เลือก", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property แก้ไขรายการ() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("แก้ไขรายการ", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property แนะนำตำแหน่งจัดเก็บ() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("แนะนำตำแหน่งจัดเก็บ", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property แสดงรายการ() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("แสดงรายการ", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
