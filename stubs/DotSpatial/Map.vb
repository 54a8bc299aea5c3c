' Sustituto de la biblioteca SIG (DotSpatial): el control del mapa de DotSpatial.Controls. Dibuja
' con GDI+ las capas visibles dentro de la extensión que se ve, y atiende las herramientas del
' ratón (desplazar, acercar, alejar, seleccionar, información) y la rueda.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DotSpatial.Data
Imports DotSpatial.Symbology
Imports Coordinate = DotSpatial.Topology.Coordinate
Imports Nts = NetTopologySuite.Geometries

Namespace DotSpatial.Controls

    Public Class Map
        Inherits Control

        Private ReadOnly _capas As MapLayerCollection
        Private ReadOnly _marco As MapFrame
        Private _legend As Legend
        Private _functionMode As FunctionMode = FunctionMode.None
        ''' <summary>Lo que se ve del mapa, en coordenadas de las capas.</summary>
        Private _vista As New Extent(0, 0, 100, 100)
        Private _inicio As Point
        Private _ultimo As Point
        Private _arrastrando As Boolean
        Private ReadOnly _ayuda As New ToolTip

        ''' <summary>Se ha añadido una capa (o un grupo) a las capas del mapa.</summary>
        Public Event LayerAdded As EventHandler(Of LayerEventArgs)
        ''' <summary>Las capas, su visibilidad o sus nombres han cambiado (la leyenda se rehace).</summary>
        Friend Event CambioCapas As EventHandler

        Public Sub New()
            _capas = New MapLayerCollection(Me, True)
            _marco = New MapFrame(Me)
            DoubleBuffered = True
            ResizeRedraw = True
            BackColor = Color.White
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public ReadOnly Property Layers As MapLayerCollection
            Get
                Return _capas
            End Get
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public ReadOnly Property MapFrame As IMapFrame
            Get
                Return _marco
            End Get
        End Property

        ''' <summary>La leyenda que muestra las capas de este mapa.</summary>
        Public Property Legend As Legend
            Get
                Return _legend
            End Get
            Set(value As Legend)
                _legend = value
                If value IsNot Nothing Then value.AgregarMapa(Me)
            End Set
        End Property

        Public Property FunctionMode As FunctionMode
            Get
                Return _functionMode
            End Get
            Set(value As FunctionMode)
                _functionMode = value
                _arrastrando = False
                Select Case value
                    Case FunctionMode.Pan : Cursor = Cursors.Hand
                    Case FunctionMode.ZoomIn, FunctionMode.ZoomOut, FunctionMode.Select : Cursor = Cursors.Cross
                    Case FunctionMode.Info : Cursor = Cursors.Help
                    Case Else : Cursor = Cursors.Default
                End Select
                Invalidate()
            End Set
        End Property

        ''' <summary>Proyección del mapa (las capas se dibujan en sus propias coordenadas).</summary>
        Public Property Projection As Object
        ''' <summary>
        ''' ProjectionModeDefine and ProjectionModeReproject are only stored in this stub. In
        ''' DotSpatial they decide whether the map asks, acts or does nothing when an added layer
        ''' has no projection or a different one.
        ''' </summary>
        Public Property ProjectionModeDefine As ActionMode
        Public Property ProjectionModeReproject As ActionMode
        Public Property ProgressHandler As Object
        ''' <summary>
        ''' CollectAfterDraw, CollisionDetection, ExtendBuffer and RedrawLayersWhileResizing have no
        ''' effect in this stub. In DotSpatial they collect garbage after drawing, avoid overlapping
        ''' labels, draw beyond the view for smoother panning, and redraw layers during a resize.
        ''' </summary>
        Public Property CollectAfterDraw As Boolean
        Public Property CollisionDetection As Boolean
        Public Property ExtendBuffer As Boolean
        Public Property IsBusy As Boolean
        Public Property IsZoomedToMaxExtent As Boolean
        Public Property RedrawLayersWhileResizing As Boolean
        Public Property SelectionEnabled As Boolean = True
        ''' <summary>
        ''' This flag is never read in this stub, so the wheel and the ZoomOut tool zoom out without
        ''' limit. In DotSpatial, with this flag False, the view cannot grow past the full extent of
        ''' the layers.
        ''' </summary>
        Public Property ZoomOutFartherThanMaxExtent As Boolean

        ''' <summary>Todos los grupos del mapa, también los anidados.</summary>
        Public Function GetAllGroups() As List(Of IMapGroup)
            Return _marco.GetAllGroups()
        End Function

        Friend Sub AlAgregarCapa(ByVal capa As IMapLayer)
            ' La primera capa de entidades de un mapa vacío fija lo que se ve, para que se vea.
            If TypeOf capa Is FeatureLayer AndAlso CapasDeEntidades(_capas, False).Count() = 1 Then ZoomToMaxExtent()
            RaiseEvent LayerAdded(Me, New LayerEventArgs(capa))
        End Sub

        Friend Sub CapasCambiadas()
            If InvokeRequired Then
                BeginInvoke(New MethodInvoker(AddressOf CapasCambiadas))
                Exit Sub
            End If
            RaiseEvent CambioCapas(Me, EventArgs.Empty)
            Invalidate()
        End Sub

#Region " Extensión y coordenadas "

        ''' <summary>Muestra todas las entidades de todas las capas.</summary>
        Public Sub ZoomToMaxExtent()
            Dim total As New Nts.Envelope()
            For Each capa In CapasDeEntidades(_capas, False)
                Dim ext As Nts.Envelope = CType(capa.DataSet, FeatureSet).Extension()
                If ext IsNot Nothing Then total.ExpandToInclude(ext)
            Next
            If total.IsNull Then Exit Sub
            Dim margen As Double = Math.Max(total.Width, total.Height) * 0.05
            If margen = 0 Then margen = 50
            _vista = New Extent(total.MinX - margen, total.MinY - margen, total.MaxX + margen, total.MaxY + margen)
            IsZoomedToMaxExtent = True
            Invalidate()
        End Sub

        Private Function Escala() As Double
            Dim ancho As Double = Math.Max(1, ClientSize.Width)
            Dim alto As Double = Math.Max(1, ClientSize.Height)
            Return Math.Min(ancho / (_vista.MaxX - _vista.MinX), alto / (_vista.MaxY - _vista.MinY))
        End Function

        Private Function APixel(ByVal x As Double, ByVal y As Double) As PointF
            Dim s As Double = Escala()
            Return New PointF(CSng(ClientSize.Width / 2 + (x - (_vista.MinX + _vista.MaxX) / 2) * s),
                              CSng(ClientSize.Height / 2 - (y - (_vista.MinY + _vista.MaxY) / 2) * s))
        End Function

        ''' <summary>El punto del mapa bajo el píxel.</summary>
        Public Function PixelToProj(ByVal position As Point) As Coordinate
            Dim s As Double = Escala()
            Return New Coordinate((_vista.MinX + _vista.MaxX) / 2 + (position.X - ClientSize.Width / 2) / s,
                                  (_vista.MinY + _vista.MaxY) / 2 - (position.Y - ClientSize.Height / 2) / s)
        End Function

        ''' <summary>El rectángulo del mapa bajo el rectángulo de píxeles.</summary>
        Public Function PixelToProj(ByVal rect As Rectangle) As Extent
            Dim a As Coordinate = PixelToProj(rect.Location)
            Dim b As Coordinate = PixelToProj(New Point(rect.Right, rect.Bottom))
            Return New Extent(a.X, a.Y, b.X, b.Y)
        End Function

        ''' <summary>Acerca (factor mayor que 1) o aleja la vista manteniendo fijo el punto del píxel.</summary>
        Private Sub Acercar(ByVal pixel As Point, ByVal factor As Double)
            Dim fijo As Coordinate = PixelToProj(pixel)
            _vista = New Extent(fijo.X - (fijo.X - _vista.MinX) / factor, fijo.Y - (fijo.Y - _vista.MinY) / factor,
                                fijo.X + (_vista.MaxX - fijo.X) / factor, fijo.Y + (_vista.MaxY - fijo.Y) / factor)
            IsZoomedToMaxExtent = False
            Invalidate()
        End Sub

#End Region

#Region " Dibujo "

        ''' <summary>Las capas de entidades, de abajo arriba; con soloVisibles, las de grupos marcados.</summary>
        Private Shared Iterator Function CapasDeEntidades(ByVal capas As MapLayerCollection, ByVal soloVisibles As Boolean) As IEnumerable(Of FeatureLayer)
            For Each capa In capas
                If soloVisibles AndAlso Not capa.Checked Then Continue For
                Dim grupo As IMapGroup = TryCast(capa, IMapGroup)
                If grupo IsNot Nothing Then
                    For Each interior In CapasDeEntidades(grupo.Layers, soloVisibles)
                        Yield interior
                    Next
                ElseIf TypeOf capa Is FeatureLayer Then
                    Yield CType(capa, FeatureLayer)
                End If
            Next
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            For Each capa In CapasDeEntidades(_capas, True).ToList
                Try
                    capa.Dibujar(g, AddressOf APixel)
                Catch ex As Exception
                    ' Una entidad que no se puede dibujar no impide dibujar las demás capas.
                End Try
            Next
            If _arrastrando AndAlso (FunctionMode = FunctionMode.ZoomIn OrElse FunctionMode = FunctionMode.Select) Then
                Using lapiz As New Pen(Color.DimGray) With {.DashStyle = Drawing2D.DashStyle.Dash}
                    g.DrawRectangle(lapiz, Rectangulo(_inicio, _ultimo))
                End Using
            End If
        End Sub

        Private Shared Function Rectangulo(ByVal a As Point, ByVal b As Point) As Rectangle
            Return New Rectangle(Math.Min(a.X, b.X), Math.Min(a.Y, b.Y), Math.Abs(a.X - b.X), Math.Abs(a.Y - b.Y))
        End Function

