''' <summary>
''' Clase base de Data, el acceso a la base de datos del proyecto. Data no usa nada de ella: todo
''' su estado (TableAdapters, escenario abierto, rutas) está en Data.
''' </summary>
Public Class DBBaseClass

End Class
