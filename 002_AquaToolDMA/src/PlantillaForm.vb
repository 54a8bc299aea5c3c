''' <summary>
''' Declares a class that adds no fields, properties or methods here.
''' </summary>
Public Class PlantillaForm

End Class
