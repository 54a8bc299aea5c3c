' Sustituto de TD.SandDock (ventanas acoplables): Windows Forms corriente, sin acoplar ni flotar.

''' <summary>
''' Parte de la disposición de un DockContainer. Cada una se muestra con un control (Vista): una
''' rejilla para las divisiones y un juego de pestañas para las ventanas.
''' </summary>
Public MustInherit Class LayoutSystemBase

    Public Property Size As Size
    Friend Padre As SplitLayoutSystem
    Friend Contenedor As DockContainer

    Friend MustOverride ReadOnly Property Vista As Control
    ''' <summary>Si alguna de sus ventanas está abierta.</summary>
    Friend MustOverride ReadOnly Property TieneAbiertas As Boolean
    Friend MustOverride Sub Asignar(ByVal contenedor As DockContainer)

    ''' <summary>Avisa hacia arriba de que ha cambiado qué ventanas se ven.</summary>
    Friend Sub AvisarCambio()
        If Padre IsNot Nothing Then
            Padre.Recolocar()
            Padre.AvisarCambio()
        ElseIf Contenedor IsNot Nothing Then
            Contenedor.Recolocar()
        End If
    End Sub

End Class

''' <summary>
''' División en partes, una tras otra: Orientation.Horizontal las apila de arriba abajo (separador
''' horizontal) y Vertical las pone una al lado de otra. Cada parte ocupa la proporción de su tamaño;
''' la parte sin ventanas abiertas no ocupa sitio.
''' </summary>
Public Class SplitLayoutSystem
    Inherits LayoutSystemBase

    Private ReadOnly _partes As LayoutSystemBase()
    Private ReadOnly _orientacion As Orientation
    Private ReadOnly _rejilla As New TableLayoutPanel

    Public Sub New(ByVal ancho As Integer, ByVal alto As Integer, ByVal orientacion As Orientation, ByVal partes As LayoutSystemBase())
        Me.Size = New Size(ancho, alto)
        _orientacion = orientacion
        _partes = If(partes, New LayoutSystemBase() {})
        _rejilla.Dock = DockStyle.Fill
        _rejilla.Margin = Padding.Empty
        If _orientacion = Orientation.Horizontal Then
            _rejilla.ColumnCount = 1
            _rejilla.RowCount = _partes.Length
            _rejilla.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))
        Else
            _rejilla.RowCount = 1
            _rejilla.ColumnCount = _partes.Length
            _rejilla.RowStyles.Add(New RowStyle(SizeType.Percent, 100))
        End If
        For i As Integer = 0 To _partes.Length - 1
            _partes(i).Padre = Me
            If _orientacion = Orientation.Horizontal Then
                _rejilla.RowStyles.Add(New RowStyle(SizeType.Percent, 1))
                _rejilla.Controls.Add(_partes(i).Vista, 0, i)
            Else
                _rejilla.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 1))
                _rejilla.Controls.Add(_partes(i).Vista, i, 0)
            End If
            _partes(i).Vista.Dock = DockStyle.Fill
            _partes(i).Vista.Margin = Padding.Empty
        Next
        Recolocar()
    End Sub

    Public Sub New(ByVal tamano As SizeF, ByVal orientacion As Orientation, ByVal partes As LayoutSystemBase())
        Me.New(CInt(tamano.Width), CInt(tamano.Height), orientacion, partes)
    End Sub

    Public ReadOnly Property LayoutSystems As LayoutSystemBase()
        Get
            Return _partes
        End Get
    End Property

    Friend Overrides ReadOnly Property Vista As Control
        Get
            Return _rejilla
        End Get
    End Property

    Friend Overrides ReadOnly Property TieneAbiertas As Boolean
        Get
            Return _partes.Any(Function(p) p.TieneAbiertas)
        End Get
    End Property

    Friend Overrides Sub Asignar(ByVal contenedor As DockContainer)
        Me.Contenedor = contenedor
        For Each p As LayoutSystemBase In _partes
            p.Asignar(contenedor)
        Next
        Recolocar()
    End Sub

    ''' <summary>Reparte el sitio entre las partes que tienen ventanas abiertas.</summary>
    Friend Sub Recolocar()
        _rejilla.SuspendLayout()
        For i As Integer = 0 To _partes.Length - 1
            Dim abierta As Boolean = _partes(i).TieneAbiertas
            Dim medida As Single = If(_orientacion = Orientation.Horizontal, _partes(i).Size.Height, _partes(i).Size.Width)
            If medida <= 0 Then medida = 1
            If _orientacion = Orientation.Horizontal Then
                _rejilla.RowStyles(i) = If(abierta, New RowStyle(SizeType.Percent, medida), New RowStyle(SizeType.Absolute, 0))
            Else
                _rejilla.ColumnStyles(i) = If(abierta, New ColumnStyle(SizeType.Percent, medida), New ColumnStyle(SizeType.Absolute, 0))
            End If
            _partes(i).Vista.Visible = abierta
        Next
        _rejilla.ResumeLayout(True)
    End Sub

End Class

''' <summary>
''' Juego de pestañas con ventanas acoplables (las de herramientas). Open pone la pestaña de su
''' ventana en el orden de la lista y la selecciona; Close la quita.
''' </summary>
Public Class ControlLayoutSystem
    Inherits LayoutSystemBase

    Private ReadOnly _ventanas As DockControl()
    Private ReadOnly _pestanas As New TabControl
    Private ReadOnly _menu As New ContextMenuStrip

    Public Sub New(ByVal ancho As Integer, ByVal alto As Integer, ByVal ventanas As DockControl(), ByVal seleccionada As DockControl)
        Me.Size = New Size(ancho, alto)
        _ventanas = If(ventanas, New DockControl() {})
        _pestanas.Dock = DockStyle.Fill
        For Each v As DockControl In _ventanas
            v.Disposicion = Me
            v.Pagina = New TabPage(v.Text)
            v.Pagina.Tag = v
        Next
        _menu.Items.Add("Cerrar", Nothing, AddressOf CerrarSeleccionada)
        AddHandler _pestanas.MouseUp, AddressOf Pestanas_MouseUp
        Actualizar(seleccionada)
    End Sub

    Public ReadOnly Property Controls As DockControl()
        Get
            Return _ventanas
        End Get
    End Property

    Public Property SelectedControl As DockControl
        Get
            If _pestanas.SelectedTab Is Nothing Then Return Nothing
            Return CType(_pestanas.SelectedTab.Tag, DockControl)
        End Get
        Set(value As DockControl)
            If value IsNot Nothing AndAlso value.Pagina IsNot Nothing AndAlso _pestanas.TabPages.Contains(value.Pagina) Then
                _pestanas.SelectedTab = value.Pagina
            End If
        End Set
    End Property

    Friend Overrides ReadOnly Property Vista As Control
        Get
            Return _pestanas
        End Get
    End Property

    Friend Overrides ReadOnly Property TieneAbiertas As Boolean
        Get
            Return _ventanas.Any(Function(v) v.IsOpen)
        End Get
    End Property

    Friend Overrides Sub Asignar(ByVal contenedor As DockContainer)
        Me.Contenedor = contenedor
        Actualizar(SelectedControl)
    End Sub

    ''' <summary>
    ''' Pone en las pestañas las ventanas abiertas, en su orden, con cada ventana dentro de la suya, y
    ''' selecciona la dada (si está abierta).
    ''' </summary>
    Friend Sub Actualizar(ByVal seleccionar As DockControl)
        Dim anterior As DockControl = SelectedControl
        _pestanas.SuspendLayout()
        Dim posicion As Integer = 0
        For Each v As DockControl In _ventanas
            If v.IsOpen Then
                If v.Parent IsNot v.Pagina Then
                    v.Pagina.Controls.Add(v)
                    v.Dock = DockStyle.Fill
                End If
                v.Pagina.Text = v.Text
                If Not _pestanas.TabPages.Contains(v.Pagina) Then
                    _pestanas.TabPages.Insert(posicion, v.Pagina)
                End If
                posicion += 1
            ElseIf _pestanas.TabPages.Contains(v.Pagina) Then
                _pestanas.TabPages.Remove(v.Pagina)
            End If
        Next
        _pestanas.ResumeLayout(True)
        If seleccionar Is Nothing Then seleccionar = anterior
        SelectedControl = seleccionar
        AvisarCambio()
    End Sub

    Private Sub Pestanas_MouseUp(sender As Object, e As MouseEventArgs)
        If e.Button <> MouseButtons.Right Then Return
        For i As Integer = 0 To _pestanas.TabCount - 1
            If _pestanas.GetTabRect(i).Contains(e.Location) Then
                _pestanas.SelectedIndex = i
                Dim v As DockControl = CType(_pestanas.TabPages(i).Tag, DockControl)
                If v.AllowClose Then _menu.Show(_pestanas, e.Location)
                Exit For
            End If
        Next
    End Sub

    Private Sub CerrarSeleccionada(sender As Object, e As EventArgs)
        Dim v As DockControl = SelectedControl
        If v IsNot Nothing AndAlso v.AllowClose Then v.Close()
    End Sub

End Class

''' <summary>Juego de pestañas de documentos (la zona central).</summary>
Public Class DocumentLayoutSystem
    Inherits ControlLayoutSystem

    Public Sub New(ByVal ancho As Integer, ByVal alto As Integer, ByVal ventanas As DockControl(), ByVal seleccionada As DockControl)
        MyBase.New(ancho, alto, ventanas, seleccionada)
    End Sub

    Public Sub New(ByVal tamano As SizeF, ByVal ventanas As DockControl(), ByVal seleccionada As DockControl)
        MyBase.New(CInt(tamano.Width), CInt(tamano.Height), ventanas, seleccionada)
    End Sub

End Class
