' Presents a conduction element's data in a dialog and edits it there. On the SimGes/OptiGes side
' this covers monthly maximum and minimum flow, the flow cost indicator, the annual maximum volume
' and the operation rule. On the quality side it covers temperature, dissolved oxygen, arbitrary
' and diffuse contaminants and the hydraulic formula, while toxic data is handed straight to the
' embedded ConduccionToxicos control. Callers fill it through properties: EsOptiGes must be set
' before Conduccion, whose setter reads it to pick the flow grids, and several table setters bind
' row 0, so those tables need at least one row. Some radio-button choices are written back when
' the Conduccion and DatosGenerales getters run, others at once by their CheckedChanged handlers,
' and the curve buttons open the curve editor and keep combos and bound rows in step afterwards.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Conduccion1
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MinMes As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Minimo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SimGesConduccion1BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents tbToxicos As System.Windows.Forms.TabPage
    Friend WithEvents ConduccionToxicos1 As ConduccionToxicos
    Friend WithEvents SandDockManager1 As TD.SandDock.SandDockManager
    Friend WithEvents CoefHidraulLabel As System.Windows.Forms.Label
    Friend WithEvents AnchoExpHidraulLabel As System.Windows.Forms.Label
    Friend WithEvents PteSoCoefHidaulLabel As System.Windows.Forms.Label
    Friend WithEvents PteTrExpHidraulLabel As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label

#Region "Atributos"
    ''' <summary>
    ''' Read by the Conduccion setter to choose between the OptiGes and SimGes flow grids, so it
    ''' only has effect if assigned first.
    ''' </summary>
    Private _EsOptiGes As Boolean
    Private _EsGesCal As Boolean
    Private _Conduccion As AquaTool.Elementos.Conduccion
    'Indicador de si se ha utilizado la modelacion de la temperatura de los embalses
    Private mModelaTemp As Integer
    ''' <summary>
    ''' Holds the month-ordered table returned by general.OrdenarMesesDataset, not the table handed
    ''' to the setter, and that ordered table is what the getter returns.
    ''' </summary>
    Private m_CosteTramo As AQTData.AQTDataSet.TAuxMensualMedioDataTable
    Private m_DatosGenerales As AQTData.AQTDataSet.MC_DGConduccionesDataTable
    Private m_MCTemp As AQTData.AQTDataSet.MC_TemperaturaDataTable
    Private m_MCDCOxigeno As AQTData.AQTDataSet.DatosCalidadDataTable
    Private m_MCOxigeno As AQTData.AQTDataSet.MC_OxigenoDisueltoDataTable
    Private m_MCContaArbi As AQTData.AQTDataSet.MC_ContaminantesArbitrariosDataTable
    Private m_MCContaDifusa As AQTData.AQTDataSet.MC_ContaminacionDifusaDataTable
    Private _Contaminantes As AQTData.AQTDataSet.MCTX_DatosGeneralesDataTable

#End Region

