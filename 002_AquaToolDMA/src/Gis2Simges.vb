''' <summary>
''' Ventana que pasa las capas del SIG al esquema de SIMGES. La ventana principal la declara
''' (chGis2Simges) pero no la abre: el menú Herramientas › GIS SimGes no hace nada todavía.
''' </summary>
Public Class Gis2Simges
    Inherits System.Windows.Forms.Form
End Class
