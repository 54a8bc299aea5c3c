' Lets the user pick a category of model elements, list its members, and edit two views of the
' risk statistics table in grids: risk levels for the chosen element, and probability data when
' the element has one. Setting Modelo loads the element list, and Shown loads both tables. Picking
' a category fills the list box and sets `item`, the current entry. Picking a list entry filters
' both grids and sets the key defaults that new rows receive. Accepting writes both tables back
' through the model's data layer.
Imports AquaTool.Elementos
Imports AquaTool.Interfaces
Imports AQTData.Data
Imports AQTLibValidacionDatosDMA.ValidacionDatos

Public Class SimRiskDatosEstadisticos

    ''' <summary>
    ''' Holds the risk-level rows; each list entry's TipoDato filters it directly.
    ''' </summary>
    Dim NivelRiesgo As AQTData.AQTDataSet.RK_EstadisticasDataTable
    ''' <summary>
    ''' Holds the probability rows, filtered by the entry's TipoDato plus one.
    ''' </summary>
    Dim Probabilidad As AQTData.AQTDataSet.RK_EstadisticasDataTable

    Dim _Modelo As Modelo
    Dim _ListaElementos As New List(Of IElemento)
    Dim _TipoElemento As TipoElemento
    ''' <summary>
    ''' The current list entry, used as the source of key values for rows added in either grid; it
    ''' stays Nothing when the shown list is empty.
    ''' </summary>
    Dim item As ListaElemento

    ''' <summary>
    ''' Replaces the contents of the element list with every element of the model rather than
    ''' swapping the list object, so the list stays the same instance.
    ''' </summary>
    Public WriteOnly Property Modelo() As Modelo
        Set(value As Modelo)
            _Modelo = value
            If ListaElementos.Count > 0 Then
                ListaElementos.Clear()
            End If
            ListaElementos.AddRange(_Modelo.ElementosDelModelo.Values)
        End Set
    End Property

    Public Property ListaElementos() As List(Of IElemento)
        Get
            Return _ListaElementos
        End Get
        Set(value As List(Of IElemento))
            _ListaElementos = value
        End Set
    End Property


    Public Property TipoElemento() As AQTData.Data.TipoElemento
        Get
            Return _TipoElemento
        End Get
        Set(ByVal value As AQTData.Data.TipoElemento)
            _TipoElemento = value
        End Set
    End Property

    Private Sub cmbTipoElemento_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbTipoElemento.SelectedIndexChanged

        ' Combo positions map to fixed categories; Shown sets index -1, which lands in Case Else
        ' and empties the list box.
        Select Case cmbTipoElemento.SelectedIndex
            Case 0
                'Embalse
                SeleccionarElementos(TipoElemento.Embalse)
            Case 1
                'ElementoDemanda
                SeleccionarElementos(TipoElemento.ElementoDemanda)
            Case 2
                'Indicadores Alarma
                SeleccionarIndicadores()
            Case 3
                'Acuiferos
                SeleccionarPCAcuiferos()
            Case Else
                lstListaElementos.DataSource = Nothing

        End Select

    End Sub

    
    ''' <summary>
    ''' Builds list entries for one element type; reservoirs get TipoDato 701 and other elements
    ''' 703.
    ''' </summary>
    Private Sub SeleccionarElementos(TipoElem As Integer)
        Dim ListaMostrar As List(Of ListaElemento) = (From o In ListaElementos
                            Where o.CodTipoElemento = TipoElem
                            Select New ListaElemento With {.CodElemento = o.CodElemento, .CodEscenario = o.CodEscenario, .Nombre = o.Nombre, .TipoDato = IIf(TipoElem = TipoElemento.Embalse, 701, 703)}).ToList

        lstListaElementos.DataSource = ListaMostrar
        lstListaElementos.DisplayMember = "Nombre"
        Me.TipoElemento = TipoElem


        'seleccionamos el primer elemento de la lista
        item = ListaMostrar.FirstOrDefault
    End Sub

    ''' <summary>
    ''' Only alarm indicators whose tipoElemento is 12 are listed, each tagged with TipoDato 705.
    ''' </summary>
    Private Sub SeleccionarIndicadores()
        '12 = embalse
        '30 = elemento de demanda
        Dim ListaMostrar As List(Of ListaElemento) = (From o In _Modelo.AqtData.DameIndicadoresAlarma Where o.tipoElemento = 12
                                            Select New ListaElemento With {.CodElemento = o.CodElemento, .CodEscenario = o.CodEscenario, .Nombre = o.gtNombre, .TipoDato = 705}).ToList

        lstListaElementos.DataSource = ListaMostrar
        lstListaElementos.DisplayMember = "Nombre"
        Me.TipoElemento = 100

        'seleccionamos el primer elemento de la lista
        item = ListaMostrar.FirstOrDefault
    End Sub

    ''' <summary>
    ''' Lists one entry per aquifer and control parameter, for aquifer types 110 to 117.
    ''' </summary>
    Private Sub SeleccionarPCAcuiferos()
        Dim ListaMostrar As IEnumerable(Of ListaElemento)
        Me.TipoElemento = 100

        ' Type 117 passes the range test but matches no clause below, so it produces no rows. Each
        ' type keeps control parameters only up to its own limit. For example, a type 113 aquifer
        ' with parameters 1 to 5 keeps 1, 2 and 3, tagged as TipoDato 721 to 723.
        ListaMostrar = (From la In ListaElementos
                        Where la.CodTipoElemento >= 110 And la.CodTipoElemento <= 117
                        Join pc In _Modelo.AqtData.DameListaParamControl
                        On la.CodElemento Equals pc.CodAcu And la.CodEscenario Equals pc.CodEscenario
                        Order By la.Nombre, pc.CodParCont
                        Where (la.CodTipoElemento = 110 And pc.CodParCont <= 1) _
                        Or (la.CodTipoElemento = 111 And pc.CodParCont <= 2) _
                        Or (la.CodTipoElemento = 112 And pc.CodParCont <= 2) _
                        Or (la.CodTipoElemento = 113 And pc.CodParCont <= 3) _
                        Or (la.CodTipoElemento = 114 And pc.CodParCont <= 4) _
                        Or (la.CodTipoElemento = 115 And pc.CodParCont <= 2) _
                        Or (la.CodTipoElemento = 116 And pc.CodParCont <= 4)
                        Select New ListaElemento _
                            With {
                                .CodElemento = la.CodElemento,
                                .CodEscenario = la.CodEscenario,
                                .Nombre = la.Nombre & " - " & pc.Nombre,
                                .TipoDato = pc.CodParCont + 720
                            }
                        )

        ' The query is deferred, so ToList here and FirstOrDefault below each run the join.
        lstListaElementos.DataSource = ListaMostrar.ToList
        lstListaElementos.DisplayMember = "Nombre"

        'seleccionamos el primer elemento de la lista
        item = ListaMostrar.FirstOrDefault
    End Sub

    Private Sub SimRiskDatosEstadisticos_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' The category is reset before the tables are loaded, so the list box starts empty.
        cmbTipoElemento.SelectedIndex = -1

        NivelRiesgo = _Modelo.AqtData.DameSimRisk
        Probabilidad = _Modelo.AqtData.DameSimRisk

        dwCalcProb.DataSource = Nothing
        dwRiesgoEmbalse.DataSource = Nothing

    End Sub

    Private Sub lstListaElementos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstListaElementos.SelectedIndexChanged

        If lstListaElementos.SelectedIndex >= 0 Then
            item = CType(lstListaElementos.SelectedItem, ListaElemento)

            ' Only entries below 720 (701, 703, 705) have a probability series. It is stored under
            ' the next TipoDato, so a reservoir with element code 5 filters on "CodElemento=5 and
            ' TipoDato=702". Aquifer entries hide the probability grid.
            If item.TipoDato < 720 Then
                grpCalcProb.Visible = True
                'filtramos para seleccionar en el calculo de probabilidad
                Probabilidad.DefaultView.RowFilter = "CodElemento=" & item.CodElemento & " and TipoDato=" & item.TipoDato + 1
                ' Las claves de una fila nueva se ponen al crearla: la rejilla de Mono la confirma antes
                ' de DefaultValuesNeeded.
                Probabilidad.CodElementoColumn.DefaultValue = item.CodElemento
                Probabilidad.CodEscenarioColumn.DefaultValue = item.CodEscenario
                Probabilidad.TipoDatoColumn.DefaultValue = item.TipoDato + 1
                dwCalcProb.DataSource = Probabilidad
            Else
                grpCalcProb.Visible = False
            End If

            ' The filter uses element code and TipoDato only. The scenario still reaches new rows
            ' through the column default.
            NivelRiesgo.DefaultView.RowFilter = "CodElemento=" & item.CodElemento & " and TipoDato=" & item.TipoDato
            NivelRiesgo.CodElementoColumn.DefaultValue = item.CodElemento
            NivelRiesgo.CodEscenarioColumn.DefaultValue = item.CodEscenario
            NivelRiesgo.TipoDatoColumn.DefaultValue = item.TipoDato
            dwRiesgoEmbalse.DataSource = NivelRiesgo

        End If


    End Sub

    Private Sub dwRiesgoEmbalse_DefaultValuesNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dwRiesgoEmbalse.DefaultValuesNeeded
        ' This fills the key cells of the grid's new row from the current entry. It matches the
        ' column defaults, using the same values.
        If e.Row.IsNewRow AndAlso item IsNot Nothing Then

            e.Row.Cells("colRiesgoCodElemento").Value = item.CodElemento
            e.Row.Cells("colRiesgoCodEscenario").Value = item.CodEscenario
            e.Row.Cells("colRiesgoTipoDato").Value = item.TipoDato

        End If
    End Sub

    Private Sub dwCalcProb_DefaultValuesNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dwCalcProb.DefaultValuesNeeded
        If e.Row.IsNewRow AndAlso item IsNot Nothing Then

            e.Row.Cells("colProbCodElemento").Value = item.CodElemento
            e.Row.Cells("colProbcodEscenario").Value = item.CodEscenario
            ' The same plus-one offset as the probability filter keeps new rows visible under that
            ' filter.
            e.Row.Cells("colProbTipoDato").Value = item.TipoDato + 1

        End If
    End Sub

    Private Sub btnAceptar_Click(sender As System.Object, e As System.EventArgs) Handles btnAceptar.Click
        ' Both tables are written, including the one whose grid was hidden.
        _Modelo.AqtData.UpdateRKEstadisticas(NivelRiesgo)
        _Modelo.AqtData.UpdateRKEstadisticas(Probabilidad)

    End Sub

    ''' <summary>
    ''' A list box row: Nombre is what the list shows, and CodElemento, CodEscenario and TipoDato
    ''' become the filter and new-row key for the grids.
    ''' </summary>
    Public Class ListaElemento
        Public Property CodEscenario As Integer
        Public Property CodElemento As Integer
        Public Property Nombre As String
        Public Property TipoDato As Integer

    End Class

End Class
