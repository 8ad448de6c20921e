' The part's own images (placeholders), read through My.Resources.
Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("WMS_STD_RENLARIA_Packing.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property ยกเลิกรายการ() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ยกเลิกรายการ", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ล้างหน้าจอ() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ล้างหน้าจอ", resourceCulture), System.Drawing.Bitmap)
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

        Friend ReadOnly Property เลือกรายการ___เลือก1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("เลือกรายการ___เลือก1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

    End Module

End Namespace
