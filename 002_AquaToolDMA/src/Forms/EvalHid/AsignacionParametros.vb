' Lets the user copy an evaluation model's default parameter and state-variable values onto chosen
' subbasins. Assigning AqtData fills both combos, and each selection change refilters the subbasin
' list. A change of model type also reloads the default table into the SubCuencaModelos1 grids.
' The accept button stores that table through UpdateValoresDefecto and then writes its values into
' every selected subbasin. Modelo should be set before AqtData, because filling the inflow combo
' runs the subbasin filter, which reads Modelo.
Imports AquaTool.Elementos
Imports AquaTool.Interfaces
Imports AquaToolDMA.My.Resources

Namespace Forms.EvalHid
Public Class AsignacionParametros
    Private _aqtData As AQTData.Data

    ''' <summary>
    ''' Default-value table for the currently selected model type, shared by GetParametrosPorDefecto
    ''' and the accept handler.
    ''' </summary>
    Private _valoresDefecto As AQTData.AqtEvalHidDataSet.EHDValores0DataTable

    ''' <summary>
    ''' Setting each DataSource raises that combo's SelectedIndexChanged, so subbasins and defaults
    ''' load here as a side effect.
    ''' </summary>
    Public WriteOnly Property AqtData() As AQTData.Data
        Set(ByVal value As AQTData.Data)
            _aqtData = value
            cmbTipoModelo.DataSource = _aqtData.DameListaEHDModelos()
            cmbAportaciones.DataSource = _aqtData.DameFilasAportaciones()
        End Set
    End Property

    Private _Modelo As Modelo
    Public Property Modelo() As Modelo
        Get
            Return _Modelo
        End Get
        Set(ByVal value As Modelo)
            _Modelo = value
        End Set
    End Property

    Private Sub cmbTipoModelo_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbTipoModelo.SelectedIndexChanged
        UpdateSubcuencas()
        GetParametrosPorDefecto()
    End Sub

    Private Sub cmbAportaciones_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbAportaciones.SelectedIndexChanged
        UpdateSubcuencas()
    End Sub

    Private Sub UpdateSubcuencas()
        Dim tipoModelo As AQTData.EHDModelos = CType(cmbTipoModelo.SelectedItem, AQTData.EHDModelos)
        If tipoModelo IsNot Nothing Then
            Dim nudo As AQTData.AQTDataSet.TAuxEscElemRow = CType(cmbAportaciones.SelectedItem, AQTData.AQTDataSet.TAuxEscElemRow)
            If nudo IsNot Nothing Then
                ' Only elements with type code 25 are taken, and the filters below cast each of
                ' them to SubCuenca.
                Dim lstSubcuencas = (From o As IElemento In Me.Modelo.ElementosDelModelo.Values() Where o.CodTipoElemento = 25).ToList()
                'Si es Éuler, la lista de subcuencas depende del nudo
                If tipoModelo.CodModelo < 20 Then
                    ' A node code of -1 or lower applies no node filter, so every subbasin using
                    ' the model is listed.
                    If nudo.CodElemento > -1 Then
                        lbSubcuencas.DataSource = lstSubcuencas.Where(Function(o) TryCast(o, AquaTool.Elementos.SubCuenca).NudoDestino = nudo.CodElemento And TryCast(o, AquaTool.Elementos.SubCuenca).SimGes.TipoModeloCca = tipoModelo.CodModelo).ToList()
                    Else
                        lbSubcuencas.DataSource = lstSubcuencas.Where(Function(o) TryCast(o, AquaTool.Elementos.SubCuenca).SimGes.TipoModeloCca = tipoModelo.CodModelo).ToList()
                    End If
                Else
                    'Si es Nieve, tb
                    If nudo.CodElemento > -1 Then
                        ' Snow models compare against TipoModeloNieve rather than TipoModeloCca.
                        ' For example, model code 5 is tested against TipoModeloCca and code 21
                        ' against TipoModeloNieve.
                        lbSubcuencas.DataSource = lstSubcuencas.Where(Function(o) TryCast(o, AquaTool.Elementos.SubCuenca).NudoDestino = nudo.CodElemento And TryCast(o, AquaTool.Elementos.SubCuenca).SimGes.TipoModeloNieve = tipoModelo.CodModelo).ToList()
                    Else
                        lbSubcuencas.DataSource = lstSubcuencas.Where(Function(o) TryCast(o, AquaTool.Elementos.SubCuenca).SimGes.TipoModeloNieve = tipoModelo.CodModelo).ToList()
                    End If
                End If
                ' Nothing stays preselected after a refilter, so the user must pick subbasins
                ' explicitly before accepting.
                lbSubcuencas.ClearSelected()
            End If
        End If
    End Sub

    Private Sub GetParametrosPorDefecto()
        Dim tipoModelo As AQTData.EHDModelos = CType(cmbTipoModelo.SelectedItem, AQTData.EHDModelos)
        If tipoModelo IsNot Nothing Then
            _valoresDefecto = _aqtData.DameTablaParamDefecto(tipoModelo.CodModelo)

            ' Rows are split by code: above 100 are parameters, below 100 are state variables. For
            ' example, 101 goes to parameters and 3 to state variables, while exactly 100 lands in
            ' neither list.
            Dim listaParametros = (From p In _valoresDefecto Where p.CodParVar > 100
                                  Select New AquaTool.Elementos.SubCuenca.SimGesSubCuenca.Parametros With {.CodModelo = p.CodModelo, .CodPar = p.CodParVar, .Valor = p.Valor0, .Descripcion = p.Descripcion, .Nombre = p.Nombre, .Unidades = p.Unidades, .RowValoresDefecto = p}).ToList()

            Dim listaVarEstado = (From p In _valoresDefecto Where p.CodParVar < 100
                                Select New AquaTool.Elementos.SubCuenca.SimGesSubCuenca.Parametros With {.CodModelo = p.CodModelo, .CodPar = p.CodParVar, .Valor = p.Valor0, .Descripcion = p.Descripcion, .Nombre = p.Nombre, .Unidades = p.Unidades, .RowValoresDefecto = p}).ToList()

            ' Both lists keep their source row in RowValoresDefecto, and ResetBindings refreshes
            ' the grids to the new lists.
            SubCuencaModelos1.ParametrosBindingSource.DataSource = listaParametros
            SubCuencaModelos1.VarEstadoBindingSource.DataSource = listaVarEstado

            SubCuencaModelos1.ParametrosBindingSource.ResetBindings(False)
            SubCuencaModelos1.VarEstadoBindingSource.ResetBindings(False)
        End If
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAceptar.Click
        'Validaciones
        Dim modeloCca As AQTData.EHDModelos = CType(cmbTipoModelo.SelectedItem, AQTData.EHDModelos)
        ' Without a model or a selected subbasin, the handler returns silently with no message.
        If modeloCca Is Nothing Then Exit Sub
        If lbSubcuencas.SelectedItems.Count = 0 Then Exit Sub

        ' Marks the project data as modified.
        _aqtData.SinCambios = False
        Me.Cursor = Cursors.WaitCursor
        'Actualizamos la tablaValores por defecto con la que haya en el control de subcuencas.
        _aqtData.UpdateValoresDefecto(_valoresDefecto)
        For Each subCuencaSel As AquaTool.Elementos.SubCuenca In lbSubcuencas.SelectedItems
            subCuencaSel.IsDirty = True
            ' Each default row is looked up by code in both the parameter and state collections. A
            ' code found in neither is skipped, and with duplicate codes only the first match is
            ' updated.
            For Each v In _valoresDefecto
                'para cada valor por defecto, buscamos dicho parámetro en la subCuenca y asignamos el valor por defecto.
                Dim par As AQTData.AqtEvalHidDataSet.EHDParametrosRow = (From o As AQTData.AqtEvalHidDataSet.EHDParametrosRow In subCuencaSel.Parametros Where o.CodPar = v.CodParVar).FirstOrDefault()
                If par IsNot Nothing Then par.Valor = v.Valor0

                'Misma operación para las variables de estado.
                Dim parVarEstado As AQTData.AqtEvalHidDataSet.EHDVarEstadoRow = (From o As AQTData.AqtEvalHidDataSet.EHDVarEstadoRow In subCuencaSel.VarEstado Where o.CodVar = v.CodParVar).FirstOrDefault()
                If parVarEstado IsNot Nothing Then parVarEstado.Valor = v.Valor0
            Next
        Next
        Me.Cursor = Cursors.Default
        ' Confirms the assignment once every selected subbasin has been processed.
        MsgBox(msgAsignacionParamCorrecta, MsgBoxStyle.Information)
    End Sub
End Class
End Namespace
