' Hosts a DotSpatial map that shows the GIS layers registered in AqtData and turns selected
' polygon features into new subcuenca elements of the model. Setting Main loads every registered
' layer through AbrirArchivo and AbrirCapa. Each loaded layer is recorded in two dictionaries
' keyed by the database layer id: one holds the map layer and the other its function code. Those
' dictionaries are what the selection, deletion, double-click editing and subcuenca creation paths
' consult. Subcuenca creation runs on a background worker started by TS_Agregar_Click, and its
' completion handler re-enables the controls and reports errors and features that were already
' linked.
Imports AquaTool.Interfaces

Public Class VisorDot
    Implements IVisor


    Private _listaElementos As Diccionario(Of Integer, IElemento)

    Private _main As Object

    ''' <summary>
    ''' Maps each database layer id to the map layer that shows it. AbrirArchivo rebuilds it,
    ''' AbrirCapa fills it and TSB_Borrar_Click removes entries, so it only holds layers that have a
    ''' database row.
    ''' </summary>
    Private _dictIdLayers As Dictionary(Of Integer, DotSpatial.Controls.IMapLayer)
    ''' <summary>
    ''' Maps the same layer ids to their function code and is kept in step with _dictIdLayers.
    ''' Layers with code 4 are the ones offered for subcuenca creation.
    ''' </summary>
    Private _dictIdFuncion As Dictionary(Of Integer, Integer)
    ''' <summary>
    ''' True only while AbrirCapa is adding layers, so that Map1_LayerAdded does not remove them as
    ''' unregistered.
    ''' </summary>
    Private _abriendoCapa As Boolean
    ''' <summary>
    ''' Filled by the worker with "label(id)" lines for features that were already linked, and shown
    ''' by the completion handler when it is not empty.
    ''' </summary>
    Private _mensaje As String

    Private _creaTopologia As Topologia

    ''' <summary>
    ''' Declared WithEvents so the Handles clauses below attach when VisorDot_Load assigns an
    ''' instance; the worker must exist before TS_Agregar_Click starts it.
    ''' </summary>
    Private WithEvents _backgroundWorkerSubcuencas As LocalizedBackgroundWorker

    'Eventos
    Public Event AdjuntarArchivo(ByVal codElemento As Integer, ByVal rutaAdjunto As String) Implements IVisor.AdjuntarArchivo
    Public Event AdjuntarVer(ByVal codElemento As Integer) Implements IVisor.AdjuntarVer
    Public Event EditarElemento(ByVal codElemento As Integer, ByVal rutaObjetoGis As String, ByVal tipoF As Integer) Implements IVisor.EditarElemento
    Public Event ElementoSeleccionado(ByVal Sender As IVisor, ByVal codElemento As Integer, ByVal gfCodSig As String, ByVal Ventana As Integer) Implements IVisor.ElementoSeleccionado
    Public Event NuevoElemento(ByVal VisorNuevo As IVisor, ByVal tipoElemento As AqtData.Data.TipoElemento, ByVal CodElemento As Integer, ByVal nombre As String, ByVal codEsquema As Integer, ByVal cordY As Integer, ByVal cordX As Integer) Implements IVisor.NuevoElemento
    Public Event PeticionBorrado(ByVal Sender As IVisor, ByVal codElemento As Integer, ByVal tipoElemento As Integer) Implements IVisor.PeticionBorrado
    Public Event Progreso(ByVal item As Integer, ByVal itemsTotal As Integer) Implements IVisor.Progreso
    Public Event CerrandoForm() Implements IVisor.CerrandoForm
    Public Event ElementoModificado(ByVal Sender As IVisor, ByVal codElemento As Integer) Implements IVisor.ElementoModificado

    Public Sub New()
        InitializeComponent()
        ' This button has no Handles clause, so its click handler is attached here by hand.
        AddHandler TSB_AtributteT.Click, AddressOf TSB_AtributteT_Click
    End Sub

    Public Property Esquema As Object Implements IVisor.Esquema

    Public Property AqtData As AqtData.Data

    Public Property NombreElemento As String Implements IVisor.NombreElemento

    Public Property ListaElementos As Diccionario(Of Integer, IElemento) Implements IVisor.ListaElementos
        Set(ByVal Value As Diccionario(Of Integer, IElemento))
            _listaElementos = Value
        End Set
        Get
            Return _listaElementos
        End Get
    End Property

    ''' <summary>
    ''' The order in this setter matters: AqtData must be taken from Main before AbrirArchivo reads
    ''' the layer list from it. The map is cleared first so that layers are not duplicated when Main
    ''' is set again.
    ''' </summary>
    Public Property Main As Object Implements IVisor.Main
        Set(ByVal Value)
            _main = Value
            AqtData = _main.AqtData

            ReseteaMapa()
            AbrirArchivo(String.Empty)
            Map1.ZoomToMaxExtent()
        End Set
        Get
            Return _main
        End Get
    End Property

    ''' <summary>
    ''' The nombreArchivo argument is not used. Every layer row in AqtData is opened, and the
    ''' dictionaries are replaced so that they describe only the layers loaded now.
    ''' </summary>
    Public Sub AbrirArchivo(nombreArchivo As String) Implements IVisor.AbrirArchivo
        _dictIdLayers = New Dictionary(Of Integer, DotSpatial.Controls.IMapLayer)
        _dictIdFuncion = New Dictionary(Of Integer, Integer)

        ' Each layer adds its message followed by a line break, so a run with no problems builds a
        ' string made only of line breaks. For example, two layers with the second missing give
        ' CrLf, "La capa … no existe.", CrLf.
        Dim resultado = AqtData.DameGisCapas.Aggregate(String.Empty, Function(current, row) _
            current & AbrirCapa(row.Shapefile, row.Id, row.CodTipoMasa) & VbCrLf)

        ' A message box appears only if some layer returned text once the line breaks are stripped
        ' out.
        If resultado.Replace(VbCrLf, String.Empty).Length > 0 Then
            MsgBox(resultado.TrimEnd(VbCr), , )
        End If
    End Sub

    Public Sub BorrarElemento(codElemento As Integer) Implements IVisor.BorrarElemento
        ListaElementos = _listaElementos
    End Sub

    Public Function DameImage() As System.Drawing.Image Implements IVisor.DameImage
        Return Nothing
    End Function

    Public Sub ElementoAdded(tipoElemento As AqtData.Data.TipoElemento, codElemento As Integer) Implements IVisor.ElementoAdded
        ListaElementos = _listaElementos
    End Sub

    Public Sub GuardarArchivo() Implements IVisor.GuardarArchivo

    End Sub

    Public Sub Repintar() Implements IVisor.Repintar
    End Sub

    Public Sub SeleccionarCentrar(codElemento As Long) Implements IVisor.SeleccionarCentrar
    End Sub

    Public Property CreacionMultiple As Boolean

    Public Property InsertarGuardando As Boolean

    ''' <summary>
    ''' Returns a message only when the file cannot be found. When opciones is True, the idCapa and
    ''' codFunc arguments are replaced by the values chosen in the Capa dialog, which is why
    ''' TSB_Agregar_Click passes -1 for both.
    ''' </summary>
    Private Function AbrirCapa(ruta As String, idCapa As Integer, codFunc As Integer, Optional opciones As Boolean = False) As String
        Dim rutaAbsoluta = DameRutaAbsoluta(ruta)

        If rutaAbsoluta.Equals(String.Empty) Then
            Return String.Format("La capa {0} no existe.", ruta)
        End If
        ' Raised before Layers.Add so that the LayerAdded event fired by this call keeps the new
        ' layer.
        _abriendoCapa = True

        ' The layer is first added at the top level so that its attribute table can be handed to
        ' the options dialog.
        Dim capaGis = Map1.Layers.Add(rutaAbsoluta)
        Dim capaFeature As DotSpatial.Symbology.FeatureLayer = CType(capaGis, DotSpatial.Symbology.FeatureLayer)

        Dim grupos = Map1.GetAllGroups
        Dim lstGrupos = grupos.Select(Function(o) o.LegendText).ToList
        If opciones Then
            Dim opcionesCapa = New Capa With {.Shapefile = ruta, .AqtData = AqtData,
                                              .DatosCapa = capaFeature.DataSet.DataTable,
                                              .Grupos = lstGrupos
                                             }
            ' On cancel, the temporary layer is removed and an empty string is returned, so the
            ' caller shows no message.
            If opcionesCapa.ShowDialog <> DialogResult.OK Then
                Map1.Layers.Remove(capaGis)
                opcionesCapa.Dispose()
                _abriendoCapa = False
                Return String.Empty
            End If
            idCapa = opcionesCapa.IdCapaCreada
            codFunc = opcionesCapa.CodFuncion
            opcionesCapa.Dispose()
        End If

        ' If no database row exists for the id, the top-level layer stays on the map but is not
        ' entered in either dictionary.
        Dim rowCapa = AqtData.DameGisCapa(idCapa)
        If rowCapa IsNot Nothing Then
            'Borra la capa para guardar solo los grupos que existen en la base de datos
            Map1.Layers.Remove(capaGis)

            'Comprobar si ya existe el grupo. 
            Dim grupo As DotSpatial.Controls.IMapGroup = grupos.FirstOrDefault(Function(o) o.LegendText = rowCapa.Grupo)

            ' The layer is added again under the group named in its database row, reusing an
            ' existing group with that legend text or creating a new group.
            Dim capaAdd As DotSpatial.Controls.IMapLayer
            If grupo Is Nothing Then
                Dim nuevoGrupo = New DotSpatial.Controls.MapGroup(Map1, rowCapa.Grupo)
                nuevoGrupo.ContextMenuItems.Clear()
                capaAdd = nuevoGrupo.Layers.Add(rutaAbsoluta)
            Else
                capaAdd = grupo.Layers.Add(rutaAbsoluta)
            End If

            'Colocar el texto de la capa de Gis
            capaAdd.LegendText = CType(rowCapa.Capa, String)

            'Quitar menú contextual en capas.
            capaAdd.ContextMenuItems.Clear()

            ' Dictionary.Add throws if the same idCapa is registered twice during one load.
            _dictIdLayers.Add(idCapa, capaAdd)
            _dictIdFuncion.Add(idCapa, codFunc)

        End If

        _abriendoCapa = False
        Return String.Empty
    End Function

    ''' <summary>
    ''' An existing path is returned as it is. Otherwise the path is treated as relative to the
    ''' database file's folder combined with the scenario path. An empty string means the file was
    ''' not found in either place.
    ''' </summary>
    Private Function DameRutaAbsoluta(ruta As String) As String
        If System.IO.File.Exists(ruta) Then
            Return ruta
        Else
            Dim rutaAbsoluta = IO.Path.Combine(IO.Path.GetDirectoryName(AqtData.praBaseDatos), AqtData.praPathEscenario, ruta)
            If System.IO.File.Exists(rutaAbsoluta) Then
                Return IO.Path.Combine(rutaAbsoluta)
            Else
                Return String.Empty
            End If
        End If
    End Function

    Private Sub ReseteaMapa()
        Map1.Layers.Clear()
    End Sub

    ''' <summary>
    ''' Builds a 2×2 pixel box at the click, converts it to map coordinates and scans the registered
    ''' layers in dictionary order. It returns the first layer that has a feature in the box,
    ''' together with that feature, or key -1 and Nothing when no layer has a hit.
    ''' </summary>
    Private Function SeleccElementoCercano(xx As Double, yy As Double) As KeyValuePair(Of Integer, DotSpatial.Data.IFeature)
        Dim rectanguloAmbiente As New Rectangle(CInt(xx), CInt(yy), 2, 2)
        'Conversion de pixels a coordenadas de proyección del map control
        Dim deltaMap As DotSpatial.Data.Extent
        deltaMap = Map1.PixelToProj(rectanguloAmbiente)

        Dim lst As New List(Of DotSpatial.Data.IFeature)
        For Each o In _dictIdLayers.Values
            Dim capa = o
            Dim cap As DotSpatial.Symbology.ILayer = CType(o, DotSpatial.Symbology.ILayer)
            Dim fset As DotSpatial.Data.IFeatureSet = CType(cap.DataSet, DotSpatial.Data.IFeatureSet)

            lst.AddRange(fset.Select(deltaMap))

            If lst.Any Then
                ' The layer id is found again by reference identity of the map layer, because the
                ' loop iterates over the dictionary's values.
                Dim id = _dictIdLayers.FirstOrDefault(Function(oKeyValuePair) oKeyValuePair.Value Is capa).Key
                Return New KeyValuePair(Of Integer, DotSpatial.Data.IFeature)(id, lst.FirstOrDefault)
            End If
        Next

        Return New KeyValuePair(Of Integer, DotSpatial.Data.IFeature)(-1, Nothing)
    End Function

    ''' <summary>
    ''' Runs on the worker thread with the aportación code passed as e.Argument. Each selected
    ''' feature in the code-4 layers becomes a new element with a subcuenca row, GIS drawing rows
    ''' and a link row. The new elements are placed on a grid five columns wide, starting next to
    ''' the aportación's position.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles _backgroundWorkerSubcuencas.DoWork
        _mensaje = String.Empty
        Dim codAporta = CInt(e.Argument)

        'Guardamos las coordenadas del elemento Shapefile
        Dim coordxR = AqtData.DameGis_Elementos.FirstOrDefault(Function(o) o.CodElemento = codAporta).X
        Dim coordyR = AqtData.DameGis_Elementos.FirstOrDefault(Function(o) o.CodElemento = codAporta).Y

        'Compruebo el Nudo Destino para situar los elementos.
        Dim nudoDestino = AqtData.DameNudoDestino(codAporta)
        Dim X As Integer = 1
        Dim Y As Integer = 1
        ' Converts the destination node number into a grid slot and then moves one slot on,
        ' because that slot is already taken. For example, 7 gives X=2, Y=2 and then X=3. The
        ' value 5 gives X=5, Y=1, which wraps to X=1, Y=2. A value of 0 or less leaves X=1, Y=1.
        If nudoDestino > 0 Then
            If nudoDestino > 5 Then
                X = nudoDestino Mod 5
                Y = CInt((Math.Truncate(nudoDestino / 5)) + 1)
            Else
                X = nudoDestino
                Y = 1
            End If

            'Sumamos un 1 porque el nudoDestino ya se ha graficado
            X += 1
            If X > 5 Then
                X = 1
                Y += 1
            End If
        End If

        'Numero de siguiente elemento de la BBDD
        Dim maxIdElem = (From fila In AqtData.DameListaElementos Select fila.CodElemento).Max() + 1


        Dim modelarEvalHid As Boolean
        'Insertamos las Subcuencas en la Tabla SubCuenca
        modelarEvalHid = AqtData.praModelarEvalHid
        ' The flag is forced to True while rows are inserted, and the Finally block restores its
        ' previous value even if an insert throws.
        AqtData.praModelarEvalHid = True
        Try
            Dim idVisoresTipoSubcuenca = (From idLayer In _dictIdFuncion
                        Where idLayer.Value = 4
                         Select idLayer).ToList

            'Proceso para las subcuencas seleccionas.
            Dim layers = From idLayer In idVisoresTipoSubcuenca
                        Select _dictIdLayers(idLayer.Key)

            'Cuantos total de items seleccioandos
            Dim numSel As Integer = layers.Sum(Function(ly) CType(ly, DotSpatial.Symbology.FeatureLayer).Selection.Count)

            ' Compares ElementsAreDirty, converted to Integer, with the number of selected
            ' features. When it is smaller, the model is saved first. In that case the per-element
            ' CargaListaElementos calls and NuevoElemento events are skipped in favour of a single
            ' reload after the loop.
            Dim insertandoGuardando As Integer = CType(Main.modelo.ElementosDelModelo.ElementsAreDirty, Integer)
            InsertarGuardando = insertandoGuardando < numSel

            If InsertarGuardando Then
                Main.Modelo.Guardar()
            End If

            Dim aportacionesCargado As Integer
            RaiseEvent Progreso(0, numSel)

            ' Marks a batch insert in progress. RunWorkerCompleted sets it back to False.
            CreacionMultiple = True

            For Each idLayer In idVisoresTipoSubcuenca
                Dim lyGis = CType(_dictIdLayers(idLayer.Key), DotSpatial.Symbology.FeatureLayer)

                Dim NumFeatInLayer = lyGis.Selection.Count
                Dim row = AqtData.DameGisCapa(idLayer.Key)

                If row Is Nothing Then
                    MsgBox("La capa no se ha añadido correctamente en AQUATOOL.")
                    RaiseEvent Progreso(-1, 0)
                Else
                    Dim campoEtiqueta = row.CampoEtiqueta
                    Dim campoID = row.CampoID
                    Dim codArea = row.CodArea


                    If NumFeatInLayer > 0 Then
                        Dim dataAttributes As DataTable
                        ' Reads the attribute rows of only the selected features of this layer,
                        ' from index 0 for the selection count.
                        dataAttributes = CType(lyGis.Selection, DotSpatial.Data.IAttributeSource).GetAttributes(0, NumFeatInLayer)
                        Dim gis2SimGes = AqtData.DameGis2SimGes(idLayer.Key)

                        ' aportacionesCargado counts every selected row, including the skipped
                        ' duplicates. Progreso, however, is raised only after a row is inserted.
                        For Each iMapFeature As DataRow In dataAttributes.Rows
                            aportacionesCargado += 1
                            ' A feature whose ID field is already linked to an element for this
                            ' layer is not inserted again. It is listed in _mensaje instead.
                            If AqtData.DameCodElemDesdeGis(CType(iMapFeature.Item(campoID), String), idLayer.Key) IsNot Nothing Then
                                _mensaje &= String.Format("{0}({1})" & VbCrLf, iMapFeature.Item(campoEtiqueta), iMapFeature.Item(campoID))
                            Else

                                Dim nombre = CType(iMapFeature.Item(campoEtiqueta), String)
                                ' The label is cut to its first 50 characters before it is used as
                                ' the element name. The link row at the end of this block still
                                ' receives the full label.
                                If nombre.Length > 50 Then
                                    nombre = nombre.Substring(0, 50)
                                End If
                                AqtData.NewEscElemRow(maxIdElem, 25, nombre, maxIdElem, codAporta, maxIdElem)

                                'Agregarlo
                                AqtData.NewSubCuencaRow(maxIdElem)
                                Dim subRow = AqtData.DameSubCuencaRow(maxIdElem)

                                'Agregar Superficie
                                subRow.Superficie = CType((iMapFeature.Item(codArea)), Single)

                                AqtData.UpdateSubCuencaRow(subRow)
                                If Not InsertarGuardando Then
                                    Main.Modelo.CargaListaElementos(maxIdElem)
                                End If

                                ' The element is drawn 15 units per grid step away from the
                                ' aportación. Two point rows are added: the first at the grid slot
                                ' and the second at the aportación's own coordinates.
                                AqtData.NewGis_ElementosRow(maxIdElem, coordxR + 15 * X, coordyR + 15 * Y, 5, 4, -1, Nothing, 1, 1, True, -1, False, -1, -1, Nothing)
                                AqtData.NewGis_PuntosRow(maxIdElem, coordxR + 15 * X, coordyR + 15 * Y, 0, 1)
                                AqtData.NewGis_PuntosRow(maxIdElem, coordxR, coordyR, 1, 1)
                                If Not InsertarGuardando Then
                                    RaiseEvent NuevoElemento(Me, CType(25, AqtData.Data.TipoElemento), maxIdElem, nombre, maxIdElem, codAporta, maxIdElem)
                                End If


                                ' Moves to the next grid column and wraps to a new row after
                                ' column 5, using the same rule as the initial slot.
                                X += 1
                                If X > 5 Then
                                    X = 1
                                    Y += 1
                                End If

                                ' Records the link between the feature's ID value in this layer
                                ' and the new element. Double-click editing and the duplicate
                                ' check use this link. The rows are saved once per layer after the
                                ' loop.
                                gis2SimGes.AddGisToSimGesRow(AqtData.praCodEscenario, CType(iMapFeature.Item(campoID), String), idLayer.Key, maxIdElem, Nothing, Nothing, CType(iMapFeature.Item(campoEtiqueta), String))

                                maxIdElem += 1

                                RaiseEvent Progreso(aportacionesCargado, numSel)
                            End If
                        Next

                        AqtData.UpdateGis2SimGes(gis2SimGes)

                    End If
                End If

            Next

        Finally
            AqtData.praModelarEvalHid = modelarEvalHid
        End Try

        ' Progreso(-1, 0) is the end-of-progress signal. It is also raised when a layer row is
        ' missing and when the worker fails.
        RaiseEvent Progreso(-1, 0)
        If InsertarGuardando Then
            Main.Modelo.CargaListaElementos()
        End If

    End Sub

    ''' <summary>
    ''' Runs after DoWork finishes, whether or not it threw. It undoes what TS_Agregar_Click
    ''' disabled, and raises NuevoElemento with code -1 and empty values so that listeners refresh.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles _backgroundWorkerSubcuencas.RunWorkerCompleted
        CreacionMultiple = False

        'Actualizar los datos del VisorEsquemaEv 
        RaiseEvent NuevoElemento(Me, CType(25, AqtData.Data.TipoElemento), -1, String.Empty, CInt(Nothing), CInt(Nothing), CInt(Nothing))

        Map1.Enabled = True
        TS_Agregar.Enabled = True
        Cursor = Cursors.Default

        ' An exception thrown in DoWork arrives here as e.Error and is shown to the user.
        If e.Error IsNot Nothing Then
            RaiseEvent Progreso(-1, 0)
            MsgBox(e.Error.Message, vbCritical + vbOKOnly, "AquaTool")
        End If

        If Not _mensaje.Equals(String.Empty) Then
            MsgBox("Las siguientes subcuencas ya estaban agregadas:" & VbCrLf & _mensaje.Trim(VbCr), vbExclamation + vbOKOnly, "AquaTool")
        End If

    End Sub

    Private Sub TSB_Agregar_Click(sender As Object, e As EventArgs) Handles TSB_Agregar.Click
        Dim dialogo As New OpenFileDialog
        dialogo.Title = "Seleccione la capa GIS que desea añadir."
        dialogo.Filter = "Capa GIS (*.shp)|*.shp"
        If dialogo.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim directorioActual = IO.Path.Combine(IO.Path.GetDirectoryName(AqtData.praBaseDatos), AqtData.praPathEscenario)
            ' Strips the scenario folder prefix from the chosen file, so a shapefile inside that
            ' folder is stored by its relative path. A file outside it stays absolute, and
            ' DameRutaAbsoluta accepts both forms.
            Dim resultado = AbrirCapa(dialogo.FileName.Replace(directorioActual.TrimEnd(IO.Path.DirectorySeparatorChar) & IO.Path.DirectorySeparatorChar, String.Empty), -1, -1, True)
            If resultado.Length > 0 Then
                MsgBox(resultado)
            End If
            dialogo = Nothing
        End If
    End Sub

    Private Sub TSB_Borrar_Click(sender As Object, e As EventArgs) Handles TSB_Borrar.Click
        If Map1.Layers.Count = 0 Then
            MsgBox("No hay capas abiertas para borrar.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Layers are deleted from the database, the map and both dictionaries together. Each loop
        ' runs backwards so that RemoveAt does not shift indices that are still to be visited.
        If MsgBox("¿Desea borrar las capas GIS seleccionadas en la leyenda?",
                      MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            For i = Map1.Layers.Count - 1 To 0 Step -1
                If Map1.Layers(i).IsWithinLegendSelection Then
                    'Borramos una capa del Grupo
                    Dim id = _dictIdLayers.FirstOrDefault(Function(oKeyValuePair) oKeyValuePair.Value Is Map1.Layers(i)).Key
                    AqtData.BorrarCapa(id)
                    AqtData.SinCambios = False
                    Map1.Layers.RemoveAt(i)
                    _dictIdLayers.Remove(id)
                    _dictIdFuncion.Remove(id)
                End If
            Next

            ' A second pass removes selected layers that sit inside groups, since those are not
            ' reached through the top-level Layers collection.
            For Each grupoLayer As DotSpatial.Controls.MapGroup In DotSpatial.Controls.MapFrameExt.GetAllGroups(Map1.MapFrame)
                'recorremos cada grupo
                For j = grupoLayer.Layers.Count - 1 To 0 Step -1
                    'recorremos cada capa del grupo
                    If grupoLayer.Layers(j).IsWithinLegendSelection Then
                        'Borramos una capa del Grupo
                        Dim id = _dictIdLayers.FirstOrDefault(Function(oKeyValuePair) oKeyValuePair.Value Is grupoLayer.Layers(j)).Key
                        AqtData.BorrarCapa(id)
                        AqtData.SinCambios = False
                        grupoLayer.RemoveAt(j)
                        _dictIdLayers.Remove(id)
                        _dictIdFuncion.Remove(id)
                    End If
                Next
            Next

        End If
    End Sub

    ''' <summary>
    ''' The mode buttons behave as one choice: checking one sets its map mode and unchecks the
    ''' others, and unchecking it returns the map to FunctionMode.None.
    ''' </summary>
    Private Sub TSB_Pan_Click(sender As Object, e As EventArgs) Handles TSB_Pan.Click
        If TSB_Pan.Checked Then
            Map1.FunctionMode = DotSpatial.Controls.FunctionMode.Pan
            TSB_Select.Checked = False
            TSB_ZoomIn.Checked = False
            TSB_ZoomOut.Checked = False
            TSB_Info.Checked = False
        Else
            Map1.FunctionMode = DotSpatial.Controls.FunctionMode.None
        End If
    End Sub

    Private Sub TSB_Select_Click(sender As Object, e As EventArgs) Handles TSB_Select.Click

        If TSB_Select.Checked Then
            Map1.FunctionMode = DotSpatial.Controls.FunctionMode.Select
            TSB_Pan.Checked = False
            TSB_ZoomIn.Checked = False
            TSB_ZoomOut.Checked = False
            TSB_Info.Checked = False
        Else
            Map1.FunctionMode = DotSpatial.Controls.FunctionMode.None
        End If
    End Sub

    Private Sub TSB_ZoomIn_Click(sender As Object, e As EventArgs) Handles TSB_ZoomIn.Click
        If TSB_ZoomIn.Checked Then
            Map1.FunctionMode = DotSpatial.Controls.FunctionMode.ZoomIn
            TSB_Pan.Checked = False
            TSB_Select.Checked = False
            TSB_ZoomOut.Checked = False
            TSB_Info.Checked = False
        Else
            Map1.FunctionMode = DotSpatial.Controls.FunctionMode.None
        End If
    End Sub

    Private Sub TSB_ZoomOut_Click(sender As Object, e As EventArgs) Handles TSB_ZoomOut.Click
        If TSB_ZoomOut.Checked Then
            Map1.FunctionMode = DotSpatial.Controls.FunctionMode.ZoomOut
            TSB_Pan.Checked = False
            TSB_ZoomIn.Checked = False
            TSB_Select.Checked = False
            TSB_Info.Checked = False
        Else
            Map1.FunctionMode = DotSpatial.Controls.FunctionMode.None
        End If
    End Sub

    Private Sub TSB_ZoomExtend_Click(sender As Object, e As EventArgs) Handles TSB_ZoomExtend.Click
        Map1.ZoomToMaxExtent()
    End Sub

    Private Sub TSB_Info_Click(sender As Object, e As EventArgs) Handles TSB_Info.Click
        If TSB_Info.Checked Then
            Map1.FunctionMode = DotSpatial.Controls.FunctionMode.Info
            TSB_Pan.Checked = False
            TSB_ZoomIn.Checked = False
            TSB_ZoomOut.Checked = False
            TSB_Select.Checked = False
        Else
            Map1.FunctionMode = DotSpatial.Controls.FunctionMode.None
        End If
    End Sub

    ''' <summary>
    ''' Muestra la tabla de atributos de la capa activa del mapa (la elegida en la leyenda).
    ''' </summary>
    Private Sub TSB_AtributteT_Click(sender As Object, e As EventArgs)
        ' TryCast yields Nothing both when no layer is selected in the legend and when the
        ' selected layer is not a feature layer.
        Dim capaFeature = TryCast(Map1.Layers.SelectedLayer, DotSpatial.Symbology.FeatureLayer)
        If capaFeature Is Nothing Then
            MsgBox("Seleccione en la leyenda la capa cuya tabla de atributos desea ver.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim form = New TablaAtributos()
        form.DataTable = capaFeature.DataSet.DataTable
        form.Text = String.Format("Tabla de atributos: {0}", capaFeature.LegendText)
        form.ShowDialog()
    End Sub

    ''' <summary>
    ''' Checks that there are open layers, subcuenca layers with a selection and at least one
    ''' aportación before asking which aportación to use. The map and this button stay disabled
    ''' until RunWorkerCompleted re-enables them.
    ''' </summary>
    Private Sub TS_Agregar_Click(sender As Object, e As EventArgs) Handles TS_Agregar.Click
        If Map1.Layers.Count <= 0 Then
            MsgBox("No hay ninguna capa abierta.")
            Exit Sub
        End If

        'IdVisoresTipoSubcuenca
        Dim idVisoresTipoSubcuenca = (From idLayer In _dictIdFuncion
                     Where idLayer.Value = 4
                     Select idLayer).ToList

        If Not idVisoresTipoSubcuenca.Any Then
            MsgBox("No hay ninguna capa para vincular con subcuencas.")
            Exit Sub
        End If

        'Proceso para las subcuencas seleccionas.
        Dim layers = From idLayer In idVisoresTipoSubcuenca
                    Select _dictIdLayers(idLayer.Key)

        'Cuantos total de items seleccioandos
        Dim numSel = 0
        ' The total selection count across all code-4 layers. The worker recomputes the same count
        ' to scale its progress.
        numSel += layers.Sum(Function(ly) CType(ly, DotSpatial.Symbology.FeatureLayer).Selection.Count)

        If numSel = 0 Then
            MsgBox("No hay ningún elemento seleccionado para agregar.")
            Exit Sub
        End If

        'IdAportacion
        Dim aportaciones = AqtData.DameListaAportaciones
        If Not aportaciones.Any Then
            MsgBox("Primero debe añadir una aportación al modelo.")
            Exit Sub
        End If

        Dim frm As New AgregarSubcuencas With {.Aportaciones = aportaciones}
        If frm.ShowDialog = DialogResult.OK Then
            'Agrega elemento subcuencas
            Map1.Enabled = False
            TS_Agregar.Enabled = False
            Me.Cursor = Cursors.WaitCursor
            _backgroundWorkerSubcuencas.RunWorkerAsync(frm.CodAportacion)
        End If
        frm.Dispose()
    End Sub

    Private Sub TSB_CrearTopo_Click(sender As Object, e As EventArgs) Handles TSB_CrearTopo.Click
        ' The Topologia object is created on the first click with the current AqtData and map, and
        ' the same instance is reused on later clicks.
        If _creaTopologia Is Nothing Then
            _creaTopologia = New Topologia(AqtData, Map1)
            TSB_CrearTopo.ToolTipText = My.Resources.ToolStrip_CreaTopologia
        End If
        _creaTopologia.CreaTopologia()
    End Sub

    Private Sub Map1_MouseMove(sender As Object, e As MouseEventArgs) Handles Map1.MouseMove
        ' Shows the pointer position in map coordinates, rounded to three decimals.
        Dim coordenadas = Map1.PixelToProj(e.Location)
        ToolStripStatusLabel1.Text = String.Format("{0}; {1}", Math.Round(coordenadas.X, 3), Math.Round(coordenadas.Y, 3))
    End Sub

    Private Sub Map1_MouseClick(sender As Object, e As MouseEventArgs) Handles Map1.MouseClick
        ' A right click leaves any map tool and unchecks every mode button.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Map1.FunctionMode = DotSpatial.Controls.FunctionMode.None
            TSB_Pan.Checked = False
            TSB_ZoomIn.Checked = False
            TSB_Select.Checked = False
            TSB_Info.Checked = False
            TSB_ZoomOut.Checked = False
        End If
    End Sub

    Private Sub VisorDot_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Legend1.RootNodes(0).ContextMenuItems.Clear()
        ' Gives the legend pane 20% of the width. For example, a 1000-pixel container puts the
        ' splitter at 200.
        SplitContainer1.SplitterDistance = CInt(SplitContainer1.Width * 0.2)

        ' The worker is built with the UI thread's current culture.
        _backgroundWorkerSubcuencas = New LocalizedBackgroundWorker(Threading.Thread.CurrentThread.CurrentUICulture)
    End Sub

    Private Sub Map1_LayerAdded(sender As Object, e As DotSpatial.Symbology.LayerEventArgs) Handles Map1.LayerAdded
        'Evitar que añada desde la leyenda.
        If Not _abriendoCapa Then
            Dim listAdded = Map1.Layers.Where(
                  Function(lay) (CType(lay, DotSpatial.Symbology.ILayer)).DataSet IsNot Nothing And Not _dictIdLayers.ContainsValue(lay)).ToList
            For Each lay In listAdded
                Map1.Layers.Remove(lay)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Finds the nearest feature under the double click and reads its value in the layer's ID
    ''' field. If a link row exists for that value, it asks for the linked element to be edited.
    ''' </summary>
    Private Sub Map1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Map1.MouseDoubleClick
        'Selecciona un elemento de GIS y si en gis2simges está el elemento de GIS vinculado lo edita
        Dim idFeature = SeleccElementoCercano(e.X, e.Y)

        If idFeature.Key = -1 Then Return
        Dim campoID = AqtData.DameGisCapa(idFeature.Key).CampoID
        Dim shpID = idFeature.Value.DataRow.Item(campoID)

        Dim gistoSimGes = AqtData.DameGis2SimGes(idFeature.Key).FirstOrDefault(Function(o) o.IdGis = shpID)
        If gistoSimGes IsNot Nothing Then
            RaiseEvent EditarElemento(gistoSimGes.CodElem, String.Empty, 1)
        End If
    End Sub

    Public Sub ActualizarElementoModificado(codElemento As Integer) Implements IVisor.ActualizarElementoModificado

    End Sub
End Class
