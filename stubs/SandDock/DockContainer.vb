' Sustituto de TD.SandDock (ventanas acoplables): Windows Forms corriente, sin acoplar ni flotar.
Imports System.ComponentModel

''' <summary>
''' Zona de la ventana con ventanas acoplables. Muestra su LayoutSystem y se oculta cuando no queda
''' ninguna ventana abierta (vuelve a verse al abrir una).
''' </summary>
<ToolboxItem(False)>
Public Class DockContainer
    Inherits ContainerControl
    Implements ISupportInitialize

    Private _disposicion As SplitLayoutSystem

    Public Property Manager As SandDockManager

    Public Property LayoutSystem As SplitLayoutSystem
        Get
            Return _disposicion
        End Get
        Set(value As SplitLayoutSystem)
            If _disposicion IsNot Nothing Then Me.Controls.Remove(_disposicion.Vista)
            _disposicion = value
            If _disposicion IsNot Nothing Then
                Me.Controls.Add(_disposicion.Vista)
                _disposicion.Vista.Dock = DockStyle.Fill
                _disposicion.Asignar(Me)
            End If
        End Set
    End Property

    ''' <summary>Se muestra mientras alguna de sus ventanas esté abierta.</summary>
    Friend Sub Recolocar()
        If _disposicion Is Nothing Then Return
        Me.Visible = _disposicion.TieneAbiertas
    End Sub

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
    End Sub

End Class

''' <summary>Zona de documentos (la central).</summary>
<ToolboxItem(False)>
Public Class DocumentContainer
    Inherits DockContainer
End Class
