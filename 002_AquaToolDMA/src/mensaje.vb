''' <summary>
''' Ventana de progreso de las tareas largas de la ventana principal (copiar aportaciones a la base
''' de datos, importar un esquema): Label1 dice qué se hace y bar1 el avance (ClaseLectura la busca
''' por su nombre).
''' </summary>
Public Class mensaje

End Class
