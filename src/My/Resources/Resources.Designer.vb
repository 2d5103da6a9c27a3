Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("seldavik.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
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
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property _001() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("001", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property _002() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("002", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property _1_122() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_1_122", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property _1_123() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_1_123", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property _1_124() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_1_124", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property _1_125() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_1_125", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property _1280X956() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("1280X956", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property _1366X719() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("1366X719", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property _1440X828() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("1440X828", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property _1601X896() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("1601X896", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property _1980X1010() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("1980X1010", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property add_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("add-2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property Add_Image() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Add_Image", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property AdministrativeTools1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AdministrativeTools1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property BADD01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BADD01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property BADD02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BADD02", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property Bar_Chart() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Bar Chart", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property basket_back() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("basket_back", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property Book() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Book", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property box_64x64() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("box_64x64", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property business_info() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("business-info", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property buy() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("buy", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property calc1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("calc1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property cancel_button() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cancel-button", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property card_ipod() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("card_ipod", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property check() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("check", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property check_icon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("check-icon", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property Delete_Image() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Delete_Image", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property delivery() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("delivery", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property Delivery_Icon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Delivery-Icon", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property document() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("document", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property document_accept() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("document-accept", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property Download() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Download", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property Edit_Text() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Edit Text", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property Filter_List() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Filter List", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property GarbageEmpty() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GarbageEmpty", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property GOOGLELOG01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GOOGLELOG01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property HXLOGO01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("HXLOGO01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property J2LOG01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("J2LOG01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property JCSLOG01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("JCSLOG01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property L180() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("L180", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property L90() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("L90", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property list_accept() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("list-accept", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property log1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("log1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property Money2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Money2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property moving_and_packing_icon_set_03_blue() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("moving-and-packing-icon-set-03_blue", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property moving_and_packing_icon_set_03_brown() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("moving-and-packing-icon-set-03_brown", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property New_Folder() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("New Folder", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property Payment() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Payment", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property pen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property Personnel() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Personnel", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property PGSLOGO01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PGSLOGO01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property PortableComputer() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PortableComputer", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property print() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("print", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property R180() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("R180", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property R90() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("R90", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property Report() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Report", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property reports() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("reports", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property SAVER() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SAVER", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property SAVER2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SAVER2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property Sendnow() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Sendnow", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property Shipping1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Shipping1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property Shipping2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Shipping2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property Shipping3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Shipping3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property Shipping4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Shipping4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property Shipping5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Shipping5", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property Sys_Command() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Sys-Command", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property truck() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("truck", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property unlock() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("unlock", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property Update_Image() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Update_Image", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property ZOOM01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ZOOM01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property 下載() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("下載", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查詢 System.Drawing.Bitmap 類型的本地化資源。
        '''</summary>
        Friend ReadOnly Property 運作邏輯0001() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("運作邏輯0001", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
