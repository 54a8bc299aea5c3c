''' <summary>
''' Declares an empty class that holds no fields, methods or behavior.
''' </summary>
Public Class ConfiguracionVisores

End Class
