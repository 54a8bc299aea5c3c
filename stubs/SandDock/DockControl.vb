' Sustituto de TD.SandDock (ventanas acoplables): Windows Forms corriente, sin acoplar ni flotar.
Imports System.ComponentModel

''' <summary>
''' Qué hace Close con una ventana acoplable. En este sustituto todas la quitan de la vista sin
''' destruirla, de modo que Open la vuelve a mostrar.
''' </summary>
Public Enum DockControlCloseAction
    HideOnly
    Hide
    HideContent
    [Nothing]
End Enum

''' <summary>
''' Ventana acoplable: un contenedor que se muestra como una pestaña de su sistema de disposición
''' (ControlLayoutSystem o DocumentLayoutSystem). Close quita la pestaña y Open la vuelve a poner
''' en su sitio y la selecciona.
''' </summary>
<ToolboxItem(False)>
Public Class DockControl
    Inherits UserControl
    Implements ISupportInitialize

    Private _abierta As Boolean = True
    Friend Disposicion As ControlLayoutSystem
    Friend Pagina As TabPage

    Public Sub New()
        MyBase.New()
        Me.BackColor = SystemColors.Control
    End Sub

    Public Property CloseAction As DockControlCloseAction = DockControlCloseAction.HideOnly
    Public Property FloatingSize As Size = New Size(250, 400)
    Public Property Guid As Guid = Guid.Empty
    ''' <summary>Si el usuario puede cerrarla desde su pestaña.</summary>
    Public Property AllowClose As Boolean = True
    Public Property ShowOptions As Boolean = True
    ''' <summary>Control que recibe el foco al abrir la ventana.</summary>
    Public Property PrimaryControl As Control

    ''' <summary>Verdadero mientras su pestaña está a la vista.</summary>
    <Browsable(False)>
    Public ReadOnly Property IsOpen As Boolean
        Get
            Return _abierta
        End Get
    End Property

    <Browsable(True), EditorBrowsable(EditorBrowsableState.Always)>
    Public Overrides Property Text As String
        Get
            Return MyBase.Text
        End Get
        Set(value As String)
            MyBase.Text = value
        End Set
    End Property

    ''' <summary>Muestra la ventana (su pestaña) y la pone delante.</summary>
    Public Sub Open()
        _abierta = True
        Me.Visible = True
        If Disposicion IsNot Nothing Then Disposicion.Actualizar(Me)
        If PrimaryControl IsNot Nothing AndAlso PrimaryControl.CanFocus Then PrimaryControl.Focus()
    End Sub

    ''' <summary>Quita la ventana de la vista; sus controles se conservan.</summary>
    Public Sub Close()
        _abierta = False
        If Disposicion IsNot Nothing Then
            Disposicion.Actualizar(Nothing)
        Else
            Me.Visible = False
        End If
    End Sub

    ''' <summary>Como Close: quita la ventana de la vista.</summary>
    Public Shadows Sub Hide()
        Close()
    End Sub

    Protected Overrides Sub OnTextChanged(e As EventArgs)
        MyBase.OnTextChanged(e)
        If Pagina IsNot Nothing Then Pagina.Text = Me.Text
    End Sub

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
    End Sub

End Class

''' <summary>Documento con pestaña en la zona central.</summary>
<ToolboxItem(False)>
Public Class TabbedDocument
    Inherits DockControl
End Class

''' <summary>Ventana de herramientas acoplada a un lado.</summary>
<ToolboxItem(False)>
Public Class DockableWindow
    Inherits DockControl
End Class
