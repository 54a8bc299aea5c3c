Imports System.ComponentModel

'Attribute para el cambio de nombre de elementos de simges al SET
Friend Class Descripcion
    Inherits DescriptionAttribute

    ''' <summary>
    ''' Each attribute instance has its own Recursos, which creates its own ResourceManager when
    ''' the text is first read.
    ''' </summary>
    Dim rec As New Recursos
    Public Sub New(ByVal str As String)
        'Para permitir el cambio de nombres de elementos SimGes a los usados
        MyBase.New()
        Me.DescripcionId = str
    End Sub

    Private mDescripcionId As String
    Public Property DescripcionId() As String
        Get
            Return mDescripcionId
        End Get
        Set(ByVal value As String)
            mDescripcionId = value
        End Set
    End Property

    'y validar el Nombre
    Public Overrides ReadOnly Property Description() As String
        Get
            ' The resource is looked up on every read. A missing key shows the key itself, but
            ' a lookup that throws returns an empty string instead.
            Dim str = rec(DescripcionId)
            If str Is Nothing Then
                str = DescripcionId
            End If
            Return str
        End Get
    End Property
End Class