#Region "Propiedades"

    ''' <summary>
    ''' Debe asignarse antes que Conduccion: decide a qué rejillas de caudal se enlazan los datos
    ''' mensuales (las de SimGes o las de la pestaña OptiGes).
    ''' </summary>
    Public Property EsOptiGes() As Boolean
        Get
            Return _EsOptiGes
        End Get
        Set(ByVal value As Boolean)
            _EsOptiGes = value
            ' Only the caption of the tdSimGes tab changes; the control and its contents stay the
            ' same.
            If _EsOptiGes Then
                tdSimGes.Text = "OptiGes"
            Else
                tdSimGes.Text = "SimGes"
            End If
        End Set
    End Property

    Public Property EsGesCal() As Boolean
        Get
            Return _EsGesCal
        End Get
        Set(ByVal value As Boolean)
            _EsGesCal = value
        End Set
    End Property

    ''' <summary>
    ''' La lectura copia en SimGes la acción de la regla de operación elegida con los botones de
    ''' radio (como Toma.ff); el coste y el volumen máximo anual los escriben sus manejadores.
    ''' </summary>
    Public Property Conduccion() As AquaTool.Elementos.Conduccion
        Get
            ' With no element assigned the getter returns Nothing and leaves the buttons alone;
            ' otherwise the checked rule button overwrites gtAccIndA on every read, with the Else
            ' branch covering rbCaudalMensual and the case where no button is checked.
            If _Conduccion IsNot Nothing Then
                If rbCaudalAnual.Checked Then
                    _Conduccion.SimGes.gtAccIndA = AquaTool.Elementos.Conduccion.SimGesConduccion.eAccionIndicador.Máximo_Anual
                ElseIf rbCaudalAnualMensual.Checked Then
                    _Conduccion.SimGes.gtAccIndA = AquaTool.Elementos.Conduccion.SimGesConduccion.eAccionIndicador.Máximo_Anual_y_Mensual
                ElseIf rbCaudalMinimoMensual.Checked Then
                    _Conduccion.SimGes.gtAccIndA = AquaTool.Elementos.Conduccion.SimGesConduccion.eAccionIndicador.Mínimo_Mensual
                Else
                    _Conduccion.SimGes.gtAccIndA = AquaTool.Elementos.Conduccion.SimGesConduccion.eAccionIndicador.Máximo_Mensual
                End If
            End If
            Return _Conduccion
        End Get
        Set(ByVal value As AquaTool.Elementos.Conduccion)
            ' The value must not be Nothing, because its SimGes is read on the next line without a
            ' check.
            _Conduccion = value
            Me.SimGesConduccion1BindingSource.DataSource = _Conduccion.SimGes

            ' ToMensualMedio rehace su lista en cada llamada, así que cada serie se enlaza a una
            ' sola rejilla: la de OptiGes o la de SimGes.
            If Me.EsOptiGes Then
                ' Turning off column generation keeps only the designer-defined columns, such as
                ' MinMes and Minimo, in the grid.
                dwOptCaudalMaximo.AutoGenerateColumns = False
                dwOptCaudalMaximo.DataSource = _Conduccion.SimGes.CaudalMaximo.ToMensualMedio
                dwOptCaudalMinimo.AutoGenerateColumns = False
                dwOptCaudalMinimo.DataSource = _Conduccion.SimGes.CaudalMinimo.ToMensualMedio
            Else
                dwCaudalMaximo.AutoGenerateColumns = False
                dwCaudalMaximo.DataSource = _Conduccion.SimGes.CaudalMaximo.ToMensualMedio
                dwCaudalMinimo.AutoGenerateColumns = False
                dwCaudalMinimo.DataSource = _Conduccion.SimGes.CaudalMinimo.ToMensualMedio
            End If

            ' Los dos grupos de coste (SimGes y OptiGes) muestran el mismo indicador.
            Select Case _Conduccion.SimGes.gtIndCosteFlujo
                ' Because _Conduccion is already assigned, checking these buttons fires their
                ' CheckedChanged handlers, which write the same indicator back to SimGes. For
                ' example Coste_Elección checks rbCoste3 and rbCosteUsuario, enabling
                ' txtgtCosteFlujo and dwCosteTramo.
                Case AquaTool.Elementos.Conduccion.SimGesConduccion.eCosteFlujo.Coste_Unidad
                    rbCoste2.Checked = True
                    rbCosteUnidad.Checked = True
                Case AquaTool.Elementos.Conduccion.SimGesConduccion.eCosteFlujo.Coste_Elección
                    rbCoste3.Checked = True
                    rbCosteUsuario.Checked = True
                ' Any indicator other than the two named, No_Coste included, shows as the no-cost
                ' buttons in both groups.
                Case Else
                    rbCoste1.Checked = True
                    rbNoCoste.Checked = True
            End Select
            ' Set explicitly because CheckedChanged does not fire when the button was already
            ' checked, so the handler would not adjust the controls in that case.
            txtgtCosteFlujo.Enabled = rbCoste3.Checked
            dwCosteTramo.Enabled = rbCosteUsuario.Checked

            ' Sin valor, el volumen máximo anual es ilimitado.
            If _Conduccion.SimGes.gtVMaxAnual.HasValue Then
                ' Checking rbLimitado keeps the stored volume, since its handler only clears the
                ' value when rbIlimitado is checked; with rbIlimitado the handler finds no value
                ' and skips the refresh.
                rbLimitado.Checked = True
            Else
                rbIlimitado.Checked = True
            End If
            txtVMaxAnual.Enabled = rbLimitado.Checked

            ' As in the getter, any value outside the three named cases shows as rbCaudalMensual,
            ' so a read followed by the getter turns it into Máximo_Mensual.
            Select Case _Conduccion.SimGes.gtAccIndA
                Case AquaTool.Elementos.Conduccion.SimGesConduccion.eAccionIndicador.Máximo_Anual
                    rbCaudalAnual.Checked = True
                Case AquaTool.Elementos.Conduccion.SimGesConduccion.eAccionIndicador.Máximo_Anual_y_Mensual
                    rbCaudalAnualMensual.Checked = True
                Case AquaTool.Elementos.Conduccion.SimGesConduccion.eAccionIndicador.Mínimo_Mensual
                    rbCaudalMinimoMensual.Checked = True
                Case Else
                    rbCaudalMensual.Checked = True
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Write-only: the indicator combo only receives its list here; the selected indicator is
    ''' written to SimGes in btnNuevo_Click.
    ''' </summary>
    Public WriteOnly Property ListaIndicadores() As AQTData.AQTDataSet.IndicAlarmaDataTable
        Set(ByVal value As AQTData.AQTDataSet.IndicAlarmaDataTable)
            cmbIndicadores.DataSource = value
        End Set
    End Property

    ''' <summary>
    ''' Coste del tramo por meses (OptiGes), ordenado por el año hidrológico como los volúmenes de
    ''' Embalse.
    ''' </summary>
    Public Property CosteTramo() As AQTData.AQTDataSet.TAuxMensualMedioDataTable
        Get
            Return m_CosteTramo
        End Get
        Set(ByVal value As AQTData.AQTDataSet.TAuxMensualMedioDataTable)
            ' The grid is bound to the reordered table, so edits land in that table, which is the
            ' one the getter returns.
            m_CosteTramo = general.OrdenarMesesDataset(value)
            dwCosteTramo.AutoGenerateColumns = False
            dwCosteTramo.DataSource = m_CosteTramo
        End Set
    End Property

    Public Property ModelaTemp() As Integer
        Get
            Return mModelaTemp
        End Get
        Set(ByVal value As Integer)
            mModelaTemp = value
            ' Por debajo de 2 se ocultan los controles del modelo 2 (los que llevan "M2" en el
            ' nombre) de la pestaña de temperatura.
            If mModelaTemp < 2 Then
                For Each dato As Control In tbTemperatura.Controls
                    If dato.Name.Contains("M2") Then
                        dato.Visible = False
                    End If
                Next
            End If
        End Set
    End Property

    Public Property MC_Temperatura() As AQTData.AQTDataSet.MC_TemperaturaDataTable
        Get
            Return m_MCTemp
        End Get
        Set(ByVal valor As AQTData.AQTDataSet.MC_TemperaturaDataTable)
            m_MCTemp = valor
            ' Binds the first row only, so the table needs at least one row or Rows(0) throws.
            MCTemperaturaEpiBindingSource.DataSource = m_MCTemp.Rows(0)
        End Set
    End Property

    ''' <summary>
    ''' La lectura pasa a la fila 0 el estado de los controles, como en Conduccion2 y 3.
    ''' </summary>
    Public Property DatosGenerales() As AQTData.AQTDataSet.MC_DGConduccionesDataTable
        Get
            ' Reverses the setter's mapping: rbSimu1 → 2, rbSimu2 → 0 and anything else → 1, and
            ' Manning → 1 and otherwise 2, all written on row 0 of the same table the setter
            ' received.
            m_DatosGenerales(0).SimulaContDifusa = chkSimula.Checked
            If rbSimu1.Checked Then
                m_DatosGenerales(0).seSimula = 2
            ElseIf rbSimu2.Checked Then
                m_DatosGenerales(0).seSimula = 0
            Else
                m_DatosGenerales(0).seSimula = 1
            End If
            If rbMetManning.Checked Then
                m_DatosGenerales(0).FormHidraul = 1
            Else
                m_DatosGenerales(0).FormHidraul = 2
            End If
            Return m_DatosGenerales
        End Get
        Set(ByVal valor As AQTData.AQTDataSet.MC_DGConduccionesDataTable)
            m_DatosGenerales = valor
            MC_DGConduccionesBindingSource.DataSource = m_DatosGenerales.Rows(0)
            chkSimula.Checked = m_DatosGenerales(0).SimulaContDifusa
            dwContDifusa.Visible = chkSimula.Checked
            ' A seSimula outside 0, 1 and 2 matches no case and leaves the simulation buttons as
            ' they were; the getter then writes whatever they show.
            Select Case m_DatosGenerales(0).seSimula
                Case 2
                    rbSimu1.Checked = True
                Case 0
                    rbSimu2.Checked = True
                Case 1
                    rbSimu3.Checked = True
            End Select
            ' A null FormHidraul or any value other than 2 shows Manning, so a stored 0 comes back
            ' as 1 from the getter.
            If m_DatosGenerales(0).IsFormHidraulNull OrElse m_DatosGenerales(0).FormHidraul <> 2 Then
                rbMetManning.Checked = True
            Else
                rbRelPotenciales.Checked = True
            End If
            ' CheckedChanged solo salta si cambia el estado: se llaman para ajustar las etiquetas.
            rbMetManning_CheckedChanged(New Object, New System.EventArgs)
            rbRelPotenciales_CheckedChanged(New Object, New System.EventArgs)
        End Set
    End Property

    Public Property MCDCOxigeno() As AQTData.AQTDataSet.DatosCalidadDataTable
        Get
            Return m_MCDCOxigeno
        End Get
        Set(ByVal valor As AQTData.AQTDataSet.DatosCalidadDataTable)
            m_MCDCOxigeno = valor
            dwOxigeno.AutoGenerateColumns = False
            dwOxigeno.DataSource = m_MCDCOxigeno
        End Set
    End Property

    Public Property MC_Oxigeno() As AQTData.AQTDataSet.MC_OxigenoDisueltoDataTable
        Get
            Return m_MCOxigeno
        End Get
        Set(ByVal valor As AQTData.AQTDataSet.MC_OxigenoDisueltoDataTable)
            m_MCOxigeno = valor
            ' Binds only row 0, like the temperature table; btnCurva_Click reads and writes the
            ' oxygen curve fields through this binding source.
            MCOxigenoDisueltoBindingSource.DataSource = m_MCOxigeno.Rows(0)
        End Set
    End Property

    Public Property MCContaArbitrarios() As AQTData.AQTDataSet.MC_ContaminantesArbitrariosDataTable
        Get
            Return m_MCContaArbi
        End Get
        Set(ByVal valor As AQTData.AQTDataSet.MC_ContaminantesArbitrariosDataTable)
            m_MCContaArbi = valor
            dwContaArbitrarios.AutoGenerateColumns = False
            dwContaArbitrarios.DataSource = m_MCContaArbi
        End Set
    End Property

    Public Property MCContaminacionDifusa() As AQTData.AQTDataSet.MC_ContaminacionDifusaDataTable
        Get
            Return m_MCContaDifusa
        End Get
        Set(ByVal valor As AQTData.AQTDataSet.MC_ContaminacionDifusaDataTable)
            m_MCContaDifusa = valor
            dwContDifusa.AutoGenerateColumns = False
            dwContDifusa.DataSource = m_MCContaDifusa
        End Set
    End Property

    Public WriteOnly Property Contaminantes() As AQTData.AQTDataSet.MCTX_DatosGeneralesDataTable
        Set(ByVal value As AQTData.AQTDataSet.MCTX_DatosGeneralesDataTable)
            _Contaminantes = value
            ' The table is forwarded to the toxics control; Solidos, Toxicos and ToxicosInicial
            ' below keep no copy here and pass straight through to that control.
            ConduccionToxicos1.Contaminantes = value
        End Set
    End Property

    Public Property Solidos() As AQTData.AQTDataSet.MCTX_SolidosSuspDataTable
        Get
            Return ConduccionToxicos1.Solidos
        End Get
        Set(ByVal value As AQTData.AQTDataSet.MCTX_SolidosSuspDataTable)
            ConduccionToxicos1.Solidos = value
        End Set
    End Property

    Public Property Toxicos() As AQTData.AQTDataSet.MCTX_ToxicosDataTable
        Get
            Return ConduccionToxicos1.Toxicos
        End Get
        Set(ByVal value As AQTData.AQTDataSet.MCTX_ToxicosDataTable)
            ConduccionToxicos1.Toxicos = value
        End Set
    End Property

    Public Property ToxicosInicial() As AQTData.AQTDataSet.MCTX_ConcentracionesDataTable
        Get
            Return ConduccionToxicos1.ToxicosInicial
        End Get
        Set(ByVal value As AQTData.AQTDataSet.MCTX_ConcentracionesDataTable)
            ConduccionToxicos1.ToxicosInicial = value
        End Set
    End Property

#End Region

#Region "Métodos"

    ''' <summary>
    ''' Llena los ocho desplegables de curvas de modulación.
    ''' </summary>
    Public Sub ListaCurvasModulacion()
        ' Each of the eight combos is given the result of its own call; any selection they held is
        ' lost, which is why btnCurva_Click saves selections before calling this.
        cmbVMFoto.DataSource = Main.AqtData.DameListaCurvasDeEscenario()
        cmbVMRadiacion.DataSource = Main.AqtData.DameListaCurvasDeEscenario()
        cmbTempEpi.DataSource = Main.AqtData.DameListaCurvasDeEscenario()
        cmbM2RadSolar.DataSource = Main.AqtData.DameListaCurvasDeEscenario()
        cmbM2HumRel.DataSource = Main.AqtData.DameListaCurvasDeEscenario()
        cmbM2Nubosidad.DataSource = Main.AqtData.DameListaCurvasDeEscenario()
        cmbM2TempAire.DataSource = Main.AqtData.DameListaCurvasDeEscenario()
        cmbM2VelViento.DataSource = Main.AqtData.DameListaCurvasDeEscenario()
    End Sub

