' Sustituto de TD.SandDock (ventanas acoplables): Windows Forms corriente, sin acoplar ni flotar.
Imports System.ComponentModel

''' <summary>
''' Gestor de las ventanas acoplables de un formulario. Aquí sólo guarda a qué formulario y a qué
''' contenedor pertenecen y el dibujo elegido.
''' </summary>
Public Class SandDockManager
    Inherits Component

    Public Property DockSystemContainer As Control
    Public Property OwnerForm As Form
    Public Property Renderer As Rendering.RendererBase

End Class

Namespace Rendering

    ''' <summary>Estilo de dibujo de las pestañas (no cambia nada en este sustituto).</summary>
    Public MustInherit Class RendererBase
    End Class

    Public Class Office2003Renderer
        Inherits RendererBase
    End Class

End Namespace
