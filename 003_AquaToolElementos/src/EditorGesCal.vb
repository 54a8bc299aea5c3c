' Shows one editor chosen by the runtime type of the object assigned to Valores. The setter
' empties Panel1, builds the matching GesCal control, passes it the object and docks it to fill
' the panel.
Option Strict On

Public Class EditorGesCal
    Private _Valores As Object
    Public Property Valores() As Object
        Get
            Return _Valores
        End Get
        Set(ByVal value As Object)
            _Valores = value
            Panel1.Controls.Clear()
            ' Matches the exact type only, so any other type leaves the panel empty. A Nothing
            ' value fails on GetType.
            Select Case _Valores.GetType
                Case GetType(Retorno.GesCalRetornoDatos)
                    Dim ctrl As New GesCalRetorno
                    ctrl.Valores = DirectCast(_Valores, Retorno.GesCalRetornoDatos)
                    Panel1.Controls.Add(ctrl)
                    ctrl.Dock = DockStyle.Fill
                Case GetType(Aportacion.GesCalAportacionDatos)
                    Dim ctrl As New GesCalAportacion
                    ctrl.Valores = DirectCast(_Valores, Aportacion.GesCalAportacionDatos)
                    Panel1.Controls.Add(ctrl)
                    ctrl.Dock = DockStyle.Fill

            End Select
        End Set
    End Property

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

    End Sub

End Class
