Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "15.0.0.0"),  _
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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("quadeNia.Resources", GetType(Resources).Assembly)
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
        '''  Busca un recurso localizado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _006_money_5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_006_money_5", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso localizado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso localizado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _16__Cancel_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("16 (Cancel)", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso localizado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _16__Combo_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("16 (Combo)", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso localizado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso localizado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso localizado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ActividadDiariaInvent() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ActividadDiariaInvent", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso localizado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Analisis_Cliente() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Analisis Cliente", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso localizado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Anterior() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Anterior", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso localizado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Back() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Back", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso localizado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property bell() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bell", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso localizado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Blue_Bug() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Blue-Bug", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso localizado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property buscar() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("buscar", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso localizado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Cargando() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cargando", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso localizado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property checked_verde() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("checked_verde", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso localizado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property cliente() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cliente", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso localizado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property clientesAddDown() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("clientesAddDown", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso localizado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Gif_load() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Gif_load", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso localizado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Gif_load1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Gif_load1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso localizado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property GroupIco() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GroupIco", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso localizado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Iconic_2605_99__32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Iconic_2605(99)_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso localizado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Iconic_2605_99__48() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Iconic_2605(99)_48", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso localizado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Iconic_2764_86__32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Iconic_2764(86)_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso localizado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Iconic_e027_62__32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Iconic_e027(62)_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso localizado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Iconic_e028_61__32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Iconic_e028(61)_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso localizado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Iconic_e059_29__48() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Iconic_e059(29)_48", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso localizado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Iconic_e05a_28__32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Iconic_e05a(28)_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso localizado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Iconic_e06c_9__32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Iconic_e06c(9)_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso localizado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Iconic_e06f_18__32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Iconic_e06f(18)_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso localizado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property iconoExcel() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("iconoExcel", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso localizado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icons8_bribery_48() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icons8-bribery-48", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso localizado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icons8_trash_48() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icons8-trash-48", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso localizado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property img_ExportarXLS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("img_ExportarXLS", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso localizado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Litros() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Litros", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso localizado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property loading_9() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("loading_9", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso localizado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Loading_image() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Loading_image", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso localizado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Log_Usuarios() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Log_Usuarios", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso localizado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PedidosSinInv_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PedidosSinInv-1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso localizado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PedidosSinInv_11() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PedidosSinInv-11", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso localizado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property pngwar_com() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pngwar.com", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso localizado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property presupuesto() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("presupuesto", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso localizado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property presupuesto_02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("presupuesto_02", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso localizado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property proyeccin() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("proyeccin", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso localizado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Rebate() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Rebate", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso localizado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Revision_Negocio() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Revision_Negocio", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso localizado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Rutas() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Rutas", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso localizado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Siguiente() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Siguiente", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso localizado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property star() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("star", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso localizado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property sucursales() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sucursales", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso localizado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Text() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Text", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso localizado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property vendedor() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("vendedor", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Busca un recurso localizado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property zona() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("zona", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
