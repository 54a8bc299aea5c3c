' Sustituto de GestorDeDatos.ControlDatosLib (gestor de resultados, biblioteca externa que aquí no
' hay): por ahora sólo los miembros a los que llama la ventana principal, para que compile. Pasar
' los resultados a la base de datos y el gráfico dinámico son trabajo de los menús de los modelos.

''' <summary>
''' Lleva los resultados de una simulación (archivos .info del escenario) a la base de datos del
''' proyecto y hace su gráfico dinámico.
''' </summary>
Public Class ControlDatosLib

    ''' <summary>Archivos de resultados que se pueden leer.</summary>
    Public Enum tipoArchivoResultado
        Simges = 0
    End Enum

    ''' <summary>Programa que ha escrito los resultados.</summary>
    Public Enum eFuenteDeDatos
        Aquatool = 0
    End Enum

    Private ReadOnly _rutas As New Dictionary(Of Integer, String)

    Public Property Idioma As String = "es"
    Public Property rutaEscenario As String = ""
    Public Property rutaBDAQT As String = ""
    Public Property CodEscenario As Integer

    Public Sub CambiarIdioma(ByVal idioma As String)
        Me.Idioma = idioma
    End Sub

    ''' <summary>Ruta del archivo de resultados de cada tipo.</summary>
    Public Property RutaArchivResult(ByVal tipo As Integer) As String
        Get
            Dim ruta As String = Nothing
            Return If(_rutas.TryGetValue(tipo, ruta), ruta, "")
        End Get
        Set(value As String)
            _rutas(tipo) = value
        End Set
    End Property

    Public Sub ExportarResultsToBD(ByVal Simges As Boolean)
    End Sub

    Public Sub GenerarGD()
    End Sub

    Public Sub Close()
    End Sub

End Class
