''' <summary>
''' Holds one month's value with its number and label, and raises ValueChanged on a change so that
''' Meses can copy the value back.
''' </summary>
<Serializable()> _
Public Class MensualMedio
    Public Event ValueChanged(ByVal sender As MensualMedio, ByVal NewValue As Single)

    Public Sub New()

    End Sub

    Public Sub New(ByVal vNumMes As Integer, ByVal vmMes As String)
        NumMes = vNumMes
        mMes = vmMes
    End Sub

    Public Sub New(ByVal vNumMes As Integer, ByVal vmMes As String, ByVal vValor As Single)
        NumMes = vNumMes
        mMes = vmMes
        ' No handler can be attached yet at this point, so setting Valor here raises the event to
        ' nobody.
        Valor = vValor
    End Sub

    Private mNumMes As Integer
    <System.ComponentModel.Browsable(False)> _
    Public Property NumMes() As Integer
        Get
            Return mNumMes
        End Get
        Set(ByVal value As Integer)
            mNumMes = value
        End Set
    End Property

    Private mMes As String
    Public Property Mes() As String
        Get
            Return mMes
        End Get
        Set(ByVal value As String)
            mMes = value
        End Set
    End Property

    Private mValor As Single
    Public Property Valor() As Single
        Get
            Return mValor
        End Get
        Set(ByVal value As Single)
            ' The event fires before mValor is stored, so a handler sees the old value in
            ' sender.Valor and the new one in NewValue. Assigning an equal value raises nothing.
            If value <> mValor Then
                RaiseEvent ValueChanged(Me, value)
            End If
            mValor = value
        End Set
    End Property

    Public Overrides Function ToString() As String
        ' In Visual Basic a Nothing Mes also compares equal to "", so it yields an empty string as
        ' well.
        If Mes <> "" Then
            Return Mes & ":" & Valor.ToString
        Else
            Return ""
        End If
    End Function
End Class
