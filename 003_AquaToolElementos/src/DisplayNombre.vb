Imports System.ComponentModel

'Attribute para el cambio de nombre de elementos de simges al SET
Friend Class DisplayNombre
    Inherits DisplayNameAttribute

    ''' <summary>
    ''' Each attribute instance has its own Recursos, which creates its own ResourceManager when
    ''' the name is first read.
    ''' </summary>
    Dim rec As New Recursos
    Public Sub New(ByVal str As String)
        'Para permitir el cambio de nombres de elementos SimGes a los usados
        MyBase.New()
        mNameId = str
    End Sub

    Private mNameId As String
    Public Property NameId() As String
        Get
            Return mNameId
        End Get
        Set(ByVal value As String)
            mNameId = value
        End Set
    End Property

    'y validar el Nombre
    Public Overrides ReadOnly Property DisplayName() As String
        Get
            ' Looked up on every read. A missing key shows the key itself, while a lookup that
            ' throws gives an empty name.
            Dim str = rec(mNameId)
            If str Is Nothing Then
                str = mNameId
            End If
            Return str
        End Get
    End Property
End Class