#End Region

#Region "Eventos"

    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' The dialog result is set before closing so the caller can tell acceptance from cancel
        ' before reading the getters.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Conduccion1_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Try
            ' La columna 1 es la de valores; una rejilla vacía lanza y deja las demás sin tocar.
            Me.dwCaudalMaximo.CurrentCell = Me.dwCaudalMaximo.Item(1, 0)
            Me.dwCaudalMinimo.CurrentCell = Me.dwCaudalMinimo.Item(1, 0)
            Me.dwContDifusa.CurrentCell = Me.dwContDifusa.Item(1, 0)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Salta las celdas de solo lectura (la columna del mes) mientras la rejilla tiene el foco.
    ''' </summary>
    Private Sub dwGrid_CellEnter(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dwCaudalMaximo.CellEnter, dwCaudalMinimo.CellEnter, dwOxigeno.CellEnter, dwContaArbitrarios.CellEnter, dwContDifusa.CellEnter
        ' The sender is used late-bound as a DataGridView; And evaluates both sides. Each Tab
        ' moves to the next cell and fires CellEnter again, so focus keeps moving until it reaches
        ' a writable cell; cells entered while the grid lacks focus are left alone.
        If sender.Rows(e.RowIndex).Cells(e.ColumnIndex).ReadOnly And sender.Focused = True Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub dwCaudalMinimo_DataError(ByVal sender As Object, ByVal e As DataGridViewDataErrorEventArgs) Handles dwCaudalMinimo.DataError, dwCaudalMaximo.DataError, dwOxigeno.DataError, dwContaArbitrarios.DataError, dwContDifusa.DataError
        ' Solo los errores al confirmar la celda dan mensaje.
        If (e.Context And DataGridViewDataErrorContexts.Commit) = DataGridViewDataErrorContexts.Commit Then
            MsgBox(My.Resources.msgValorNoValido, MsgBoxStyle.Critical)
        End If
    End Sub

    Private Sub chkSimula_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSimula.CheckedChanged
        ' Same rule as the DatosGenerales setter: the diffuse contamination grid is only visible
        ' while its simulation is checked.
        dwContDifusa.Visible = chkSimula.Checked
    End Sub

    ''' <summary>
    ''' Indicador de coste del flujo (SimGes): sin coste, coste unidad o coste elegido, que es el
    ''' único que lleva valor.
    ''' </summary>
    Private Sub rbCoste_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbCoste1.CheckedChanged, rbCoste2.CheckedChanged, rbCoste3.CheckedChanged
        ' On a change the handler runs once for the button being unchecked and once for the one
        ' being checked, and only the checked one writes. It also returns before the element is
        ' assigned. The OptiGes group's buttons are not moved here and keep their state until
        ' Conduccion is set again.
        txtgtCosteFlujo.Enabled = rbCoste3.Checked
        If _Conduccion Is Nothing OrElse Not CType(sender, RadioButton).Checked Then Exit Sub
        If sender Is rbCoste2 Then
            _Conduccion.SimGes.gtIndCosteFlujo = AquaTool.Elementos.Conduccion.SimGesConduccion.eCosteFlujo.Coste_Unidad
        ElseIf sender Is rbCoste3 Then
            _Conduccion.SimGes.gtIndCosteFlujo = AquaTool.Elementos.Conduccion.SimGesConduccion.eCosteFlujo.Coste_Elección
        Else
            _Conduccion.SimGes.gtIndCosteFlujo = AquaTool.Elementos.Conduccion.SimGesConduccion.eCosteFlujo.No_Coste
        End If
    End Sub

    ''' <summary>
    ''' El mismo indicador en la pestaña OptiGes; el coste por meses del tramo solo se edita con
    ''' coste de usuario.
    ''' </summary>
    Private Sub rbCosteUsuario_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbNoCoste.CheckedChanged, rbCosteUnidad.CheckedChanged, rbCosteUsuario.CheckedChanged
        dwCosteTramo.Enabled = rbCosteUsuario.Checked
        ' Same pattern as rbCoste_CheckedChanged, writing the same gtIndCosteFlujo field from the
        ' OptiGes group, so whichever group changed last decides the stored indicator.
        If _Conduccion Is Nothing OrElse Not CType(sender, RadioButton).Checked Then Exit Sub
        If sender Is rbCosteUnidad Then
            _Conduccion.SimGes.gtIndCosteFlujo = AquaTool.Elementos.Conduccion.SimGesConduccion.eCosteFlujo.Coste_Unidad
        ElseIf sender Is rbCosteUsuario Then
            _Conduccion.SimGes.gtIndCosteFlujo = AquaTool.Elementos.Conduccion.SimGesConduccion.eCosteFlujo.Coste_Elección
        Else
            _Conduccion.SimGes.gtIndCosteFlujo = AquaTool.Elementos.Conduccion.SimGesConduccion.eCosteFlujo.No_Coste
        End If
    End Sub

    ''' <summary>
    ''' Volumen máximo anual: ilimitado lo deja sin valor; limitado deja escribirlo.
    ''' </summary>
    Private Sub rbLimitado_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbIlimitado.CheckedChanged, rbLimitado.CheckedChanged
        ' Choosing Limitado only enables the text box; the volume becomes whatever is typed
        ' through the binding.
        txtVMaxAnual.Enabled = rbLimitado.Checked
        If _Conduccion Is Nothing Then Exit Sub
        ' The value is cleared only if one exists, and ResetBindings(False) then refreshes the
        ' bound controls so txtVMaxAnual shows the empty value.
        If rbIlimitado.Checked AndAlso _Conduccion.SimGes.gtVMaxAnual.HasValue Then
            _Conduccion.SimGes.gtVMaxAnual = Nothing
            SimGesConduccion1BindingSource.ResetBindings(False)
        End If
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        ' Como CentralHidro: recarga los indicadores, elige el nuevo y lo escribe en SimGes.
        Dim cod As Integer = Main.MostrarIndicadores(True)
        cmbIndicadores.DataSource = Main.AqtData.DameListaIndicadores()
        cmbIndicadores.SelectedValue = cod
        _Conduccion.SimGes.gtIndAlarma = CInt(cmbIndicadores.SelectedValue)
    End Sub

    Private Sub txtOP_N1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOP_N1.TextChanged
        ' The typed text of the first level goes into the caption of level 2 through the lblNively
        ' format; for example entering 5 calls the format with "2" and "5". The two handlers below
        ' do the same for levels 3 and 4.
        lblNivel2.Text = String.Format(My.Resources.lblNively, "2", sender.text)
    End Sub

    Private Sub txtOP_N2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOP_N2.TextChanged
        lblNivel3.Text = String.Format(My.Resources.lblNively, "3", sender.text)
    End Sub

    Private Sub txtOP_N3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOP_N3.TextChanged
        lblNivel4.Text = String.Format(My.Resources.lblNively, "4", sender.text)
    End Sub

    ''' <summary>
    ''' Abre el editor de curvas en la curva del botón pulsado; al volver recarga los
    ''' desplegables, limpia las curvas borradas y aplica la curva asignada (como Conduccion3).
    ''' </summary>
    Private Sub btnCurva_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCurvaVMFoto.Click, btnCurvaVMRadiacion.Click, btnCurvaTempEpi.Click, btnM2RadSolar.Click, btnM2TempAire.Click, btnM2HumRel.Click, btnM2Nubosidad.Click, btnM2VelViento.Click
        ' Cada botón con su desplegable y el campo de la fila de temperatura u oxígeno.
        Dim combos As New Dictionary(Of String, ComboBox) From {
            {"btnCurvaVMRadiacion", cmbVMRadiacion}, {"btnCurvaVMFoto", cmbVMFoto}, {"btnCurvaTempEpi", cmbTempEpi},
            {"btnM2RadSolar", cmbM2RadSolar}, {"btnM2TempAire", cmbM2TempAire}, {"btnM2HumRel", cmbM2HumRel},
            {"btnM2Nubosidad", cmbM2Nubosidad}, {"btnM2VelViento", cmbM2VelViento}}
        ' Column names in the bound row: the two btnCurvaVM buttons map to oxygen-row fields and
        ' the other six to temperature-row fields, the same split the BindingSource choice below
        ' relies on.
        Dim campos As New Dictionary(Of String, String) From {
            {"btnCurvaVMRadiacion", "ncVariacRadAtm"}, {"btnCurvaVMFoto", "ncVariacFotop"}, {"btnCurvaTempEpi", "numeroCurva"},
            {"btnM2RadSolar", "ncHSW"}, {"btnM2TempAire", "ncTaire"}, {"btnM2HumRel", "ncHumRel"},
            {"btnM2Nubosidad", "ncNub"}, {"btnM2VelViento", "ncVelViento"}}
        ' Every button in the Handles list is a key in both dictionaries; a button with another
        ' name would throw on lookup.
        Dim boton As String = CType(sender, Control).Name

        ' Opens the editor on the curve currently selected for this button.
        CurvasModulacion.NumCurva = combos(boton).SelectedValue
        CurvasModulacion.ShowDialog()

        ' Las selecciones se guardan antes de recargar las listas, que las pierden.
        Dim seleccion As New Dictionary(Of String, Integer)
        For Each b As String In combos.Keys
            ' A combo with no selection is saved as 0, because CType of Nothing to Integer yields
            ' 0.
            seleccion.Add(b, CType(combos(b).SelectedValue, Integer))
        Next
        ListaCurvasModulacion()
        For Each b As String In combos.Keys
            combos(b).SelectedValue = seleccion(b)
        Next

        ' Lo que apuntaba a una curva borrada pasa a -1, en el desplegable y en la fila.
        For Each iCurva As Integer In CurvasModulacion.CurvasBorradas
            For Each b As String In combos.Keys
                Dim fuente As BindingSource = If(b.StartsWith("btnCurvaVM"), MCOxigenoDisueltoBindingSource, MCTemperaturaEpiBindingSource)
                ' Current is used late-bound; the field is compared only when the binding source
                ' has a current item.
                If fuente.Current IsNot Nothing AndAlso fuente.Current.item(campos(b)) = iCurva Then
                    combos(b).SelectedValue = -1
                    fuente.Current.item(campos(b)) = -1
                End If
            Next
        Next

        ' Sí = se asignó una curva en el editor; gana sobre el -1 de arriba.
        If CurvasModulacion.DialogResult = Windows.Forms.DialogResult.Yes Then
            Dim fuente As BindingSource = If(boton.StartsWith("btnCurvaVM"), MCOxigenoDisueltoBindingSource, MCTemperaturaEpiBindingSource)
            combos(boton).SelectedValue = CurvasModulacion.NumCurva
            fuente.Current.item(campos(boton)) = CurvasModulacion.NumCurva
        End If

        ' NumCurva, CurvasBorradas and DialogResult have all been read above, so the editor is
        ' disposed only after its results are used.
        CurvasModulacion.Dispose()
    End Sub

