Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("DallaVan.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _100euros() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_100euros", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _10cent() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_10cent", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _10euros() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_10euros", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _1cent() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_1cent", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _1euro() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_1euro", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _200euros() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_200euros", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _20cent() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_20cent", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _20euros() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_20euros", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2cent() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2cent", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _2euros() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2euros", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _500euros() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_500euros", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _50cent() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_50cent", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _50euros() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_50euros", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _5cent() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_5cent", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _5euros() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_5euros", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property add() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("add", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property arrow_down() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("arrow_down", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property arrow_left() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("arrow_left", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property arrow_right() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("arrow_right", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property arrow_up() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("arrow_up", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Atras() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Atras", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Bola_amarilla() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Bola_amarilla", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Bola_azul() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Bola_azul", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Bola_blanca() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Bola_blanca", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Bola_celeste() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Bola_celeste", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Bola_naranja() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Bola_naranja", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Bola_roja() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Bola_roja", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Bola_verde() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Bola_verde", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Icon similar a (Icono).
        '''</summary>
        Friend ReadOnly Property cubierto() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("cubierto", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Delete() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Delete", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property edit() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("edit", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Empty() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Empty", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Logo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Logo", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Remove() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Remove", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca una cadena adaptada similar to &lt;?xml version=&quot;1.0&quot; encoding=&quot;utf-8&quot; ?&gt;
        '''&lt;Teclado&gt;
        '''	&lt;vk Number=&quot;1&quot; Expresion=&quot;1&quot;&gt;&lt;/vk&gt;
        '''	&lt;vk Number=&quot;2&quot; Expresion=&quot;2&quot;&gt;&lt;/vk&gt;
        '''	&lt;vk Number=&quot;3&quot; Expresion=&quot;3&quot;&gt;&lt;/vk&gt;
        '''	&lt;vk Number=&quot;4&quot; Expresion=&quot;4&quot;&gt;&lt;/vk&gt;
        '''	&lt;vk Number=&quot;5&quot; Expresion=&quot;5&quot;&gt;&lt;/vk&gt;
        '''	&lt;vk Number=&quot;6&quot; Expresion=&quot;6&quot;&gt;&lt;/vk&gt;
        '''	&lt;vk Number=&quot;7&quot; Expresion=&quot;7&quot;&gt;&lt;/vk&gt;
        '''	&lt;vk Number=&quot;8&quot; Expresion=&quot;8&quot;&gt;&lt;/vk&gt;
        '''	&lt;vk Number=&quot;9&quot; Expresion=&quot;9&quot;&gt;&lt;/vk&gt;
        '''	&lt;vk Number=&quot;19&quot; Expresion=&quot;Q&quot;&gt;&lt;/vk&gt;
        '''	&lt;vk Number=&quot;14&quot; Expresion=&quot;W&quot;&gt;&lt;/vk&gt;
        '''	&lt;vk Number=&quot;5&quot; Expresion=&quot;E&quot;&gt;&lt;/vk&gt;
        '''	&lt;vk Number=&quot;18&quot; Expresion=&quot;R&quot;&gt;&lt;/vk&gt;
        '''	&lt;vk Number=&quot;20&quot; Expresion=&quot;T&quot;&gt;&lt;/vk&gt;
        '''	&lt;vk Number=&quot;25&quot; Expresion=&quot;Y&quot;&gt;&lt;/vk&gt;
        '''	&lt;vk Number=&quot;21&quot; Expresion=&quot;U&quot;&gt;&lt;/vk&gt;
        '''	&lt;vk Number=&quot;9&quot; Expresion=&quot;I&quot;&gt;&lt;/vk&gt;
        '''	&lt;vk Number=&quot;15&quot; Expresion=&quot;O&quot;&gt;&lt;/vk&gt;
        '''	&lt;vk Number=&quot;16&quot; Expresion=&quot;P&quot;&gt;&lt;/vk&gt;
        '''	&lt;vk Number=&quot;1&quot; Expresion=&quot;A&quot;&gt;&lt;/vk&gt;
        '''	&lt;vk Number=&quot;19&quot; Expresion=&quot;S&quot;&gt;&lt;/vk&gt;
        '''	&lt;vk Number=&quot;4&quot; Expresion=&quot;D&quot;&gt;&lt;/vk&gt;
        '''	&lt;vk Number=&quot;6&quot; Expresion=&quot;F&quot;&gt;&lt;/vk&gt;
        '''	&lt;vk Number=&quot;7&quot; Expresion=&quot;G&quot;&gt;&lt;/vk&gt;
        '''	&lt;vk Number=&quot;8&quot; Expresion=&quot;H&quot;&gt;&lt;/vk&gt;
        '''	&lt;vk Number=&quot;10&quot; Expresion=&quot;J&quot;&gt;&lt;/vk&gt;
        '''	&lt;vk Number=&quot;11&quot; Expresion=&quot;K&quot;&gt;&lt;/vk&gt;
        '''	&lt;vk Number=&quot;12&quot; Expresion=&quot;L&quot;&gt;&lt;/vk&gt;
        '''	&lt;vk Number=&quot;26&quot; Expresion=&quot;Z&quot;&gt;&lt;/vk&gt;
        '''	&lt;vk Number=&quot;24&quot; Expresion=&quot;X&quot;&gt;&lt;/vk&gt;
        '''	&lt;vk Number=&quot;3&quot; Expresion=&quot;C&quot;&gt;&lt;/vk&gt;
        '''	&lt;vk Number=&quot;22&quot; Expresion=&quot;V&quot;&gt;&lt;/vk&gt;
        '''	&lt;vk Number=&quot;2&quot; Expresion=&quot;B&quot;&gt;&lt;/vk&gt;
        '''	&lt;vk Number=&quot;1 [resto de la cadena truncado]&quot;;.
        '''</summary>
        Friend ReadOnly Property Teclado() As String
            Get
                Return ResourceManager.GetString("Teclado", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ticket() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ticket", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ticketComanda() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ticketComanda", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
