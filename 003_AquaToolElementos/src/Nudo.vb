''' <summary>
''' Element subclass whose data loading does nothing and whose saving defers entirely to Elemento.
''' </summary>
Public Class Nudo
    Inherits Elemento


    Public Sub New(ByVal Modelo As Interfaces.IModelo)
        MyBase.New(Modelo)
    End Sub


    Public Overrides Sub CargaDatos()

    End Sub

    Public Overrides Sub GuardarDatos()
        MyBase.GuardarDatos()
    End Sub

End Class
