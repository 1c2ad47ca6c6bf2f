Option Strict On
Option Explicit On

Namespace My.Resources
    
    '''<summary>
    '''  Kelas resource bbertipe kuat, untuk mencari string yang dilokalkan, dll.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Mengembalikan instans ResourceManager yang di-cache digunakan oleh kelas ini.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Penjualanretail_lorvetor.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Mengganti properti CurrentUICulture dari thread saat ini untuk semua
        '''  pencarian sumber daya menggunakan kelas sumber daya yang dikuatkan ini.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        '''<summary>
        '''  Mencari sumber daya yang dilokalkan untuk System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _24_hours() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("24-hours", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Mencari sumber daya yang dilokalkan untuk System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property acquisition() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("acquisition", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Mencari sumber daya yang dilokalkan untuk System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property apartment() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("apartment", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Mencari sumber daya yang dilokalkan untuk System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property assortment() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("assortment", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Mencari sumber daya yang dilokalkan untuk System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property barcode_product() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("barcode-product", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Mencari sumber daya yang dilokalkan untuk System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property basket() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("basket", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Mencari sumber daya yang dilokalkan untuk System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property business_report() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("business-report", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Mencari sumber daya yang dilokalkan untuk System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property buying() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("buying", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Mencari sumber daya yang dilokalkan untuk System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property categories() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("categories", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Mencari sumber daya yang dilokalkan untuk System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property categories__1_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("categories (1)", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Mencari sumber daya yang dilokalkan untuk System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property closed() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("closed", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Mencari sumber daya yang dilokalkan untuk System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property coupon__1_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("coupon (1)", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Mencari sumber daya yang dilokalkan untuk System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property credit_card_payment() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("credit-card-payment", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Mencari sumber daya yang dilokalkan untuk System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property customer__2_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("customer (2)", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Mencari sumber daya yang dilokalkan untuk System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property debt() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("debt", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Mencari sumber daya yang dilokalkan untuk System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property exchange() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("exchange", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Mencari sumber daya yang dilokalkan untuk System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property expired() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("expired", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Mencari sumber daya yang dilokalkan untuk System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property eye() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("eye", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Mencari sumber daya yang dilokalkan untuk System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property history() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("history", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Mencari sumber daya yang dilokalkan untuk System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property log_file() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("log-file", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Mencari sumber daya yang dilokalkan untuk System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property login() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("login", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Mencari sumber daya yang dilokalkan untuk System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property money_transfer() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("money-transfer", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Mencari sumber daya yang dilokalkan untuk System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property note() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("note", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Mencari sumber daya yang dilokalkan untuk System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property packing_list() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("packing-list", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Mencari sumber daya yang dilokalkan untuk System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property petrebels_JwMGy1h_JsY_unsplash__1_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("petrebels-JwMGy1h-JsY-unsplash (1)", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Mencari sumber daya yang dilokalkan untuk System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property product() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("product", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Mencari sumber daya yang dilokalkan untuk System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property promo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("promo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Mencari sumber daya yang dilokalkan untuk System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property report__1_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("report (1)", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Mencari sumber daya yang dilokalkan untuk System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property report__2_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("report (2)", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Mencari sumber daya yang dilokalkan untuk System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property report__3_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("report (3)", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Mencari sumber daya yang dilokalkan untuk System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property return__3_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("return (3)", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Mencari sumber daya yang dilokalkan untuk System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property sale_report() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sale-report", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Mencari sumber daya yang dilokalkan untuk System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property sale_report__1_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sale-report (1)", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Mencari sumber daya yang dilokalkan untuk System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property sale_report__3_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sale-report (3)", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Mencari sumber daya yang dilokalkan untuk System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property seo_report() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("seo-report", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Mencari sumber daya yang dilokalkan untuk System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property shop() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shop", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Mencari sumber daya yang dilokalkan untuk System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property slider_tool() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("slider-tool", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Mencari sumber daya yang dilokalkan untuk System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property stand() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("stand", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Mencari sumber daya yang dilokalkan untuk System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property stock() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("stock", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Mencari sumber daya yang dilokalkan untuk System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property supplier__1_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("supplier (1)", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Mencari sumber daya yang dilokalkan untuk System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property supplier__1_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("supplier (1)1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Mencari sumber daya yang dilokalkan untuk System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property team__1_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("team (1)", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Mencari sumber daya yang dilokalkan untuk System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property warehouse() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("warehouse", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Mencari sumber daya yang dilokalkan untuk System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property warehouse1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("warehouse1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Mencari sumber daya yang dilokalkan untuk System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property web() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("web", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
