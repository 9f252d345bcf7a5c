Imports System.Data.OleDb

''' <summary>
''' The fixed catalogue of permission names. Usuario.Permisos holds the Nombre column of the
''' permission rows. Checking a user against a name from here works only if the text matches that
''' column exactly, accents and case included.
''' </summary>
Public Class PermisoUsuario
    ''' <summary>
    ''' The catalogue behind ___PERMISOS. The constructor fills it once and never reassigns it, so
    ''' it always refers to the same list object. After construction it holds 52 names, one for each
    ''' named property below, unless a caller edits it through ___PERMISOS.
    ''' </summary>
    Private _permisosList As List(Of String)

    ''' <summary>
    ''' The list entries and the properties below are separate literals, not derived from each
    ''' other. A new or renamed permission must be changed in both places with identical text.
    ''' </summary>
    Public Sub New()
        ' Each instance builds its own list, so changes to one instance's list do not reach
        ' another.
        Me._permisosList = New List(Of String)

        ' Entries keep their accents. List(Of String).Contains compares strings ordinally by
        ' default, so Contains("Abrir Cajon") is False here while Contains("Abrir Cajón") is True.
        ' The same holds for every accented name below.
        Me._permisosList.Add("Abrir Cajón")
        Me._permisosList.Add("Abrir Sesión")
        Me._permisosList.Add("Almacenes")
        Me._permisosList.Add("Artículos")
        Me._permisosList.Add("Borrar Líneas de Ticket")
        Me._permisosList.Add("Categorías de Producto")
        Me._permisosList.Add("Cerrar Sesión")
        Me._permisosList.Add("Chat")
        ' "Clientes" and the next entry "Clientes (Gestión)" are two distinct permissions. An
        ' exact comparison keeps them apart, while a StartsWith or substring test on "Clientes"
        ' would match both.
        Me._permisosList.Add("Clientes")
        Me._permisosList.Add("Clientes (Gestión)")
        Me._permisosList.Add("Cobrar Ticket como Pendiente")
        ' Only the first word is capitalised here, so "Comanda Avanzada" with a capital A does not
        ' equal this entry under a case-sensitive comparison.
        Me._permisosList.Add("Comanda avanzada")
        Me._permisosList.Add("Compras")
        Me._permisosList.Add("Copias de Seguridad")
        Me._permisosList.Add("Desbloquear Mesas")
        Me._permisosList.Add("Descuentos")
        Me._permisosList.Add("Dividir Mesas")
        ' "Ejecutar X" and "Ejecutar Z" differ only in their final letter. Each must keep its
        ' letter to stay equal to the text returned by the X and Z properties respectively.
        Me._permisosList.Add("Ejecutar X")
        Me._permisosList.Add("Ejecutar Z")
        Me._permisosList.Add("Empresa")
        ' The lowercase "hora" and the joining "y" are part of the name, and the FechaHora
        ' property returns exactly this text with both.
        Me._permisosList.Add("Fecha y hora")
        Me._permisosList.Add("Formas de Pago")
        Me._permisosList.Add("Galería de Imágenes")
        Me._permisosList.Add("Historial de Comandas")
        Me._permisosList.Add("Impuestos")
        ' The slash is a literal character of the name and nothing here splits on it, so
        ' "Informes/Estadísticas" is one permission, not two.
        Me._permisosList.Add("Informes/Estadísticas")
        Me._permisosList.Add("Menú TPV")
        Me._permisosList.Add("Mibelor")
        Me._permisosList.Add("Pasar Mesas a Disponible")
        Me._permisosList.Add("Pedidos")
        Me._permisosList.Add("Planos")
        Me._permisosList.Add("Proveedores")
        Me._permisosList.Add("Reservas")
        Me._permisosList.Add("Restaurantes")
        Me._permisosList.Add("Stock")
        ' "Stock" and "Stock General" are separate names. Because "Stock
        ' General".StartsWith("Stock") is True, only a whole-string comparison tells them apart.
        ' The same prefix pairing holds for TPVs, Usuarios and Ventas below.
        Me._permisosList.Add("Stock General")
        Me._permisosList.Add("TPV Mesas")
        Me._permisosList.Add("TPV Tickets")
        Me._permisosList.Add("TPVs")
        ' "TPVs Limitado" is its own entry, so under an exact check, holding it and holding "TPVs"
        ' are separate facts.
        Me._permisosList.Add("TPVs Limitado")
        Me._permisosList.Add("Traspasar Mesas")
        Me._permisosList.Add("Unir Mesas")
        ' "Usuario Superior" is singular, while the later "Ver Usuarios Superiores" entry uses the
        ' plural. The two texts are not interchangeable.
        Me._permisosList.Add("Usuario Superior")
        Me._permisosList.Add("Usuarios")
        Me._permisosList.Add("Usuarios Limitado")
        ' "Ventas" is a prefix of the four entries that follow it, each a separate permission.
        ' Within this class, holding one of them says nothing about holding "Ventas".
        Me._permisosList.Add("Ventas")
        Me._permisosList.Add("Ventas en Local")
        Me._permisosList.Add("Ventas Online")
        Me._permisosList.Add("Ventas por Encargo")
        Me._permisosList.Add("Ventas por Teléfono")
        Me._permisosList.Add("Ver Usuarios Superiores")
        ' The list ends here with 52 entries and no duplicates, so Count equals the number of
        ' distinct names until a caller edits the list.
        Me._permisosList.Add("Zonas")
    End Sub

    ''' <summary>
    ''' Returns the internal list itself, so Add or Remove by a caller changes this instance's
    ''' catalogue.
    ''' </summary>
    Public ReadOnly Property ___PERMISOS() As List(Of String)
        Get
            ' The caller receives this instance's live list, not a copy. Removing a name from it
            ' does not change the named properties, so after list.Remove("Chat") the Chat property
            ' still returns "Chat" although the list no longer contains it.
            Return Me._permisosList
        End Get
    End Property

    ''' <summary>
    ''' Not Shared, so reading any of these names needs an instance. Each property returns the same
    ''' text as its entry in the list.
    ''' </summary>
    Public ReadOnly Property [AbrirCajon] As String
        Get
            ' Each property returns a string literal, so its result is independent of
            ' _permisosList and of any edits made through ___PERMISOS.
            Return "Abrir Cajón"
        End Get
    End Property

    Public ReadOnly Property [AbrirSesion] As String
        Get
            Return "Abrir Sesión"
        End Get
    End Property

    Public ReadOnly Property [Almacenes] As String
        Get
            Return "Almacenes"
        End Get
    End Property

    Public ReadOnly Property [Articulos] As String
        Get
            Return "Artículos"
        End Get
    End Property

    Public ReadOnly Property [BorrarLineasTicket] As String
        Get
            Return "Borrar Líneas de Ticket"
        End Get
    End Property

    ''' <summary>
    ''' The returned text is longer than the property name. The text, not the name, is what must
    ''' match the stored permission.
    ''' </summary>
    Public ReadOnly Property [Categorias] As String
        Get
            Return "Categorías de Producto"
        End Get
    End Property

    Public ReadOnly Property [CerrarSesion] As String
        Get
            Return "Cerrar Sesión"
        End Get
    End Property

    Public ReadOnly Property [Chat] As String
        Get
            Return "Chat"
        End Get
    End Property

    Public ReadOnly Property [Clientes] As String
        Get
            Return "Clientes"
        End Get
    End Property

    Public ReadOnly Property [ClientesGestion] As String
        Get
            Return "Clientes (Gestión)"
        End Get
    End Property

    Public ReadOnly Property [CobrarTicketPendiente] As String
        Get
            Return "Cobrar Ticket como Pendiente"
        End Get
    End Property

    Public ReadOnly Property [ComandaAvanzada] As String
        Get
            ' Returns lowercase "avanzada", matching the list entry. Storing the text with the
            ' property name's capital A would break the match.
            Return "Comanda avanzada"
        End Get
    End Property

    Public ReadOnly Property [Compras] As String
        Get
            Return "Compras"
        End Get
    End Property

    Public ReadOnly Property [CopiasDeSeguridad] As String
        Get
            Return "Copias de Seguridad"
        End Get
    End Property

    Public ReadOnly Property [DesbloquearMesas] As String
        Get
            Return "Desbloquear Mesas"
        End Get
    End Property

    Public ReadOnly Property [Descuentos] As String
        Get
            Return "Descuentos"
        End Get
    End Property

    Public ReadOnly Property [DividirMesas] As String
        Get
            Return "Dividir Mesas"
        End Get
    End Property

    ''' <summary>
    ''' Property names X and Z differ from the text they return. Compare using the returned text.
    ''' </summary>
    Public ReadOnly Property [X] As String
        Get
            Return "Ejecutar X"
        End Get
    End Property

    Public ReadOnly Property [Z] As String
        Get
            Return "Ejecutar Z"
        End Get
    End Property

    Public ReadOnly Property [Empresa] As String
        Get
            Return "Empresa"
        End Get
    End Property

    Public ReadOnly Property [FechaHora] As String
        Get
            Return "Fecha y hora"
        End Get
    End Property

    Public ReadOnly Property [FormasPago] As String
        Get
            Return "Formas de Pago"
        End Get
    End Property

    Public ReadOnly Property [GaleriaImagenes] As String
        Get
            Return "Galería de Imágenes"
        End Get
    End Property

    Public ReadOnly Property [HistorialComandas] As String
        Get
            Return "Historial de Comandas"
        End Get
    End Property

    Public ReadOnly Property [Impuestos] As String
        Get
            Return "Impuestos"
        End Get
    End Property

    Public ReadOnly Property [InformesEstadisticas] As String
        Get
            Return "Informes/Estadísticas"
        End Get
    End Property

    Public ReadOnly Property [MenuTPV] As String
        Get
            ' "Menú" carries an accent on its final letter, so "Menu TPV" without it is a
            ' different string under ordinal comparison.
            Return "Menú TPV"
        End Get
    End Property

    Public ReadOnly Property [Mibelor] As String
        Get
            Return "Mibelor"
        End Get
    End Property

    Public ReadOnly Property [PasarMesasDisponible] As String
        Get
            Return "Pasar Mesas a Disponible"
        End Get
    End Property

    Public ReadOnly Property [Pedidos] As String
        Get
            Return "Pedidos"
        End Get
    End Property

    Public ReadOnly Property [Planos] As String
        Get
            Return "Planos"
        End Get
    End Property

    Public ReadOnly Property [Proveedores] As String
        Get
            Return "Proveedores"
        End Get
    End Property

    Public ReadOnly Property [Reservas] As String
        Get
            Return "Reservas"
        End Get
    End Property

    Public ReadOnly Property [Restaurantes] As String
        Get
            Return "Restaurantes"
        End Get
    End Property

    Public ReadOnly Property [Stock] As String
        Get
            Return "Stock"
        End Get
    End Property

    Public ReadOnly Property [StockGeneral] As String
        Get
            Return "Stock General"
        End Get
    End Property

    Public ReadOnly Property [TPVMesas] As String
        Get
            Return "TPV Mesas"
        End Get
    End Property

    Public ReadOnly Property [TPVTickets] As String
        Get
            Return "TPV Tickets"
        End Get
    End Property

    Public ReadOnly Property [TPVs] As String
        Get
            Return "TPVs"
        End Get
    End Property

    Public ReadOnly Property [TPVsLimitado] As String
        Get
            Return "TPVs Limitado"
        End Get
    End Property

    Public ReadOnly Property [TraspasarMesas] As String
        Get
            Return "Traspasar Mesas"
        End Get
    End Property

    Public ReadOnly Property [UnirMesas] As String
        Get
            Return "Unir Mesas"
        End Get
    End Property

    Public ReadOnly Property [UsuarioSuperior] As String
        Get
            Return "Usuario Superior"
        End Get
    End Property

    Public ReadOnly Property [Usuarios] As String
        Get
            Return "Usuarios"
        End Get
    End Property

    Public ReadOnly Property [UsuariosLimitado] As String
        Get
            Return "Usuarios Limitado"
        End Get
    End Property

    Public ReadOnly Property [Ventas] As String
        Get
            Return "Ventas"
        End Get
    End Property

    Public ReadOnly Property [VentasLocal] As String
        Get
            Return "Ventas en Local"
        End Get
    End Property

    Public ReadOnly Property [VentasOnline] As String
        Get
            Return "Ventas Online"
        End Get
    End Property

    Public ReadOnly Property [VentasEncargo] As String
        Get
            Return "Ventas por Encargo"
        End Get
    End Property

    Public ReadOnly Property [VentasTelefono] As String
        Get
            ' The accent in "Teléfono", like those in "Gestión" and "Sesión", must reach the
            ' stored Nombre column as the same characters. That includes the same Unicode
            ' normalisation form, since a precomposed "é" and "e" plus a combining accent are not
            ' ordinally equal.
            Return "Ventas por Teléfono"
        End Get
    End Property

    Public ReadOnly Property [VerUsuariosSuperiores] As String
        Get
            Return "Ver Usuarios Superiores"
        End Get
    End Property

    Public ReadOnly Property [Zonas] As String
        Get
            ' "Zonas" is the last name in both the list and the property set, which hold the same
            ' 52 names in the same order.
            Return "Zonas"
        End Get
    End Property
End Class
