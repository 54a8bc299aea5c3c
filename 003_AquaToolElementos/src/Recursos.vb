' Looks up localized strings by key from the AquaTool.Elementos.Resources resources embedded in
' this assembly. DisplayNombre and Descripcion each create their own instance and read it through
' the default property, falling back to the key when the lookup gives Nothing.
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Globalization
Imports System.Reflection
Imports AquaTool.Interfaces

<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1812:AvoidUninstantiatedInternalClasses")> _
Class Recursos

    Private resourceMan As System.Resources.ResourceManager
    Private resourceCulture As Globalization.CultureInfo

    Friend ReadOnly Property ResourceManager() As Resources.ResourceManager
        Get
            ' Creates the ResourceManager on first use and reuses it afterwards for this instance.
            If object.ReferenceEquals(resourceMan, Nothing) Then
                Dim temp As New Resources.ResourceManager("AquaTool.Elementos.Resources", GetType(Recursos).Assembly)
                resourceMan = temp
            End If
            Return resourceMan
        End Get
    End Property




    ''' <summary>
    '''   Overrides the current thread's CurrentUICulture property for all
    '''   resource lookups using this strongly typed resource class.
    ''' </summary>
    Friend Property Culture() As System.Globalization.CultureInfo
        Get
            Return resourceCulture
        End Get
        Set(ByVal value As System.Globalization.CultureInfo)
            resourceCulture = value
        End Set
    End Property


    Public Default ReadOnly Property GetRecurso(ByVal nameid As String) As String
        Get
            Dim str = ""
            Try
                ' With Culture left as Nothing, GetString uses the thread's current UI culture; a
                ' missing key returns Nothing, while an exception returns the initial str, which
                ' is not Nothing.
                str = ResourceManager.GetString(nameid, resourceCulture)
            Catch ex As Exception
                Return str
            End Try

            Return str
        End Get
    End Property

End Class
