' Sustituto de la biblioteca SIG (DotSpatial): capas y símbolos de DotSpatial.Symbology. Cada capa
' de entidades sabe dibujarse con GDI+ (símbolo, trazos, relleno, etiquetas y selección).
Imports System.Data
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports DotSpatial.Data
Imports DotSpatial.Topology
Imports Nts = NetTopologySuite.Geometries

Namespace DotSpatial.Symbology

    ''' <summary>Una capa del mapa, tal como la muestra la leyenda.</summary>
    Public Interface ILayer
        Property LegendText As String
        ''' <summary>Visible (casilla marcada en la leyenda).</summary>
        Property Checked As Boolean
        ReadOnly Property ContextMenuItems As List(Of ToolStripItem)
        ''' <summary>La capa, o el grupo que la contiene, está seleccionada en la leyenda.</summary>
        ReadOnly Property IsWithinLegendSelection As Boolean
        ''' <summary>Los datos de la capa (un IFeatureSet), o Nothing en un grupo.</summary>
        ReadOnly Property DataSet As Object
    End Interface

    Public Class LayerEventArgs
        Inherits EventArgs

        Public Sub New(ByVal layer As ILayer)
            Me.Layer = layer
        End Sub

        Public ReadOnly Property Layer As ILayer
    End Class

    ''' <summary>Las entidades seleccionadas de una capa.</summary>
    Public Class FeatureSelection
        Implements IAttributeSource

        Private ReadOnly _capa As FeatureLayer
        Friend ReadOnly Entidades As New List(Of IFeature)

        Friend Sub New(ByVal capa As FeatureLayer)
            _capa = capa
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return Entidades.Count
            End Get
        End Property

        Public Function GetAttributes(ByVal startIndex As Integer, ByVal numRows As Integer) As DataTable Implements IAttributeSource.GetAttributes
            Dim tabla As DataTable = _capa.DataSet.DataTable.Clone()
            For i As Integer = startIndex To Math.Min(Entidades.Count, startIndex + numRows) - 1
                tabla.ImportRow(Entidades(i).DataRow)
            Next
            Return tabla
        End Function

    End Class

    ''' <summary>Símbolo de una capa de puntos: una imagen de Size píxeles (un círculo si no hay imagen).</summary>
    Public Class PointSymbolizer

        Public Sub New(ByVal image As Image, ByVal size As Double)
            Me.Image = image
            Me.Size = size
        End Sub

        Public Property Image As Image
        Public Property Size As Double
    End Class

    ''' <summary>Un trazo de línea: color, grosor, discontinuidad y remate (flecha).</summary>
    Public Class CartographicStroke

        Public Sub New(ByVal color As Color)
            Me.Color = color
        End Sub

        Public Property Color As Color
        Public Property Width As Double = 1
        Public Property DashStyle As DashStyle = DashStyle.Solid
        Public Property EndCap As LineCap = LineCap.Round
    End Class

    ''' <summary>Símbolo de una capa de líneas: sus trazos, que se dibujan uno sobre otro.</summary>
    Public Class LineSymbolizer
        Public ReadOnly Property Strokes As New List(Of CartographicStroke)
    End Class

    ''' <summary>Dónde se escribe la etiqueta respecto a la entidad.</summary>
    Public Class LabelSymbolizer
        Public Property OffsetY As Single
        Public Property Orientation As ContentAlignment = ContentAlignment.MiddleCenter
    End Class

    ''' <summary>Una categoría de etiquetas: Expression es el texto, con [Columna] por su valor.</summary>
    Public Class LabelCategory
        Public Property Expression As String = String.Empty
    End Class

    Public Class LabelScheme
        Public ReadOnly Property Categories As New List(Of LabelCategory) From {New LabelCategory}
    End Class

    ''' <summary>
    ''' Capa de entidades de un FeatureSet. Las clases MapPointLayer, MapLineLayer y MapPolygonLayer
    ''' dicen cómo se dibuja cada entidad.
    ''' </summary>
    Public MustInherit Class FeatureLayer
        Implements ILayer

        Private Shared _siguienteColor As Integer
        Private Shared ReadOnly Paleta As Color() = {Color.SteelBlue, Color.SeaGreen, Color.Peru, Color.MediumPurple,
                                                    Color.IndianRed, Color.DarkCyan, Color.Olive, Color.SlateGray}

        Private _legendText As String
        Private _checked As Boolean = True
        ''' <summary>Color propio de la capa (puntos sin imagen, rellenos, primer trazo).</summary>
        Friend ReadOnly ColorCapa As Color
        Friend Mapa As Controls.Map
        Friend EnSeleccionLeyenda As Boolean

        Protected Sub New(ByVal dataSet As IFeatureSet)
            Me.DataSet = dataSet
            Selection = New FeatureSelection(Me)
            ColorCapa = Paleta(_siguienteColor Mod Paleta.Length)
            _siguienteColor += 1
            Dim conjunto As FeatureSet = TryCast(dataSet, FeatureSet)
            If conjunto IsNot Nothing Then _legendText = conjunto.Name
        End Sub

        Public ReadOnly Property DataSet As IFeatureSet

        Private ReadOnly Property DatosCapa As Object Implements ILayer.DataSet
            Get
                Return DataSet
            End Get
        End Property

        Public ReadOnly Property Selection As FeatureSelection

        Public Property LegendText As String Implements ILayer.LegendText
            Get
                Return _legendText
            End Get
            Set(value As String)
                _legendText = value
                If Mapa IsNot Nothing Then Mapa.CapasCambiadas()
            End Set
        End Property

        Public Property Checked As Boolean Implements ILayer.Checked
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                _checked = value
                If Mapa IsNot Nothing Then Mapa.CapasCambiadas()
            End Set
        End Property

        Public ReadOnly Property ContextMenuItems As New List(Of ToolStripItem) Implements ILayer.ContextMenuItems

        Public ReadOnly Property IsWithinLegendSelection As Boolean Implements ILayer.IsWithinLegendSelection
            Get
                Return EnSeleccionLeyenda
            End Get
        End Property

        Public Property ShowLabels As Boolean
        Public Property LabelLayer As Controls.MapLabelLayer

        ''' <summary>Vuelve a dibujar la capa con sus entidades actuales.</summary>
        Public Sub AssignFastDrawnStates()
            If Mapa IsNot Nothing Then Mapa.Invalidate()
        End Sub

        ''' <summary>Dibuja las entidades, las seleccionadas resaltadas, y sus etiquetas.</summary>
        Friend Sub Dibujar(ByVal g As Graphics, ByVal aPixel As Func(Of Double, Double, PointF))
            For Each ent As Feature In DataSet.Features
                If ent.Geometria.Coordinates.Count = 0 Then Continue For
                DibujarEntidad(g, ent.Geometria, aPixel, Selection.Entidades.Contains(ent))
            Next
            If ShowLabels AndAlso LabelLayer IsNot Nothing Then DibujarEtiquetas(g, aPixel)
        End Sub

        Friend MustOverride Sub DibujarEntidad(ByVal g As Graphics, ByVal geo As Geometry, ByVal aPixel As Func(Of Double, Double, PointF), ByVal seleccionada As Boolean)

        ''' <summary>Las partes de una geometría: puntos, líneas y anillos, en coordenadas de la capa.</summary>
        Protected Shared Iterator Function Partes(ByVal geo As Geometry) As IEnumerable(Of Nts.Geometry)
            Dim g As Nts.Geometry = geo.ANts()
            For i As Integer = 0 To g.NumGeometries - 1
                Yield g.GetGeometryN(i)
            Next
        End Function

        Protected Shared Function APuntos(ByVal coords As IEnumerable(Of Nts.Coordinate), ByVal aPixel As Func(Of Double, Double, PointF)) As PointF()
            Return (From c In coords Select aPixel(c.X, c.Y)).ToArray
        End Function

        Private Sub DibujarEtiquetas(ByVal g As Graphics, ByVal aPixel As Func(Of Double, Double, PointF))
            Dim expresion As String = LabelLayer.Symbology.Categories(0).Expression
            If String.IsNullOrEmpty(expresion) Then Exit Sub
            Dim formato As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Near}
            Select Case LabelLayer.Symbolizer.Orientation
                Case ContentAlignment.MiddleCenter, ContentAlignment.MiddleLeft, ContentAlignment.MiddleRight
                    formato.LineAlignment = StringAlignment.Center
                Case ContentAlignment.BottomCenter, ContentAlignment.BottomLeft, ContentAlignment.BottomRight
                    formato.LineAlignment = StringAlignment.Far
            End Select
            Using letra As New Font("Arial", 8)
                For Each ent As Feature In DataSet.Features
                    If ent.Geometria.Coordinates.Count = 0 Then Continue For
                    Dim texto As String = expresion
                    For Each col As DataColumn In DataSet.DataTable.Columns
                        texto = texto.Replace("[" & col.ColumnName & "]", Convert.ToString(ent.DataRow(col)))
                    Next
                    Dim centro As Nts.Point = ent.Geometria.ANts().InteriorPoint
                    Dim p As PointF = aPixel(centro.X, centro.Y)
                    g.DrawString(texto, letra, Brushes.Black, p.X, p.Y + LabelLayer.Symbolizer.OffsetY, formato)
                Next
            End Using
        End Sub

    End Class

End Namespace
