''' <summary>
''' Holds one geometry point as an id plus Cota, Superficie and Volumen, and formats it for display.
''' Embalse copies these points to and from the geometry rows by id.
''' </summary>
<Serializable()> _
Public Class GeometriaEmbalse
    Public Sub New()

    End Sub

    Public Sub New(ByVal mId As Integer, ByVal mCota As Single, ByVal mSuperficie As Single, ByVal mVolumen As Single)
        Me.id = mId
        Me.Cota = mCota
        Me.Superficie = mSuperficie
        Me.Volumen = mVolumen
    End Sub

    Private _id As Integer
    ''' <summary>
    ''' Hidden from the property grid, yet it is the key SetGeometriaEmbalse matches rows by.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Property id() As Integer
        Get
            Return _id
        End Get
        Set(ByVal value As Integer)
            _id = value
        End Set
    End Property

    Private _Cota As Single
    Property Cota() As Single
        Get
            Return _Cota
        End Get
        Set(ByVal value As Single)
            _Cota = value
        End Set
    End Property

    Private _Superficie As Single
    Property Superficie() As Single
        Get
            Return _Superficie
        End Get
        Set(ByVal value As Single)
            _Superficie = value
        End Set
    End Property

    Private _Volumen As Single
    Property Volumen() As Single
        Get
            Return _Volumen
        End Get
        Set(ByVal value As Single)
            _Volumen = value
        End Set
    End Property

    Public Overrides Function ToString() As String
        ' With Cota 100, Superficie 2.5 and Volumen 30 this gives "S: 2.5 V: 30" when
        ' Modelo.Optiges is True and "C: 100 S: 2.5 V: 30" otherwise.
        If Modelo.Optiges = True Then
            Return String.Format("S: {0} V: {1}", Superficie, Volumen)
        Else
            Return String.Format("C: {0} S: {1} V: {2}", Cota, Superficie, Volumen)
        End If
    End Function
End Class