#End Region

#Region " Ratón "

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            If e.Button = MouseButtons.Left Then
                _inicio = e.Location
                _ultimo = e.Location
                _arrastrando = True
            End If
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            If _arrastrando Then
                Select Case FunctionMode
                    Case FunctionMode.Pan
                        Dim s As Double = Escala()
                        Dim dx As Double = (e.X - _ultimo.X) / s
                        Dim dy As Double = (e.Y - _ultimo.Y) / s
                        _vista = New Extent(_vista.MinX - dx, _vista.MinY + dy, _vista.MaxX - dx, _vista.MaxY + dy)
                        Invalidate()
                    Case FunctionMode.ZoomIn, FunctionMode.Select
                        Invalidate()
                End Select
                _ultimo = e.Location
            End If
            MyBase.OnMouseMove(e)
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            If _arrastrando AndAlso e.Button = MouseButtons.Left Then
                _arrastrando = False
                Dim rect As Rectangle = Rectangulo(_inicio, e.Location)
                Dim esClic As Boolean = rect.Width < 4 AndAlso rect.Height < 4
                Select Case FunctionMode
                    Case FunctionMode.ZoomIn
                        If esClic Then
                            Acercar(e.Location, 2)
                        Else
                            Dim ext As Extent = PixelToProj(rect)
                            _vista = ext
                            IsZoomedToMaxExtent = False
                        End If
                    Case FunctionMode.ZoomOut
                        Acercar(e.Location, 0.5)
                    Case FunctionMode.Select
                        If esClic Then rect = New Rectangle(e.X - 3, e.Y - 3, 6, 6)
                        Seleccionar(PixelToProj(rect), (ModifierKeys And (Keys.Shift Or Keys.Control)) <> Keys.None)
                    ' In this stub the Info tool shows the first feature under the pointer from
                    ' the topmost visible layer, in a tooltip that lasts five seconds.
                    ' DotSpatial's identify tool instead opens a window that lists the features
                    ' found in each layer.
                    Case FunctionMode.Info
                        MostrarInformacion(e.Location)
                End Select
                Invalidate()
            End If
            MyBase.OnMouseUp(e)
        End Sub

        Protected Overrides Sub OnMouseWheel(ByVal e As MouseEventArgs)
            Acercar(e.Location, If(e.Delta > 0, 1.25, 0.8))
            MyBase.OnMouseWheel(e)
        End Sub

        ''' <summary>Selecciona en las capas visibles las entidades que tocan la región.</summary>
        Private Sub Seleccionar(ByVal region As Extent, ByVal agregar As Boolean)
            If Not SelectionEnabled Then Exit Sub
            For Each capa In CapasDeEntidades(_capas, True)
                If Not agregar Then capa.Selection.Entidades.Clear()
                For Each ent In capa.DataSet.Select(region)
                    If Not capa.Selection.Entidades.Contains(ent) Then capa.Selection.Entidades.Add(ent)
                Next
            Next
        End Sub

        ''' <summary>Muestra los atributos de la primera entidad bajo el puntero.</summary>
        Private Sub MostrarInformacion(ByVal pixel As Point)
            Dim region As Extent = PixelToProj(New Rectangle(pixel.X - 3, pixel.Y - 3, 6, 6))
            For Each capa In CapasDeEntidades(_capas, True).Reverse
                Dim ent As IFeature = capa.DataSet.Select(region).FirstOrDefault
                If ent IsNot Nothing Then
                    Dim texto As String = capa.LegendText
                    For Each col As System.Data.DataColumn In capa.DataSet.DataTable.Columns
                        texto &= vbCrLf & col.ColumnName & ": " & Convert.ToString(ent.DataRow(col))
                    Next
                    _ayuda.Show(texto, Me, pixel.X + 12, pixel.Y + 12, 5000)
                    Exit Sub
                End If
            Next
            _ayuda.Hide(Me)
        End Sub

#End Region

    End Class

End Namespace
