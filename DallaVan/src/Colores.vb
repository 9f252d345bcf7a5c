''' <summary>
''' Supplies fixed colours for table states, order-line states and ingredient or menu-element rows.
''' Each property builds a new, fully opaque Color from fixed RGB values on every read. They are
''' instance members, so a Colores object is needed to read them.
''' </summary>
Public Class Colores
    ReadOnly Property MesaReservada As Color
        Get
            Return Color.FromArgb(133, 29, 28)
        End Get
    End Property
    ReadOnly Property MesaDisponible As Color
        Get
            Return Color.FromArgb(0, 115, 44)
        End Get
    End Property
    ReadOnly Property SentadosEnMesa As Color
        Get
            Return Color.FromArgb(82, 176, 193)
        End Get
    End Property
    ReadOnly Property CuentaPedida As Color
        Get
            Return Color.FromArgb(210, 134, 21)
        End Get
    End Property
    ReadOnly Property MesaFinalizada As Color
        Get
            Return Color.FromArgb(190, 193, 191)
        End Get
    End Property

    ReadOnly Property Marchar As Color
        Get
            Return Color.FromArgb(252, 151, 0)              ' naranaja
        End Get
    End Property
    ReadOnly Property Reclamado As Color
        Get
            Return Color.FromArgb(217, 83, 79)              ' rojo
        End Get
    End Property
    ReadOnly Property Servido As Color
        Get
            Return Color.FromArgb(209, 222, 156)               ' verde claro
        End Get
    End Property

    ''' <summary>
    ''' Ingredients and menu elements share one grey, so changing it recolours both kinds of row.
    ''' </summary>
    ReadOnly Property Ingrediente_o_ElementoMenu As Color
        Get
            Return Color.FromArgb(165, 165, 165)
        End Get
    End Property
End Class
