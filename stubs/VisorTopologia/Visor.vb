' Sustituto de VisorTopologia.Visor, el editor del esquema (componente externo sobre un control
' ActiveX que aquí no hay). En vez de dibujar el esquema lo lista: cada fila es un elemento del
' escenario con su tipo, su nombre y los elementos que une. Deja añadir un elemento de un tipo
' elegido, editarlo, seleccionarlo y borrarlo, y avisa con los eventos de IVisor tal como los
' toman los manejadores de la ventana principal. Su Esquema responde a lo que la ventana principal
' le pide sin tipo (CodigoElemento, NombreElemento, ModificaVarios_*…).
Imports AquaTool.Interfaces

Public Class Visor
    Implements IVisor

    Public Event EditarElemento(ByVal CodElemento As Integer, ByVal gfCodSig As String, ByVal Ventana As Integer) Implements IVisor.EditarElemento
    Public Event ElementoSeleccionado(ByVal Sender As IVisor, ByVal CodElemento As Integer, ByVal gfCodSig As String, ByVal Ventana As Integer) Implements IVisor.ElementoSeleccionado
    Public Event NuevoElemento(ByVal Sender As IVisor, ByVal TipoElemento As AQTData.Data.TipoElemento, ByVal CodElemento As Integer, ByVal NombreElemento As String, ByVal NudoOrigen As Integer, ByVal NudoDestino As Integer, ByVal NumUser As Integer) Implements IVisor.NuevoElemento
    Public Event PeticionBorrado(ByVal Sender As IVisor, ByVal CodElemento As Integer, ByVal TipoElemento As Integer) Implements IVisor.PeticionBorrado
    Public Event CerrandoForm() Implements IVisor.CerrandoForm
    Public Event AdjuntarArchivo(ByVal CodElemento As Integer, ByVal FileName As String) Implements IVisor.AdjuntarArchivo
    Public Event AdjuntarVer(ByVal CodElemento As Integer) Implements IVisor.AdjuntarVer
    Public Event Progreso(ByVal Valor As Integer, ByVal Maximo As Integer) Implements IVisor.Progreso
    Public Event ElementoModificado(ByVal Sender As IVisor, ByVal CodElemento As Integer) Implements IVisor.ElementoModificado

    ''' <summary>
    ''' Un elemento tal como está en el esquema: lo que el visor muestra de él.
    ''' </summary>
    Friend Class Figura
        Public CodElemento As Integer
        Public Tipo As Integer
        Public Nombre As String
        Public NumUser As Integer
        Public NudoOrigen As Integer
        Public NudoDestino As Integer
        Public Secundarias As New List(Of Integer)
    End Class

    ' Tipos que no se dibujan: datos de un embalse y los indicadores.
    Private Shared ReadOnly TiposNoDibujables As Integer() = {21, 22, 100}

    Private _Main As Object
    Private data As AQTData.Data
    Private _ListaElementos As Diccionario(Of Integer, IElemento)
    Private _NombreArchivo As String = ""
    Private ReadOnly _Esquema As Esquema
    Private ReadOnly _Figuras As New SortedDictionary(Of Integer, Figura)
    Private _NombresTipos As New Dictionary(Of Integer, String)
    ' Mientras es verdadero, un cambio de selección hecho desde el código no se avisa.
    Private _Seleccionando As Boolean
    ' Código del elemento seleccionado en el esquema (-1 si no hay ninguno).
    Private _CodSeleccionado As Integer = -1

    Public Sub New()
        InitializeComponent()
        _Esquema = New Esquema(Me)
    End Sub

#Region "IVisor"

    Public Property Main As Object Implements IVisible.Main
        Get
            Return _Main
        End Get
        Set(value As Object)
            _Main = value
            ' La ventana principal da los datos del proyecto (sin tipo, como a los demás visores).
            data = CType(_Main.AqtData, AQTData.Data)
        End Set
    End Property

    Public Property ListaElementos As Diccionario(Of Integer, IElemento) Implements IEditorSinc.ListaElementos
        Get
            Return _ListaElementos
        End Get
        Set(value As Diccionario(Of Integer, IElemento))
            _ListaElementos = value
            LeerTipos()
            Dim anteriores As New SortedDictionary(Of Integer, Figura)(_Figuras)
            _Figuras.Clear()
            If _ListaElementos IsNot Nothing Then
                ' Se leen los valores del diccionario base: leerlos así no carga los datos de cada
                ' elemento.
                For Each elem As IElemento In CType(_ListaElementos, Dictionary(Of Integer, IElemento)).Values
                    Dim f As Figura = FiguraDe(elem)
                    Dim vieja As Figura = Nothing
                    If anteriores.TryGetValue(f.CodElemento, vieja) Then f.Secundarias = vieja.Secundarias
                    _Figuras(f.CodElemento) = f
                Next
            End If
            Mostrar()
        End Set
    End Property

    Public Property Esquema As Object Implements IEditorSinc.Esquema
        Get
            Return _Esquema
        End Get
        Set(value As Object)
        End Set
    End Property

    ''' <summary>Nombre del elemento seleccionado en el esquema.</summary>
    Public Property NombreElemento As String Implements IEditorSinc.NombreElemento
        Get
            Dim f As Figura = Seleccionada()
            Return If(f Is Nothing, "", f.Nombre)
        End Get
        Set(value As String)
            Dim f As Figura = Seleccionada()
            If f IsNot Nothing AndAlso value <> "" Then
                f.Nombre = value
                Mostrar()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Guarda el nombre del archivo del esquema (relativo a la carpeta del escenario si no lleva
    ''' ruta). Los elementos se leen de la lista, no del archivo.
    ''' </summary>
    Public Sub AbrirArchivo(ByVal NombreArchivo As String) Implements IEditorSinc.AbrirArchivo
        _NombreArchivo = If(NombreArchivo, "")
        Mostrar()
    End Sub

    ''' <summary>Escribe el esquema (sus elementos y uniones) en su archivo, en XML.</summary>
    Public Sub GuardarArchivo() Implements IEditorSinc.GuardarArchivo
        Dim ruta As String = RutaArchivo()
        If ruta = "" Then Exit Sub
        Try
            Dim doc As New XElement("Esquema",
                From f In _Figuras.Values
                Select New XElement("Elemento",
                    New XAttribute("Codigo", f.CodElemento),
                    New XAttribute("Tipo", f.Tipo),
                    New XAttribute("Nombre", f.Nombre),
                    New XAttribute("Numero", f.NumUser),
                    New XAttribute("Origen", f.NudoOrigen),
                    New XAttribute("Destino", f.NudoDestino)))
            doc.Save(ruta)
        Catch ex As Exception
            ' El esquema se puede volver a escribir desde la lista: un fallo aquí no detiene el
            ' guardado del proyecto.
        End Try
    End Sub

    Public Function DameImage() As System.Drawing.Image Implements IEditorSinc.DameImage
        Dim img As New Bitmap(Math.Max(Me.Width, 1), Math.Max(Me.Height, 1))
        Try
            Me.DrawToBitmap(img, New Rectangle(0, 0, img.Width, img.Height))
        Catch ex As Exception
        End Try
        Return img
    End Function

    Public Sub ElementoAdded(ByVal TipoElemento As AQTData.Data.TipoElemento, ByVal CodElemento As Integer) Implements IEditorSinc.ElementoAdded
        Dim elem As IElemento = Nothing
        If _ListaElementos IsNot Nothing AndAlso CType(_ListaElementos, Dictionary(Of Integer, IElemento)).TryGetValue(CodElemento, elem) Then
            _Figuras(CodElemento) = FiguraDe(elem)
            Mostrar()
        End If
    End Sub

    Public Sub BorrarElemento(ByVal CodElemento As Integer) Implements IEditorSinc.BorrarElemento
        If CodElemento = _CodSeleccionado Then _CodSeleccionado = -1
        ' Con el elemento se va su posición (también si la ventana principal rechaza uno nuevo).
        If data IsNot Nothing AndAlso data.praBaseDatos <> "" Then data.BorrarGIS_ElementosByCodElem(CodElemento) : data.BorrarGIS_PuntosByCodElem(CodElemento)
        If _Figuras.Remove(CodElemento) Then Mostrar()
    End Sub

    ''' <summary>
    ''' Vuelve a dibujar el esquema: añade los elementos de la lista que aún no tiene. Los nombres y
    ''' números son los del esquema (la ventana principal los cambia con NombreElemento y Esquema).
    ''' </summary>
    Public Sub Repintar() Implements IVisor.Repintar
        If _ListaElementos Is Nothing Then Exit Sub
        For Each elem As IElemento In CType(_ListaElementos, Dictionary(Of Integer, IElemento)).Values
            If Not _Figuras.ContainsKey(elem.CodElemento) Then _Figuras(elem.CodElemento) = FiguraDe(elem)
        Next
        Mostrar()
    End Sub

    Public Sub SeleccionarCentrar(ByVal CodElemento As Long) Implements IVisor.SeleccionarCentrar
        _CodSeleccionado = If(_Figuras.ContainsKey(CInt(CodElemento)), CInt(CodElemento), -1)
        _Seleccionando = True
        Try
            For Each item As ListViewItem In lvElementos.Items
                If CLng(item.Tag) = CodElemento Then
                    item.Selected = True
                    item.EnsureVisible()
                Else
                    item.Selected = False
                End If
            Next
        Finally
            _Seleccionando = False
        End Try
    End Sub

    Public Sub ActualizarElementoModificado(ByVal CodElemento As Integer) Implements IVisor.ActualizarElementoModificado
        ElementoAdded(AQTData.Data.TipoElemento.No_Asignado, CodElemento)
    End Sub

#End Region

#Region "Acciones del usuario"

    ''' <summary>
    ''' Añade al esquema un elemento del tipo elegido, con el código siguiente al mayor del escenario
    ''' y el número siguiente al mayor de su serie (SerieNumeros), guarda su posición y lo avisa
    ''' (NuevoElemento). Si la ventana principal lo rechaza o se cancela su edición, ella misma lo
    ''' quita con BorrarElemento.
    ''' </summary>
    Friend Function AnadirElemento(ByVal Tipo As Integer, ByVal NudoOrigen As Integer, ByVal NudoDestino As Integer) As Integer
        Dim f As New Figura
        f.CodElemento = CodigoNuevo()
        f.Tipo = Tipo
        f.NumUser = 1
        Dim mismos = (From o In _Figuras.Values Where SerieNumeros(o.Tipo) = SerieNumeros(Tipo)).ToList
        If mismos.Count > 0 Then f.NumUser = mismos.Max(Function(o) o.NumUser) + 1
        f.Nombre = NombreNuevo(Tipo, f.NumUser)
        f.NudoOrigen = NudoOrigen
        f.NudoDestino = NudoDestino
        _Figuras(f.CodElemento) = f
        EscribirPosicion(f)
        Mostrar()
        SeleccionarCentrar(f.CodElemento)
        ' La ventana principal crea sus datos y abre su ventana; el nombre que se le dé allí llega
        ' por NombreElemento, y si se cancela lo quita con BorrarElemento.
        RaiseEvent NuevoElemento(Me, CType(Tipo, AQTData.Data.TipoElemento), f.CodElemento, f.Nombre, NudoOrigen, NudoDestino, f.NumUser)
        Return f.CodElemento
    End Function

    Friend Sub EditarSeleccionado()
        Dim f As Figura = Seleccionada()
        If f Is Nothing Then Exit Sub
        RaiseEvent EditarElemento(f.CodElemento, "", 0)
    End Sub

    ''' <summary>
    ''' Pide a la ventana principal que borre el elemento seleccionado y, antes, cada elemento que lo
    ''' tiene por origen o destino, como un editor del esquema borra las uniones de un nudo: ninguno
    ''' queda unido a un elemento borrado.
    ''' </summary>
    Friend Sub BorrarSeleccionado()
        Dim f As Figura = Seleccionada()
        If f Is Nothing Then Exit Sub
        For Each unido As Figura In _Figuras.Values.Where(Function(o) o.NudoOrigen = f.CodElemento OrElse o.NudoDestino = f.CodElemento).ToList
            RaiseEvent PeticionBorrado(Me, unido.CodElemento, unido.Tipo)
        Next
        RaiseEvent PeticionBorrado(Me, f.CodElemento, f.Tipo)
    End Sub

    Private Sub btnNuevo_Click(sender As Object, e As EventArgs) Handles btnNuevo.Click
        If data Is Nothing OrElse data.praBaseDatos = "" Then Exit Sub
        Using dlg As New DialogoNuevoElemento
            dlg.Cargar(_NombresTipos.Where(Function(t) Not TiposNoDibujables.Contains(t.Key)),
                       _Figuras.Values.Select(Function(o) New KeyValuePair(Of Integer, String)(o.CodElemento, o.Nombre)))
            If dlg.ShowDialog(Me) = DialogResult.OK Then
                AnadirElemento(dlg.Tipo, dlg.NudoOrigen, dlg.NudoDestino)
            End If
        End Using
    End Sub

    Private Sub btnEditar_Click(sender As Object, e As EventArgs) Handles btnEditar.Click
        EditarSeleccionado()
    End Sub

    Private Sub lvElementos_DoubleClick(sender As Object, e As EventArgs) Handles lvElementos.DoubleClick
        EditarSeleccionado()
    End Sub

    Private Sub btnBorrar_Click(sender As Object, e As EventArgs) Handles btnBorrar.Click
        Dim f As Figura = Seleccionada()
        If f Is Nothing Then Exit Sub
        If MessageBox.Show(Me, "¿Borrar el elemento «" & f.Nombre & "»?", "Esquema", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            BorrarSeleccionado()
        End If
    End Sub

    Private Sub lvElementos_KeyDown(sender As Object, e As KeyEventArgs) Handles lvElementos.KeyDown
        If e.KeyCode = Keys.Delete Then btnBorrar_Click(sender, e)
        If e.KeyCode = Keys.Enter Then EditarSeleccionado()
    End Sub

    Private Sub btnAdjuntar_Click(sender As Object, e As EventArgs) Handles btnAdjuntar.Click
        Dim f As Figura = Seleccionada()
        If f Is Nothing Then Exit Sub
        Using dlg As New OpenFileDialog
            If dlg.ShowDialog(Me) = DialogResult.OK Then RaiseEvent AdjuntarArchivo(f.CodElemento, dlg.FileName)
        End Using
    End Sub

    Private Sub btnVerAdjunto_Click(sender As Object, e As EventArgs) Handles btnVerAdjunto.Click
        Dim f As Figura = Seleccionada()
        If f IsNot Nothing Then RaiseEvent AdjuntarVer(f.CodElemento)
    End Sub

    Private Sub lvElementos_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvElementos.SelectedIndexChanged
        If _Seleccionando Then Exit Sub
        _CodSeleccionado = If(lvElementos.SelectedItems.Count = 0, -1, CInt(lvElementos.SelectedItems(0).Tag))
        Dim f As Figura = Seleccionada()
        If f IsNot Nothing Then RaiseEvent ElementoSeleccionado(Me, f.CodElemento, "", 1)
    End Sub

#End Region

#Region "Esquema"

    Friend Function Seleccionada() As Figura
        Dim f As Figura = Nothing
        _Figuras.TryGetValue(_CodSeleccionado, f)
        Return f
    End Function

    Friend Function Figuras() As SortedDictionary(Of Integer, Figura)
        Return _Figuras
    End Function

    ''' <summary>Vuelve a llenar la lista con las figuras, conservando la selección.</summary>
    Friend Sub Mostrar()
        Dim seleccion As Figura = Seleccionada()
        If seleccion Is Nothing Then _CodSeleccionado = -1
        _Seleccionando = True
        Try
            lvElementos.BeginUpdate()
            lvElementos.Items.Clear()
            For Each f As Figura In _Figuras.Values.OrderBy(Function(o) o.Tipo).ThenBy(Function(o) o.NumUser)
                Dim item As New ListViewItem(f.CodElemento.ToString)
                item.Tag = f.CodElemento
                item.SubItems.Add(f.NumUser.ToString)
                item.SubItems.Add(NombreTipo(f.Tipo))
                item.SubItems.Add(f.Nombre)
                item.SubItems.Add(NombreDe(f.NudoOrigen))
                item.SubItems.Add(NombreDe(f.NudoDestino))
                item.SubItems.Add(String.Join(", ", f.Secundarias.Select(Function(c) NombreDe(c))))
                If seleccion IsNot Nothing AndAlso seleccion.CodElemento = f.CodElemento Then item.Selected = True
                lvElementos.Items.Add(item)
            Next
        Finally
            lvElementos.EndUpdate()
            _Seleccionando = False
        End Try
    End Sub

    Private Function FiguraDe(ByVal elem As IElemento) As Figura
        Dim f As New Figura
        f.CodElemento = elem.CodElemento
        f.Tipo = elem.CodTipoElemento
        f.Nombre = elem.Nombre
        f.NumUser = elem.NumUser
        f.NudoOrigen = elem.NudoOrigen
        f.NudoDestino = elem.NudoDestino
        Return f
    End Function

    Private Sub LeerTipos()
        If data Is Nothing OrElse data.praBaseDatos = "" Then Exit Sub
        Try
            _NombresTipos = data.DameListaTiposElementos().ToDictionary(Function(t) CInt(t.CodElem), Function(t) t.Nombre)
        Catch ex As Exception
        End Try
    End Sub

    Private Function NombreTipo(ByVal Tipo As Integer) As String
        Dim nombre As String = Nothing
        If _NombresTipos.TryGetValue(Tipo, nombre) Then Return nombre
        Return CType(Tipo, AQTData.Data.TipoElemento).ToString
    End Function

    Private Function NombreDe(ByVal CodElemento As Integer) As String
        If CodElemento <= 0 Then Return ""
        Dim f As Figura = Nothing
        If _Figuras.TryGetValue(CodElemento, f) Then Return f.Nombre
        Return CodElemento.ToString
    End Function

    ''' <summary>
    ''' Nombre con que se dibuja un elemento nuevo: "Embalse nº 3", "Conducción tipo1 nº 2"… (la
    ''' forma que la ventana principal reconoce al renumerar).
    ''' </summary>
    Friend Function NombreNuevo(ByVal Tipo As Integer, ByVal NumUser As Integer) As String
        Dim prefijo As String
        Select Case Tipo
            Case 10, 11 : prefijo = "Nudo"
            Case 12 : prefijo = "Embalse"
            Case 20 : prefijo = "Aportación"
            Case 25 : prefijo = "Subcuenca"
            Case 30 : prefijo = "Demanda"
            Case 40 : prefijo = "Toma"
            Case 50 To 54 : prefijo = "Conducción tipo" & (Tipo - 50 + 1)
            Case 60 : prefijo = "Bombeo"
            Case 70 : prefijo = "Recarga"
            Case 80 : prefijo = "Central Hidroeléctrica"
            Case 90 : prefijo = "Retorno"
            Case 110 To 117 : prefijo = "Acuífero"
            Case Else : prefijo = NombreTipo(Tipo)
        End Select
        Return prefijo & " nº " & NumUser
    End Function

    ''' <summary>
    ''' Serie en que se numera un tipo: SIMGES escribe los nudos, nudos finales y embalses en un solo
    ''' bloque, y la revisión de SIMGES busca números repetidos entre ellos y entre todos los
    ''' acuíferos; cada otro tipo tiene la suya.
    ''' </summary>
    Private Shared Function SerieNumeros(ByVal Tipo As Integer) As Integer
        If Tipo >= 10 AndAlso Tipo <= 12 Then Return 10
        If Tipo >= 110 AndAlso Tipo <= 117 Then Return 110
        Return Tipo
    End Function

    ''' <summary>
    ''' Guarda la posición de un elemento nuevo en GIS_Elementos (la leen exTopo, el visor SIG e
    ''' Importar esquema): en una rejilla de 10 columnas por su código o, si une dos elementos, en
    ''' medio de ellos. Si llega a un destino, también su línea en GIS_Puntos, desde su origen (o
    ''' desde él mismo si no lo tiene) hasta el destino; la de una central pasa por ella (trazado 1
    ''' hasta ella, trazado 2 desde ella).
    ''' </summary>
    Private Sub EscribirPosicion(ByVal f As Figura)
        Dim x As Double = 100 * ((f.CodElemento - 1) Mod 10)
        Dim y As Double = -100 * ((f.CodElemento - 1) \ 10)
        Dim origen As AQTData.AQTDataSet.GIS_ElementosRow = data.DameGis_Elemento(f.NudoOrigen).FirstOrDefault
        Dim destino As AQTData.AQTDataSet.GIS_ElementosRow = data.DameGis_Elemento(f.NudoDestino).FirstOrDefault
        If origen IsNot Nothing AndAlso destino IsNot Nothing Then
            x = (origen.X + destino.X) / 2
            y = (origen.Y + destino.Y) / 2
        End If
        data.NewGis_ElementosRow(f.CodElemento, x, y, 5, 4, -1, 0, 1, 1, True, -1, False, -1, -1, False)
        If destino Is Nothing Then Exit Sub
        Dim trazado As Integer = 1
        data.NewGis_PuntosRow(f.CodElemento, If(origen Is Nothing, x, origen.X), If(origen Is Nothing, y, origen.Y), 0, 1)
        If f.Tipo = 80 Then
            data.NewGis_PuntosRow(f.CodElemento, x, y, 1, 1)
            data.NewGis_PuntosRow(f.CodElemento, x, y, 0, 2)
            trazado = 2
        End If
        data.NewGis_PuntosRow(f.CodElemento, destino.X, destino.Y, 1, trazado)
    End Sub

    ''' <summary>Uno más que el mayor código de elemento del escenario (en el esquema o en los datos).</summary>
    Private Function CodigoNuevo() As Integer
        Dim mayor As Integer = 0
        If _Figuras.Count > 0 Then mayor = _Figuras.Keys.Max
        If data IsNot Nothing AndAlso data.praBaseDatos <> "" Then
            Try
                For Each fila As AQTData.AQTDataSet.TAuxEscElemRow In data.DameListaElementos()
                    mayor = Math.Max(mayor, fila.CodElemento)
                Next
            Catch ex As Exception
            End Try
        End If
        Return mayor + 1
    End Function

    ''' <summary>Ruta del archivo del esquema: si no la lleva, en la carpeta del escenario.</summary>
    Friend Function RutaArchivo() As String
        If _NombreArchivo = "" Then Return ""
        Dim ruta As String = _NombreArchivo.Replace("\"c, IO.Path.DirectorySeparatorChar)
        If Not IO.Path.IsPathRooted(ruta) AndAlso data IsNot Nothing AndAlso data.praBaseDatos <> "" Then
            ruta = IO.Path.Combine((data.praPathBaseDatos & data.praPathEscenario).Replace("\"c, IO.Path.DirectorySeparatorChar), ruta)
        End If
        Return ruta
    End Function

#End Region

End Class
