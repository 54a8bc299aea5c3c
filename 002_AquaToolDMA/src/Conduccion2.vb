' Edits the settings of one conduction element in a modal form: hydraulic formula, simulation
' mode, flow limits, temperature and oxygen curves, diffuse and arbitrary contaminants and
' infiltration to an aquifer. Callers fill the form through its properties, and most setters bind
' the given data to controls through first-row binding sources or grids. The DatosGenerales getter
' copies checkbox and radio-button state back into row 0, so changes reach that table only when it
' is read. Curve choices go through a shared curve dialog, and toxic and solids data pass straight
' through to the embedded ConduccionToxicos1 control.
Imports AQTData.AQTDataSet
Imports AquaTool.Elementos


Public Class Conduccion2
    ''' <summary>
    ''' Temperature modelling level. Values below 2 hide the temperature-tab controls whose names
    ''' contain "M2".
    ''' </summary>
    Private mModelaTemp As Integer
    Public Property ModelaTemp() As Integer
        Get
            Return mModelaTemp
        End Get
        Set(ByVal value As Integer)
            mModelaTemp = value
            ' The hide happens only when the value is below 2, and no branch makes those controls
            ' visible again, so they stay as the designer set them for values of 2 or more.
            If mModelaTemp < 2 Then
                For Each ctl As Control In tbTemperatura.Controls
                    If ctl.Name.Contains("M2") Then
                        ctl.Visible = False
                    End If
                Next
            End If
        End Set
    End Property
    ''' <summary>
    ''' General data for the conduction. Only row 0 is ever read or bound, so the table must hold at
    ''' least one row before either accessor runs.
    ''' </summary>
    Private m_DatosGenerales As MC_DGConduccionesDataTable
    Public Property DatosGenerales() As MC_DGConduccionesDataTable
        Get
            ' Radio-button and checkbox state is not data-bound, so the getter copies it into row
            ' 0 on every read. Reading the property therefore also saves the current UI choices.
            m_DatosGenerales.Item(0).SimulaContDifusa = chkSimula.Checked
            ' Mapping of seSimula: rbSimu1 gives 2, rbSimu2 gives 0, and any other state,
            ' including rbSimu3, gives 1. This is the reverse of the Select Case in the setter.
            If rbSimu1.Checked Then
                m_DatosGenerales.Item(0).seSimula = 2
            ElseIf rbSimu2.Checked Then
                m_DatosGenerales.Item(0).seSimula = 0
            Else
                m_DatosGenerales.Item(0).seSimula = 1
            End If
            ' FormHidraul is 1 for Manning and 2 for the other option, which matches the setter's
            ' mapping.
            If rbMetManning.Checked = True Then
                m_DatosGenerales.Item(0).FormHidraul = 1
            Else
                m_DatosGenerales.Item(0).FormHidraul = 2
            End If

            Return m_DatosGenerales
        End Get
        Set(ByVal value As MC_DGConduccionesDataTable)
            m_DatosGenerales = value
            ' The text fields bind to row 0 alone through the binding source, so the other rows of
            ' the table are never shown.
            MC_DGConduccionesBindingSource.DataSource = m_DatosGenerales.Rows(0)
            If m_DatosGenerales.Item(0).SimulaContDifusa = True Then
                chkSimula.Checked = True
                dwContDifusa.Visible = True
            Else
                chkSimula.Checked = False
                dwContDifusa.Visible = False
            End If
            ' Only 0, 1 and 2 are handled. Any other value leaves the three radio buttons in their
            ' previous state.
            Dim seSimu As Byte = m_DatosGenerales.Item(0).seSimula
            Select Case seSimu
                Case 2
                    rbSimu1.Checked = True
                    rbSimu2.Checked = False
                    rbSimu3.Checked = False
                Case 0
                    rbSimu1.Checked = False
                    rbSimu2.Checked = True
                    rbSimu3.Checked = False
                Case 1
                    rbSimu1.Checked = False
                    rbSimu2.Checked = False
                    rbSimu3.Checked = True
            End Select
            ' A null FormHidraul defaults to Manning. The getter then writes 1 back, so the null
            ' does not survive a round trip.
            If m_DatosGenerales.Item(0).IsFormHidraulNull = True Then
                rbMetManning.Checked = True
                rbRelPotenciales.Checked = False
            Else
                Select Case m_DatosGenerales.Item(0).FormHidraul
                    Case 1
                        rbMetManning.Checked = True
                        rbRelPotenciales.Checked = False
                    Case 2
                        rbMetManning.Checked = False
                        rbRelPotenciales.Checked = True
                End Select
            End If
            ' CheckedChanged fires only when Checked actually changes. Calling both handlers
            ' directly keeps the label visibility in step even when the loaded value equals the
            ' current selection.
            rbMetManning_CheckedChanged(New Object, New EventArgs)
            rbRelPotenciales_CheckedChanged(New Object, New EventArgs)
        End Set
    End Property
    ''' <summary>
    ''' Picks the tab caption: "OptiGes" when true, "SimGes" otherwise.
    ''' </summary>
    Private _EsOptiGes As Boolean
    Public Property EsOptiGes() As Boolean
        Get
            Return _EsOptiGes
        End Get
        Set(ByVal value As Boolean)
            _EsOptiGes = value
            If _EsOptiGes = True Then
                tdSimGes.Text = "OptiGes"
            Else
                tdSimGes.Text = "SimGes"
            End If
        End Set
    End Property
    ''' <summary>
    ''' Stored only; nothing in this form reads it.
    ''' </summary>
    Private _EsGesCal As Boolean
    Public Property EsGesCal() As Boolean
        Get
            Return _EsGesCal
        End Get
        Set(ByVal value As Boolean)
            _EsGesCal = value
        End Set
    End Property

    Private _Conduccion As AquaTool.Elementos.Conduccion
    Public Property Conduccion() As AquaTool.Elementos.Conduccion
        Get
            Return _Conduccion
        End Get
        Set(ByVal value As AquaTool.Elementos.Conduccion)
            ' Binds the element's SimGes object to the form's fields. The two flow grids show the
            ' monthly-average views of the minimum and maximum flow series, and only their
            ' designer-defined columns appear because column generation is turned off.
            _Conduccion = value
            SimGesConduccion2BindingSource.DataSource = _Conduccion.SimGes
            dwCaudalMinimo.AutoGenerateColumns = False
            dwCaudalMinimo.DataSource = _Conduccion.SimGes.CaudalMinimo.ToMensualMedio
            dwCaudalMaximo.AutoGenerateColumns = False
            dwCaudalMaximo.DataSource = _Conduccion.SimGes.CaudalMaximo.ToMensualMedio

            ' ListarAccionesElementales is called before ListaAccionesParaAcuifero is read,
            ' because that call fills the list for the element's current infiltration aquifer.
            cmbAcuiferos.DataSource = _Conduccion.Parent.ListaAcuiferos
            _Conduccion.Parent.ListarAccionesElementales(_Conduccion.SimGes.pCodAcuifInfilt)
            cmbAcciones.DataSource = _Conduccion.Parent.ListaAccionesParaAcuifero
        End Set
    End Property
    ''' <summary>
    ''' Fills each of the eight curve combos with the result of its own call for the scenario's
    ''' curve list. btnCurva_Click repeats this after the curve dialog closes.
    ''' </summary>
    Public Sub ListaCurvasModulacion()
        cmbVMFoto.DataSource = Main.AqtData.DameListaCurvasDeEscenario
        cmbVMRadiacion.DataSource = Main.AqtData.DameListaCurvasDeEscenario
        cmbTempEpi.DataSource = Main.AqtData.DameListaCurvasDeEscenario
        cmbM2RadSolar.DataSource = Main.AqtData.DameListaCurvasDeEscenario
        cmbM2HumRel.DataSource = Main.AqtData.DameListaCurvasDeEscenario
        cmbM2Nubosidad.DataSource = Main.AqtData.DameListaCurvasDeEscenario
        cmbM2TempAire.DataSource = Main.AqtData.DameListaCurvasDeEscenario
        cmbM2VelViento.DataSource = Main.AqtData.DameListaCurvasDeEscenario
    End Sub

    Private m_MCTemp As AQTData.AQTDataSet.MC_TemperaturaDataTable
    Public Property MC_Temperatura() As MC_TemperaturaDataTable
        Get
            Return m_MCTemp
        End Get
        Set(ByVal value As MC_TemperaturaDataTable)
            m_MCTemp = value
            ' Temperature fields bind to row 0 only. btnCurva_Click reads and writes curve numbers
            ' through this binding source's Current row.
            MCTemperaturaEpiBindingSource.DataSource = m_MCTemp.Rows(0)
        End Set
    End Property

    Private m_MCContaDifusa As AQTData.AQTDataSet.MC_ContaminacionDifusaDataTable
    Public Property MCContaminacionDifusa() As MC_ContaminacionDifusaDataTable
        Get
            Return m_MCContaDifusa
        End Get
        Set(ByVal value As MC_ContaminacionDifusaDataTable)
            m_MCContaDifusa = value
            dwContDifusa.AutoGenerateColumns = False
            dwContDifusa.DataSource = m_MCContaDifusa
        End Set
    End Property

    Private m_MCDCOxigeno As AQTData.AQTDataSet.DatosCalidadDataTable
    Public Property MCDCOxigeno() As DatosCalidadDataTable
        Get
            Return m_MCDCOxigeno
        End Get
        Set(ByVal value As DatosCalidadDataTable)
            m_MCDCOxigeno = value
            dwOxigeno.AutoGenerateColumns = False
            dwOxigeno.DataSource = m_MCDCOxigeno
        End Set
    End Property

    Private m_MCOxigeno As AQTData.AQTDataSet.MC_OxigenoDisueltoDataTable
    Public Property MC_Oxigeno() As AQTData.AQTDataSet.MC_OxigenoDisueltoDataTable
        Get
            Return m_MCOxigeno
        End Get
        Set(ByVal value As AQTData.AQTDataSet.MC_OxigenoDisueltoDataTable)
            m_MCOxigeno = value
            ' Oxygen fields bind to row 0 only. The two variation-curve numbers are written
            ' through Current in btnCurva_Click.
            MCOxigenoDisueltoBindingSource.DataSource = m_MCOxigeno.Rows(0)
        End Set
    End Property

    Private m_MCContaArbi As AQTData.AQTDataSet.MC_ContaminantesArbitrariosDataTable
    Public Property MCContaArbitrarios() As AQTData.AQTDataSet.MC_ContaminantesArbitrariosDataTable
        Get
            Return m_MCContaArbi
        End Get
        Set(ByVal value As AQTData.AQTDataSet.MC_ContaminantesArbitrariosDataTable)
            m_MCContaArbi = value
            dwContaArbitrarios.AutoGenerateColumns = False
            dwContaArbitrarios.DataSource = m_MCContaArbi
        End Set
    End Property
    ''' <summary>
    ''' Source of the elementary-action rows filtered by aquifer in
    ''' cmbAcuiferos_SelectedValueChanged. It must be set before an aquifer is chosen, or that
    ''' handler fails and its exception is ignored.
    ''' </summary>
    Private m_AccElem As AQTData.AQTDataSet.TAuxAccElemDataTable
    Public WriteOnly Property AccionesElementales() As AQTData.AQTDataSet.TAuxAccElemDataTable
        Set(ByVal value As AQTData.AQTDataSet.TAuxAccElemDataTable)
            m_AccElem = value
        End Set
    End Property
    ''' <summary>
    ''' When the user moves into a read-only cell, a TAB keystroke jumps to the next cell. The
    ''' Focused test stops cell changes made in code, such as in Conduccion_Shown, from sending
    ''' keystrokes.
    ''' </summary>
    Private Sub dwGrid_CellEnter(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dwOxigeno.CellEnter, dwContaArbitrarios.CellEnter, dwContDifusa.CellEnter, dwCaudalMinimo.CellEnter, dwCaudalMaximo.CellEnter
        ' sender is Object, so Rows and Focused are resolved late-bound at run time. Every grid
        ' listed in Handles supports them.
        If sender.Rows(e.RowIndex).cells(e.ColumnIndex).ReadOnly And sender.Focused = True Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub Conduccion_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        Try
            ' Starts each grid on column 1 of row 0. If a grid has no rows or too few columns, the
            ' indexer throws, the exception is dropped and the remaining grids are skipped.
            dwCaudalMaximo.CurrentCell = dwCaudalMaximo.Item(1, 0)
            dwCaudalMinimo.CurrentCell = dwCaudalMinimo.Item(1, 0)
            dwContDifusa.CurrentCell = dwContDifusa.Item(1, 0)
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' One handler serves all eight curve buttons. The sender's name selects which combo and which
    ''' data-row column it works on.
    ''' </summary>
    Private Sub btnCurva_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnCurvaTempEpi.Click, btnM2VelViento.Click, btnM2HumRel.Click, btnM2Nubosidad.Click, btnM2TempAire.Click, btnM2RadSolar.Click, btnCurvaVMRadiacion.Click, btnCurvaVMFoto.Click
        Dim listaId As Dictionary(Of String, Integer)
        ' Pre-selects the button's current curve in the dialog, so the dialog opens on the curve
        ' already chosen.
        Select Case CType(sender, Control).Name
            Case "btnCurvaVMRadiacion"
                CurvasModulacion.NumCurva = cmbVMRadiacion.SelectedValue
            Case "btnCurvaVMFoto"
                CurvasModulacion.NumCurva = cmbVMFoto.SelectedValue
            Case "btnCurvaTempEpi"
                CurvasModulacion.NumCurva = cmbTempEpi.SelectedValue
            Case "btnM2RadSolar"
                CurvasModulacion.NumCurva = cmbM2RadSolar.SelectedValue
            Case "btnM2TempAire"
                CurvasModulacion.NumCurva = cmbM2TempAire.SelectedValue
            Case "btnM2HumRel"
                CurvasModulacion.NumCurva = cmbM2HumRel.SelectedValue
            Case "btnM2Nubosidad"
                CurvasModulacion.NumCurva = cmbM2Nubosidad.SelectedValue
            Case "btnM2VelViento"
                CurvasModulacion.NumCurva = cmbM2VelViento.SelectedValue
        End Select
        ' Shown modally, so the steps below run only after the user closes the curve dialog, in
        ' which curves may have been added or deleted.
        CurvasModulacion.ShowDialog()
        ' Keeps every combo's selection before the lists are reloaded. Resetting DataSource would
        ' lose the selected values. The keys are the data-row column names the combos stand for.
        listaId = New Dictionary(Of String, Integer)
        listaId.Add("ncVariacRadAtm", cmbVMRadiacion.SelectedValue)
        listaId.Add("ncVariacFotop", cmbVMFoto.SelectedValue)
        listaId.Add("numeroCurva", cmbTempEpi.SelectedValue)
        listaId.Add("ncHSW", cmbM2RadSolar.SelectedValue)
        listaId.Add("ncTaire", cmbM2TempAire.SelectedValue)
        listaId.Add("ncHumRel", cmbM2HumRel.SelectedValue)
        listaId.Add("ncNub", cmbM2Nubosidad.SelectedValue)
        listaId.Add("ncVelViento", cmbM2VelViento.SelectedValue)
        ' Reloads the curve lists so curves created or removed in the dialog appear or disappear.
        cmbVMFoto.DataSource = Main.AqtData.DameListaCurvasDeEscenario
        cmbVMRadiacion.DataSource = Main.AqtData.DameListaCurvasDeEscenario
        cmbTempEpi.DataSource = Main.AqtData.DameListaCurvasDeEscenario
        cmbM2RadSolar.DataSource = Main.AqtData.DameListaCurvasDeEscenario
        cmbM2TempAire.DataSource = Main.AqtData.DameListaCurvasDeEscenario
        cmbM2HumRel.DataSource = Main.AqtData.DameListaCurvasDeEscenario
        cmbM2Nubosidad.DataSource = Main.AqtData.DameListaCurvasDeEscenario
        cmbM2VelViento.DataSource = Main.AqtData.DameListaCurvasDeEscenario
        ' Restores the kept selections. A value whose curve no longer exists is cleared by the
        ' loop that follows.
        cmbVMRadiacion.SelectedValue = listaId("ncVariacRadAtm")
        cmbVMFoto.SelectedValue = listaId("ncVariacFotop")
        cmbTempEpi.SelectedValue = listaId("numeroCurva")
        cmbM2RadSolar.SelectedValue = listaId("ncHSW")
        cmbM2TempAire.SelectedValue = listaId("ncTaire")
        cmbM2HumRel.SelectedValue = listaId("ncHumRel")
        cmbM2Nubosidad.SelectedValue = listaId("ncNub")
        cmbM2VelViento.SelectedValue = listaId("ncVelViento")
        ' For each curve deleted in the dialog, every field that still points to it is set to -1
        ' in both the combo and the bound row. All eight fields are checked, not just the one for
        ' the clicked button.
        For Each item As Integer In CurvasModulacion.CurvasBorradas
            If MCTemperaturaEpiBindingSource.Current("numeroCurva") = item Then
                cmbTempEpi.SelectedValue = -1
                MCTemperaturaEpiBindingSource.Current("numeroCurva") = -1
            End If
            If MCTemperaturaEpiBindingSource.Current("ncHSW") = item Then
                cmbM2RadSolar.SelectedValue = -1
                MCTemperaturaEpiBindingSource.Current("ncHSW") = -1
            End If
            If MCTemperaturaEpiBindingSource.Current("ncTaire") = item Then
                cmbM2TempAire.SelectedValue = -1
                MCTemperaturaEpiBindingSource.Current("ncTaire") = -1
            End If
            If MCTemperaturaEpiBindingSource.Current("ncHumRel") = item Then
                cmbM2HumRel.SelectedValue = -1
                MCTemperaturaEpiBindingSource.Current("ncHumRel") = -1
            End If
            If MCTemperaturaEpiBindingSource.Current("ncNub") = item Then
                cmbM2Nubosidad.SelectedValue = -1
                MCTemperaturaEpiBindingSource.Current("ncNub") = -1
            End If
            If MCTemperaturaEpiBindingSource.Current("ncVelViento") = item Then
                cmbM2VelViento.SelectedValue = -1
                MCTemperaturaEpiBindingSource.Current("ncVelViento") = -1
            End If
            If MCOxigenoDisueltoBindingSource.Current("ncVariacFotop") = item Then
                cmbVMFoto.SelectedValue = -1
                MCOxigenoDisueltoBindingSource.Current("ncVariacFotop") = -1
            End If
            If MCOxigenoDisueltoBindingSource.Current("ncVariacRadAtm") = item Then
                cmbVMRadiacion.SelectedValue = -1
                MCOxigenoDisueltoBindingSource.Current("ncVariacRadAtm") = -1
            End If
        Next
        ' Yes means the user picked a curve, which is then written to the clicked button's combo
        ' and row column. This runs after the deletion loop, so the picked curve wins. For
        ' example, with ncTaire set to 5, if the user on btnM2TempAire deletes curve 5 and picks
        ' 7, the loop first sets -1 and this step then sets 7.
        Select Case CurvasModulacion.DialogResult
            Case Windows.Forms.DialogResult.Yes
                Select Case CType(sender, Control).Name
                    Case "btnCurvaVMRadiacion"
                        cmbVMRadiacion.SelectedValue = CurvasModulacion.NumCurva
                        MCOxigenoDisueltoBindingSource.Current("ncVariacRadAtm") = CurvasModulacion.NumCurva
                    Case "btnCurvaVMFoto"
                        cmbVMFoto.SelectedValue = CurvasModulacion.NumCurva
                        MCOxigenoDisueltoBindingSource.Current("ncVariacFotop") = CurvasModulacion.NumCurva
                    Case "btnCurvaTempEpi"
                        cmbTempEpi.SelectedValue = CurvasModulacion.NumCurva
                        MCTemperaturaEpiBindingSource.Current("numeroCurva") = CurvasModulacion.NumCurva
                    Case "btnM2RadSolar"
                        cmbM2RadSolar.SelectedValue = CurvasModulacion.NumCurva
                        MCTemperaturaEpiBindingSource.Current("ncHSW") = CurvasModulacion.NumCurva
                    Case "btnM2TempAire"
                        cmbM2TempAire.SelectedValue = CurvasModulacion.NumCurva
                        MCTemperaturaEpiBindingSource.Current("ncTaire") = CurvasModulacion.NumCurva
                    Case "btnM2HumRel"
                        cmbM2HumRel.SelectedValue = CurvasModulacion.NumCurva
                        MCTemperaturaEpiBindingSource.Current("ncHumRel") = CurvasModulacion.NumCurva
                    Case "btnM2Nubosidad"
                        cmbM2Nubosidad.SelectedValue = CurvasModulacion.NumCurva
                        MCTemperaturaEpiBindingSource.Current("ncNub") = CurvasModulacion.NumCurva
                    Case "btnM2VelViento"
                        cmbM2VelViento.SelectedValue = CurvasModulacion.NumCurva
                        MCTemperaturaEpiBindingSource.Current("ncVelViento") = CurvasModulacion.NumCurva
                End Select
        End Select
        ' CurvasModulacion is the form's default instance. After Dispose, the next reference
        ' creates a fresh dialog, so each click starts with an empty CurvasBorradas.
        CurvasModulacion.Dispose()
    End Sub

    ''' <summary>
    ''' Keeps the diffuse-contamination grid visible only while simulation of it is checked,
    ''' matching what the DatosGenerales setter applies on load.
    ''' </summary>
    Private Sub chkSimula_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSimula.CheckedChanged
        If chkSimula.Checked Then
            dwContDifusa.Visible = True
        Else
            dwContDifusa.Visible = False
        End If
    End Sub

#Region "TRAMO PRIMERAS FUGAS DE AGUA"
    Private Sub dwCaudalMinimo_DataError(sender As Object, e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dwCaudalMinimo.DataError, dwCaudalMaximo.DataError, dwOxigeno.DataError, dwContaArbitrarios.DataError, dwContDifusa.DataError
        ' Handling DataError replaces the grid's built-in error dialog. A message appears only for
        ' commit errors, so errors that come up while formatting or displaying cells stay silent.
        If (e.Context And DataGridViewDataErrorContexts.Commit) <> 0 Then
            MsgBox(My.Resources.msgValorNoValido, MsgBoxStyle.Critical)
        End If
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' Sets OK before closing so a caller using ShowDialog can tell acceptance from other ways
        ' of closing. Bound data is not committed here.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Limits the elementary actions to those valid for the chosen aquifer. With no aquifer, only
    ''' rows with CodAcu=-1 remain; otherwise those rows plus the ones for the chosen aquifer code.
    ''' </summary>
    Private Sub cmbAcuiferos_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbAcuiferos.SelectedValueChanged
        Try
            If cmbAcuiferos.SelectedValue Is Nothing Then
                ' Select returns an array of matching DataRow objects, so ValueMember is set again
                ' each time the source changes.
                cmbAcciones.DataSource = m_AccElem.Select("CodAcu=-1")
                cmbAcciones.ValueMember = "CodAcElem"
                ' Bindings are cleared before being added again, because adding a second binding
                ' for the same property throws. The combo's SelectedValue stays tied to
                ' SimGes.pAccElemInfilt.
                cmbAcciones.DataBindings.Clear()
                cmbAcciones.DataBindings.Add("selectedvalue", _Conduccion.SimGes, "pAccElemInfilt")
            Else
                ' The aquifer code is concatenated into the filter text. A numeric SelectedValue
                ' gives, for example, "CodAcu=-1 or CodAcu=3".
                cmbAcciones.DataSource = m_AccElem.Select("CodAcu=-1 or CodAcu=" & cmbAcuiferos.SelectedValue)
                cmbAcciones.ValueMember = "CodAcElem"
                cmbAcciones.DataBindings.Clear()
                cmbAcciones.DataBindings.Add("selectedvalue", _Conduccion.SimGes, "pAccElemInfilt")
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "TRAMO DE CONTAMINACION"
    ''' <summary>
    ''' Pass-through to the embedded toxics control. It is write-only here because the form never
    ''' reads it back.
    ''' </summary>
    Public WriteOnly Property Contaminantes As MCTX_DatosGeneralesDataTable
        Set(ByVal value As MCTX_DatosGeneralesDataTable)
            ConduccionToxicos1.Contaminantes = value
        End Set
    End Property

    ''' <summary>
    ''' Solids, toxics and initial concentrations go straight to and from ConduccionToxicos1, so
    ''' this form keeps no copy of them.
    ''' </summary>
    Public Property Solidos As MCTX_SolidosSuspDataTable
        Get
            Return ConduccionToxicos1.Solidos
        End Get
        Set(value As MCTX_SolidosSuspDataTable)
            ConduccionToxicos1.Solidos = value
        End Set
    End Property

    Public Property Toxicos As MCTX_ToxicosDataTable
        Get
            Return ConduccionToxicos1.Toxicos
        End Get
        Set(value As MCTX_ToxicosDataTable)
            ConduccionToxicos1.Toxicos = value
        End Set
    End Property

    Public Property ToxicosInicial As MCTX_ConcentracionesDataTable
        Get
            Return ConduccionToxicos1.ToxicosInicial
        End Get
        Set(value As MCTX_ConcentracionesDataTable)
            ConduccionToxicos1.ToxicosInicial = value
        End Set
    End Property

    Private _Contaminantes As MCTX_DatosGeneralesDataTable

    ''' <summary>
    ''' Shows the Manning coefficient and exponent labels only while Manning is chosen. It is also
    ''' called directly from the DatosGenerales setter.
    ''' </summary>
    Private Sub rbMetManning_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbMetManning.CheckedChanged
        CoefHidraulLabel.Visible = rbMetManning.Checked
        AnchoExpHidraulLabel.Visible = rbMetManning.Checked
        PteSoCoefHidaulLabel.Visible = rbMetManning.Checked
        PteTrExpHidraulLabel.Visible = rbMetManning.Checked
    End Sub

    ''' <summary>
    ''' Shows Label9 to Label12 only while rbRelPotenciales is checked. The two radio buttons are
    ''' set as opposites, so only one set of labels is visible at a time.
    ''' </summary>
    Private Sub rbRelPotenciales_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbRelPotenciales.CheckedChanged
        Label9.Visible = rbRelPotenciales.Checked
        Label10.Visible = rbRelPotenciales.Checked
        Label11.Visible = rbRelPotenciales.Checked
        Label12.Visible = rbRelPotenciales.Checked
    End Sub


#End Region

End Class
