''' <summary>
''' Ventana de progreso que muestra CrearDesdeEscenario mientras copia las tablas del escenario:
''' Label1 dice qué se copia y bar1 puede mostrar el avance.
''' </summary>
Friend Class mensaje

End Class
