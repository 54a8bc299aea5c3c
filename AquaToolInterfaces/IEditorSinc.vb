''' <summary>
''' Un editor del esquema que se mantiene al día con los elementos del modelo.
''' </summary>
Public Interface IEditorSinc
    Inherits IVisible

    Property Esquema As Object
    Property ListaElementos As Diccionario(Of Integer, IElemento)
    Property NombreElemento As String

    Sub AbrirArchivo(ByVal NombreArchivo As String)
    Sub GuardarArchivo()
    Function DameImage() As System.Drawing.Image

    ''' <summary>Se ha añadido un elemento al modelo desde otro visor.</summary>
    Sub ElementoAdded(ByVal TipoElemento As AQTData.Data.TipoElemento, ByVal CodElemento As Integer)
    ''' <summary>Se ha borrado un elemento del modelo.</summary>
    Sub BorrarElemento(ByVal CodElemento As Integer)

End Interface
