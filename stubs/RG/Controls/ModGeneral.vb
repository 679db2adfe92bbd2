' Stand-in for the maker's RG.Controls.ModGeneral (theme colours), written from the program's callers.
Namespace Controls
    Public Module ModGeneral
        ''' <summary>
        ''' Colour themes; ctrCliente maps each one to its header colour.
        ''' </summary>
        Public Enum Fondo
            Azul_Default
            Blanco
            Rojo
            Negro
            Verde
            Verde_Claro
            Naranja
            Morado
            Amarillo
            Coffee
            AzulMarino
        End Enum
    End Module
End Namespace