#End Region

#Region "Software de modelación de calidad"

    ''' <summary>
    ''' Etiquetas del método de Manning.
    ''' </summary>
    Private Sub rbMetManning_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbMetManning.CheckedChanged
        ' These four Manning labels share their place with the four relation-of-potentials labels;
        ' each handler toggles only its own group, so both run together to show one group and hide
        ' the other.
        CoefHidraulLabel.Visible = rbMetManning.Checked
        AnchoExpHidraulLabel.Visible = rbMetManning.Checked
        PteSoCoefHidaulLabel.Visible = rbMetManning.Checked
        PteTrExpHidraulLabel.Visible = rbMetManning.Checked
    End Sub

    ''' <summary>
    ''' Etiquetas de la relación de potenciales, en el sitio de las de Manning.
    ''' </summary>
    Private Sub rbRelPotenciales_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbRelPotenciales.CheckedChanged
        ' Mirrors rbMetManning_CheckedChanged for the other formula; the DatosGenerales setter
        ' calls both so the labels match even when no button state changed.
        Label6.Visible = rbRelPotenciales.Checked
        Label8.Visible = rbRelPotenciales.Checked
        Label9.Visible = rbRelPotenciales.Checked
        Label10.Visible = rbRelPotenciales.Checked
    End Sub

#End Region

End Class
