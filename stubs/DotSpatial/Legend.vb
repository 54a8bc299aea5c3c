' Sustituto de la biblioteca SIG (DotSpatial): la leyenda de DotSpatial.Controls. Un árbol con una
' casilla por capa y grupo: marcarla muestra la capa; elegir una la hace la capa activa del mapa y la
' deja "dentro de la selección de la leyenda" (con las capas de un grupo elegido).
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DotSpatial.Symbology

Namespace DotSpatial.Controls

    Public Class Legend
        Inherits UserControl

        Private ReadOnly _arbol As New TreeView
        Private ReadOnly _mapas As New List(Of Map)
        Private _rehaciendo As Boolean

        Public Sub New()
            _arbol.Dock = DockStyle.Fill
            _arbol.CheckBoxes = True
            _arbol.HideSelection = False
            _arbol.BorderStyle = BorderStyle.None
            Controls.Add(_arbol)
            AddHandler _arbol.AfterCheck, AddressOf Arbol_AfterCheck
            AddHandler _arbol.AfterSelect, AddressOf Arbol_AfterSelect
            AddHandler _arbol.AfterExpand, Sub(s, e) Desplegar(e.Node, True)
            AddHandler _arbol.AfterCollapse, Sub(s, e) Desplegar(e.Node, False)
        End Sub

        ''' <summary>Los marcos de los mapas de la leyenda: la raíz de cada árbol de capas.</summary>
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public ReadOnly Property RootNodes As New List(Of IMapFrame)

        ''' <summary>
        ''' ControlRectangle, DocumentRectangle, HorizontalScrollEnabled, VerticalScrollEnabled and
        ''' IsInitialized are only stored in this stub and change nothing, because the TreeView
        ''' scrolls itself. DotSpatial's legend draws and scrolls its own items from these values.
        ''' </summary>
        Public Property ControlRectangle As Rectangle
        Public Property DocumentRectangle As Rectangle
        Public Property HorizontalScrollEnabled As Boolean = True
        Public Property VerticalScrollEnabled As Boolean = True
        Public Property IsInitialized As Boolean
        Public Property ProgressHandler As Object
        Public Property ResetOnResize As Boolean
        ''' <summary>
        ''' SelectionFontColor and SelectionHighlight are never read here, so the TreeView paints
        ''' the selected node in system colors. DotSpatial's legend draws selected items with these
        ''' colors.
        ''' </summary>
        Public Property SelectionFontColor As Color = Color.Black
        Public Property SelectionHighlight As Color = SystemColors.Highlight

        Public Property Indentation As Integer
            Get
                Return _arbol.Indent
            End Get
            Set(value As Integer)
                _arbol.Indent = value
            End Set
        End Property

        Friend Sub AgregarMapa(ByVal mapa As Map)
            If _mapas.Contains(mapa) Then Exit Sub
            _mapas.Add(mapa)
            RootNodes.Add(mapa.MapFrame)
            AddHandler mapa.CambioCapas, Sub() Rehacer()
            Rehacer()
        End Sub

        ''' <summary>Vuelve a llenar el árbol con las capas de los mapas (las de arriba primero).</summary>
        Private Sub Rehacer()
            Dim elegida As Object = If(_arbol.SelectedNode Is Nothing, Nothing, _arbol.SelectedNode.Tag)
            _rehaciendo = True
            _arbol.BeginUpdate()
            _arbol.Nodes.Clear()
            For Each mapa In _mapas
                Dim raiz As TreeNode = _arbol.Nodes.Add("Capas")
                raiz.Checked = True
                AgregarNodos(raiz.Nodes, mapa.Layers, elegida)
                raiz.Expand()
            Next
            _arbol.EndUpdate()
            _rehaciendo = False
        End Sub

        Private Sub AgregarNodos(ByVal nodos As TreeNodeCollection, ByVal capas As MapLayerCollection, ByVal elegida As Object)
            For i As Integer = capas.Count - 1 To 0 Step -1
                Dim capa As IMapLayer = capas(i)
                Dim nodo As TreeNode = nodos.Add(If(capa.LegendText, String.Empty))
                nodo.Tag = capa
                nodo.Checked = capa.Checked
                Dim grupo As MapGroup = TryCast(capa, MapGroup)
                If grupo IsNot Nothing Then
                    AgregarNodos(nodo.Nodes, grupo.Layers, elegida)
                    If grupo.IsExpanded Then nodo.Expand()
                End If
                If capa Is elegida Then _arbol.SelectedNode = nodo
            Next
        End Sub

        Private Sub Arbol_AfterCheck(ByVal sender As Object, ByVal e As TreeViewEventArgs)
            If _rehaciendo Then Exit Sub
            Dim capa As IMapLayer = TryCast(e.Node.Tag, IMapLayer)
            If capa IsNot Nothing Then capa.Checked = e.Node.Checked
        End Sub

        Private Sub Arbol_AfterSelect(ByVal sender As Object, ByVal e As TreeViewEventArgs)
            For Each mapa In _mapas
                MarcarSeleccion(mapa.Layers, False)
            Next
            Dim capa As IMapLayer = TryCast(e.Node.Tag, IMapLayer)
            If capa Is Nothing Then Exit Sub
            Marcar(capa, True)
            If _rehaciendo Then Exit Sub
            For Each mapa In _mapas
                If MarcarSeleccion(mapa.Layers, Nothing, capa) Then mapa.Layers.SelectedLayer = capa
            Next
        End Sub

        Private Sub Desplegar(ByVal nodo As TreeNode, ByVal desplegado As Boolean)
            If _rehaciendo Then Exit Sub
            Dim grupo As MapGroup = TryCast(nodo.Tag, MapGroup)
            If grupo IsNot Nothing Then grupo.MarcarDesplegado(desplegado)
        End Sub

        ''' <summary>Marca la capa y, si es un grupo, las capas que contiene.</summary>
        Private Shared Sub Marcar(ByVal capa As IMapLayer, ByVal valor As Boolean)
            Dim entidades As FeatureLayer = TryCast(capa, FeatureLayer)
            If entidades IsNot Nothing Then entidades.EnSeleccionLeyenda = valor
            Dim grupo As MapGroup = TryCast(capa, MapGroup)
            If grupo IsNot Nothing Then
                grupo.EnSeleccionLeyenda = valor
                MarcarSeleccion(grupo.Layers, valor)
            End If
        End Sub

        ''' <summary>
        ''' Con valor, marca todas las capas de la colección (y de sus grupos); con buscada, dice si
        ''' la colección la contiene.
        ''' </summary>
        Private Shared Function MarcarSeleccion(ByVal capas As MapLayerCollection, ByVal valor As Boolean?, Optional ByVal buscada As IMapLayer = Nothing) As Boolean
            Dim hallada As Boolean = False
            For Each capa In capas
                If valor.HasValue Then Marcar(capa, valor.Value)
                If capa Is buscada Then hallada = True
                Dim grupo As MapGroup = TryCast(capa, MapGroup)
                If grupo IsNot Nothing AndAlso buscada IsNot Nothing AndAlso MarcarSeleccion(grupo.Layers, Nothing, buscada) Then hallada = True
            Next
            Return hallada
        End Function

    End Class

End Namespace
