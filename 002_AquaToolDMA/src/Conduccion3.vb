' Edits one conduit element: its SimGes flow limits, its infiltration aquifer with that aquifer's
' actions and control parameters, its quality data and its toxics. The caller pushes data in
' through the property setters. Each setter binds a table, or its first row, to a grid or binding
' source and sets the matching radio buttons, checkboxes and visibility. The form edits those rows
' in place. The toxics properties only pass through to the embedded ConduccionToxicos1 control. On
' OK the caller reads DatosGenerales back, and its getter copies the radio and checkbox state into
' row 0 before returning.
Imports AquaTool.Elementos
Imports AquaTool.Elementos.Calidad

''' <summary>
''' Most getters only return the stored table. DatosGenerales is the only getter that writes control
''' state into its data before returning it.
''' </summary>
Public Class Conduccion3

#Region "Variables"

    ''' <summary>
    ''' Temperature model level. Values below 2 hide the M2 inputs; see the ModelaTemp setter.
    ''' </summary>
    Private mModelaTemp As Integer

    ''' <summary>
    ''' The temperature, general-data and oxygen tables are bound through their first row only. The
    ''' other tables here fill whole grids.
    ''' </summary>
    Private m_MCTemp As AQTData.AQTDataSet.MC_TemperaturaDataTable
    Private m_DatosGenerales As AQTData.AQTDataSet.MC_DGConduccionesDataTable
    Private m_MCDCOxigeno As AQTData.AQTDataSet.DatosCalidadDataTable
    Private m_MCOxigeno As AQTData.AQTDataSet.MC_OxigenoDisueltoDataTable
    Private m_MCContaArbi As AQTData.AQTDataSet.MC_ContaminantesArbitrariosDataTable
    Private m_MCContaDifusa As AQTData.AQTDataSet.MC_ContaminacionDifusaDataTable

    Private _EsOptiGes As Boolean
    Private _EsGesCal As Boolean
    Private _Conduccion As Conduccion

    Private _Contaminantes As AQTData.AQTDataSet.MCTX_DatosGeneralesDataTable

    Private _ParamControl

#End Region

#Region "Propiedades"

    Public Property ModelaTemp As Integer
        Get
            Return mModelaTemp
        End Get
        Set(ByVal value As Integer)
            mModelaTemp = value
            ' For values below 2, every direct child of tbTemperatura whose name contains "M2" is
            ' hidden. For example, 1 hides cmbM2RadSolar and btnM2RadSolar. A value of 2 or more
            ' changes nothing, so it doesn't re-show controls hidden by an earlier lower value.
            ' Controls nested deeper inside tbTemperatura are not visited, because Controls is not
            ' recursive.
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
            ' The table must have at least one row, or Rows(0) throws. The form edits that single
            ' row directly, through the binding source.
            MCTemperaturaEpiBindingSource.DataSource = m_MCTemp.Rows(0)
        End Set
    End Property

    Public Property DatosGenerales() As AQTData.AQTDataSet.MC_DGConduccionesDataTable
        Get
            ' Runs on every read, so the caller always gets the current control state rather than
            ' the state from when the table was set.
            m_DatosGenerales(0).SimulaContDifusa = chkSimula.Checked

            ' rbSimu1 maps to 2 and rbSimu2 maps to 0. Any other state, including no button
            ' checked, maps to 1; the setter below applies the reverse mapping.
            If rbSimu1.Checked = True Then
                m_DatosGenerales(0).seSimula = 2
            ElseIf rbSimu2.Checked = True Then
                m_DatosGenerales(0).seSimula = 0
            Else
                m_DatosGenerales(0).seSimula = 1
            End If

            ' Any state other than rbMetManning checked, including neither button checked, stores
            ' 2.
            If rbMetManning.Checked Then
                'Método de manning
                m_DatosGenerales(0).FormHidraul = 1
            Else
                'Relación de potenciales
                m_DatosGenerales(0).FormHidraul = 2
            End If


            Return m_DatosGenerales
        End Get
        Set(ByVal valor As AQTData.AQTDataSet.MC_DGConduccionesDataTable)
            m_DatosGenerales = valor
            ' Binds row 0 before setting the controls, so the bound fields show the new data when
            ' the radio buttons are set.
            MC_DGConduccionesBindingSource.DataSource = m_DatosGenerales.Rows(0)

            ' Keeps the diffuse-contamination grid visible only while the checkbox is ticked, the
            ' same rule chkSimula_CheckedChanged applies.
            If m_DatosGenerales(0).SimulaContDifusa Then
                chkSimula.Checked = True
                dwContDifusa.Visible = True

            Else
                chkSimula.Checked = False
                dwContDifusa.Visible = False
            End If

            ' A seSimula value outside 0 to 2 leaves all three radio buttons as they were. The
            ' getter would then write back whichever one is still checked.
            Select Case m_DatosGenerales(0).seSimula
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

            ' A null FormHidraul defaults to rbMetManning. A value other than 1 or 2 leaves both
            ' buttons unchanged.
            If m_DatosGenerales(0).IsFormHidraulNull Then
                rbMetManning.Checked = True
                rbRelPotenciales.Checked = False
            Else
                Select Case m_DatosGenerales(0).FormHidraul
                    Case 1
                        rbMetManning.Checked = True
                        rbRelPotenciales.Checked = False
                    Case 2
                        rbMetManning.Checked = False
                        rbRelPotenciales.Checked = True
                End Select

            End If

            ' Called directly because CheckedChanged does not fire when a button already had the
            ' state just assigned. Without these calls, the label visibility could disagree with
            ' the loaded data.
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
            ' Turned off before DataSource is assigned, so the grid keeps only its designer
            ' columns and adds none for the table's other columns.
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

    Public Property EsOptiGes As Boolean
        Get
            Return _EsOptiGes
        End Get
        Set(ByVal value As Boolean)
            _EsOptiGes = value
            ' Only changes the caption of tdSimGes. The stored flag is returned unchanged by the
            ' getter.
            If _EsOptiGes Then
                tdSimGes.Text = "OptiGes"
            Else
                tdSimGes.Text = "SimGes"
            End If
        End Set
    End Property

    Public Property EsGesCal As Boolean
        Get
            Return _EsGesCal
        End Get
        Set(ByVal value As Boolean)
            _EsGesCal = value
        End Set
    End Property

    Public Property Conduccion As Conduccion
        Get
            Return _Conduccion
        End Get
        Set(ByVal value As Conduccion)
            _Conduccion = value

            ' The order matters here: the SimGes bindings and flow grids come first, then the
            ' aquifer list, then the actions and parameters for the stored aquifer code.
            Me.SimGesConduccion3BindingSource.DataSource = _Conduccion.SimGes

            dwCaudalMinimo.AutoGenerateColumns = False
            Me.dwCaudalMinimo.DataSource = _Conduccion.SimGes.CaudalMinimo.ToMensualMedio

            dwCaudalMaximo.AutoGenerateColumns = False
            Me.dwCaudalMaximo.DataSource = _Conduccion.SimGes.CaudalMaximo.ToMensualMedio


            Dim tabla As New AQTData.AQTDataSet.TAuxEscElemDataTable
            ' Copies every aquifer entry except those with CodTipoElem 110 into a new table. The
            ' combo box therefore shows a filtered copy, not the parent's list.
            For Each fila In _Conduccion.Parent.ListaAcuiferos.Where(Function(o) o.CodTipoElem <> 110)
                tabla.ImportRow(fila)
            Next

            ' If the stored infiltration code is not in the filtered list, it is overwritten with
            ' -2 on SimGes itself. The change therefore persists in the element, not only in the
            ' combo box.
            If Not tabla.Any(Function(o) o.CodElemento = _Conduccion.SimGes.pCodAcuifInfilt) Then
                _Conduccion.SimGes.pCodAcuifInfilt = -2
            End If

            Me.cmbAcuiferos.DataSource = tabla

            ' The parent fills its lists for the stored code before the two combo boxes are bound
            ' to them.
            _Conduccion.Parent.ListarAccionesElementales(_Conduccion.SimGes.pCodAcuifInfilt)
            Me.cmbAcciones.DataSource = _Conduccion.Parent.ListaAccionesParaAcuifero

            _Conduccion.Parent.ListarParametrosControl(_Conduccion.SimGes.pCodAcuifInfilt)
            Me.cmbParamControl.DataSource = _Conduccion.Parent.ListaParametrosControl()

            ' Called once all three combo boxes are bound, so the action and parameter controls
            ' get their visibility for the current selection.
            cmbAcuiferos_SelectedValueChanged(New Object, New System.EventArgs)
        End Set
    End Property

    Public WriteOnly Property Contaminantes() As AQTData.AQTDataSet.MCTX_DatosGeneralesDataTable
        Set(ByVal value As AQTData.AQTDataSet.MCTX_DatosGeneralesDataTable)
            ' Forwarded straight to ConduccionToxicos1 and not kept in this class, which is why
            ' there is no getter.
            ConduccionToxicos1.Contaminantes = value
        End Set
    End Property

    Public Property Solidos() As AQTData.AQTDataSet.MCTX_SolidosSuspDataTable
        Get
            ' Solidos, Toxicos and ToxicosInicial all read and write through ConduccionToxicos1,
            ' which holds the actual state.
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
    ''' Each combo box is given the result of its own call rather than one shared list. In WinForms,
    ''' combo boxes bound to the same list object share one current position and would change
    ''' selection together.
    ''' </summary>
    Public Sub ListaCurvasModulacion()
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

    Private Sub dwGrid_CellEnter(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dwCaudalMaximo.CellEnter, dwCaudalMinimo.CellEnter, dwOxigeno.CellEnter, dwContaArbitrarios.CellEnter, dwContDifusa.CellEnter
        ' Skips read-only cells by sending TAB when one of them is entered. The Focused check
        ' limits this to grids with input focus, so programmatic CurrentCell changes in unfocused
        ' grids are left alone. sender is used late-bound.
        If sender.Rows(e.RowIndex).Cells(e.ColumnIndex).ReadOnly And sender.Focused = True Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub Conduccion1_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Try
            ' Starts each grid at column 1 of row 0. Any exception, such as a grid with no rows or
            ' fewer than two columns, is swallowed and the grid keeps its default cell.
            Me.dwCaudalMaximo.CurrentCell = Me.dwCaudalMaximo.Item(1, 0)
            Me.dwCaudalMinimo.CurrentCell = Me.dwCaudalMinimo.Item(1, 0)
            Me.dwContDifusa.CurrentCell = Me.dwContDifusa.Item(1, 0)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnCurva_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCurvaVMFoto.Click, btnCurvaVMRadiacion.Click, btnCurvaTempEpi.Click, btnM2RadSolar.Click, btnM2TempAire.Click, btnM2HumRel.Click, btnM2Nubosidad.Click, btnM2VelViento.Click
        ' The clicked button's name selects which combo box's curve number the dialog opens with.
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

        ' Modal. The dialog may add or delete curves, which is why every list is reloaded
        ' afterwards.
        CurvasModulacion.ShowDialog()


        ' Takes a snapshot of all eight selections before rebinding, because assigning a new
        ' DataSource resets the selection. An empty selection becomes 0 through CType. The keys
        ' match the bound column names used below.
        Dim DatosSeleccion As Dictionary(Of String, Integer)
        DatosSeleccion = New Dictionary(Of String, Integer)
        DatosSeleccion.Add("ncVariacRadAtm", CType(cmbVMRadiacion.SelectedValue, Integer))
        DatosSeleccion.Add("ncVariacFotop", CType(cmbVMFoto.SelectedValue, Integer))
        DatosSeleccion.Add("numeroCurva", CType(cmbTempEpi.SelectedValue, Integer))
        DatosSeleccion.Add("ncHSW", CType(cmbM2RadSolar.SelectedValue, Integer))
        DatosSeleccion.Add("ncTaire", CType(cmbM2TempAire.SelectedValue, Integer))
        DatosSeleccion.Add("ncHumRel", CType(cmbM2HumRel.SelectedValue, Integer))
        DatosSeleccion.Add("ncNub", CType(cmbM2Nubosidad.SelectedValue, Integer))
        DatosSeleccion.Add("ncVelViento", CType(cmbM2VelViento.SelectedValue, Integer))

        ' Reloads each list so that the combo boxes reflect curves the dialog created or deleted.
        cmbVMFoto.DataSource = Main.AqtData.DameListaCurvasDeEscenario()
        cmbVMRadiacion.DataSource = Main.AqtData.DameListaCurvasDeEscenario()
        cmbTempEpi.DataSource = Main.AqtData.DameListaCurvasDeEscenario()
        cmbM2RadSolar.DataSource = Main.AqtData.DameListaCurvasDeEscenario()
        cmbM2TempAire.DataSource = Main.AqtData.DameListaCurvasDeEscenario()
        cmbM2HumRel.DataSource = Main.AqtData.DameListaCurvasDeEscenario()
        cmbM2Nubosidad.DataSource = Main.AqtData.DameListaCurvasDeEscenario()
        cmbM2VelViento.DataSource = Main.AqtData.DameListaCurvasDeEscenario()

        'Situo las selecciones como estaban
        cmbVMRadiacion.SelectedValue = DatosSeleccion("ncVariacRadAtm")
        cmbVMFoto.SelectedValue = DatosSeleccion("ncVariacFotop")
        cmbTempEpi.SelectedValue = DatosSeleccion("numeroCurva")
        cmbM2RadSolar.SelectedValue = DatosSeleccion("ncHSW")
        cmbM2TempAire.SelectedValue = DatosSeleccion("ncTaire")
        cmbM2HumRel.SelectedValue = DatosSeleccion("ncHumRel")
        cmbM2Nubosidad.SelectedValue = DatosSeleccion("ncNub")
        cmbM2VelViento.SelectedValue = DatosSeleccion("ncVelViento")


        Dim iCurva As Integer
        ' Any reference to a deleted curve is set to -1 in both the combo box and the bound row.
        ' For example, if CurvasBorradas holds 5 and ncTaire is 5, then cmbM2TempAire and ncTaire
        ' become -1 and the other fields are untouched. Current is late-bound and indexed by
        ' column name.
        For Each iCurva In CurvasModulacion.CurvasBorradas
            If Me.MCTemperaturaEpiBindingSource.Current.item("numeroCurva") = iCurva Then
                Me.cmbTempEpi.SelectedValue = -1
                MCTemperaturaEpiBindingSource.Current.item("numeroCurva") = -1
            End If
            If Me.MCTemperaturaEpiBindingSource.Current.item("ncHSW") = iCurva Then
                Me.cmbM2RadSolar.SelectedValue = -1
                MCTemperaturaEpiBindingSource.Current.item("ncHSW") = -1
            End If
            If Me.MCTemperaturaEpiBindingSource.Current.item("ncTaire") = iCurva Then
                Me.cmbM2TempAire.SelectedValue = -1
                MCTemperaturaEpiBindingSource.Current.item("ncTaire") = -1
            End If
            If Me.MCTemperaturaEpiBindingSource.Current.item("ncHumRel") = iCurva Then
                Me.cmbM2HumRel.SelectedValue = -1
                MCTemperaturaEpiBindingSource.Current.item("ncHumRel") = -1
            End If
            If Me.MCTemperaturaEpiBindingSource.Current.item("ncNub") = iCurva Then
                Me.cmbM2Nubosidad.SelectedValue = -1
                MCTemperaturaEpiBindingSource.Current.item("ncNub") = -1
            End If
            If Me.MCTemperaturaEpiBindingSource.Current.item("ncVelViento") = iCurva Then
                Me.cmbM2VelViento.SelectedValue = -1
                MCTemperaturaEpiBindingSource.Current.item("ncVelViento") = -1
            End If

            If Me.MCOxigenoDisueltoBindingSource.Current.item("ncVariacFotop") = iCurva Then
                Me.cmbVMFoto.SelectedValue = -1
                MCOxigenoDisueltoBindingSource.Current.item("ncVariacFotop") = -1
            End If
            If Me.MCOxigenoDisueltoBindingSource.Current.item("ncVariacRadAtm") = iCurva Then
                Me.cmbVMRadiacion.SelectedValue = -1
                MCOxigenoDisueltoBindingSource.Current.item("ncVariacRadAtm") = -1
            End If
        Next

        ' Only a Yes result applies the dialog's chosen curve, and only to the field of the
        ' clicked button. Because this runs after the deletion pass above, a curve chosen here
        ' replaces any -1 just set. Any other result keeps the restored selections.
        Select Case CurvasModulacion.DialogResult
            Case Windows.Forms.DialogResult.Yes
                Select Case CType(sender, Control).Name
                    Case "btnCurvaVMRadiacion"
                        cmbVMRadiacion.SelectedValue = CurvasModulacion.NumCurva
                        MCOxigenoDisueltoBindingSource.Current.item("ncVariacRadAtm") = CurvasModulacion.NumCurva
                    Case "btnCurvaVMFoto"
                        cmbVMFoto.SelectedValue = CurvasModulacion.NumCurva
                        MCOxigenoDisueltoBindingSource.Current.item("ncVariacFotop") = CurvasModulacion.NumCurva
                    Case "btnCurvaTempEpi"
                        cmbTempEpi.SelectedValue = CurvasModulacion.NumCurva
                        MCTemperaturaEpiBindingSource.Current.item("numeroCurva") = CurvasModulacion.NumCurva
                    Case "btnM2RadSolar"
                        cmbM2RadSolar.SelectedValue = CurvasModulacion.NumCurva
                        MCTemperaturaEpiBindingSource.Current.item("ncHSW") = CurvasModulacion.NumCurva
                    Case "btnM2TempAire"
                        cmbM2TempAire.SelectedValue = CurvasModulacion.NumCurva
                        MCTemperaturaEpiBindingSource.Current.item("ncTaire") = CurvasModulacion.NumCurva
                    Case "btnM2HumRel"
                        cmbM2HumRel.SelectedValue = CurvasModulacion.NumCurva
                        MCTemperaturaEpiBindingSource.Current.item("ncHumRel") = CurvasModulacion.NumCurva
                    Case "btnM2Nubosidad"
                        cmbM2Nubosidad.SelectedValue = CurvasModulacion.NumCurva
                        MCTemperaturaEpiBindingSource.Current.item("ncNub") = CurvasModulacion.NumCurva
                    Case "btnM2VelViento"
                        cmbM2VelViento.SelectedValue = CurvasModulacion.NumCurva
                        MCTemperaturaEpiBindingSource.Current.item("ncVelViento") = CurvasModulacion.NumCurva
                End Select
        End Select

        ' Runs last because NumCurva, CurvasBorradas and DialogResult are all read from the dialog
        ' above.
        CurvasModulacion.Dispose()
    End Sub

    Private Sub chkSimula_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSimula.CheckedChanged
        ' Only toggles visibility. The flag reaches the data when the DatosGenerales getter reads
        ' chkSimula.
        If chkSimula.Checked Then
            dwContDifusa.Visible = True
        Else
            dwContDifusa.Visible = False
        End If
    End Sub

    Private Sub cmbAcuiferos_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbAcuiferos.SelectedValueChanged
        ' Does nothing until Conduccion is set, because binding a DataSource can raise this event
        ' earlier. Any exception inside is swallowed and the controls keep their previous state.
        If _Conduccion IsNot Nothing Then
            Try
                ' With no selection, the combo box is rebound to the parent's unfiltered
                ' ListaAcuiferos, which includes type 110. The actions and parameters are reloaded
                ' for the stored SimGes code, and the actions controls are hidden.
                If Me.cmbAcuiferos.SelectedValue Is Nothing Then
                    Dim tabla As DataTable
                    tabla = Me._Conduccion.Parent.ListaAcuiferos
                    Me.cmbAcuiferos.DataSource = tabla
                    Me._Conduccion.Parent.ListarAccionesElementales(_Conduccion.SimGes.pCodAcuifInfilt)
                    Me.cmbAcciones.DataSource = _Conduccion.Parent.ListaAccionesParaAcuifero

                    Me._Conduccion.Parent.ListarParametrosControl(_Conduccion.SimGes.pCodAcuifInfilt)
                    Me.cmbParamControl.DataSource = _Conduccion.Parent.ListaParametrosControl

                    lblAcciones.Visible = False
                    cmbAcciones.Visible = False

                Else
                    ' SelectedItem is a DataRowView over the TAuxEscElem table built in the
                    ' Conduccion setter.
                    Dim filaElem As AQTData.AQTDataSet.TAuxEscElemRow = CType(Me.cmbAcuiferos.SelectedItem, DataRowView).Row

                    Dim tipoElem As Integer
                    ' Codes of 0 or below, such as the -2 set by the Conduccion setter, are not
                    ' looked up in the model. They give type 0, which hides both the actions and
                    ' the parameter controls.
                    If filaElem.CodElemento > 0 Then
                        tipoElem = Main.Modelo.ElementosDelModelo(filaElem.CodElemento).CodTipoElemento
                    Else
                        tipoElem = 0
                    End If

                    ' Lists are reloaded for the code of the selected row, not for the stored
                    ' SimGes code.
                    Me._Conduccion.Parent.ListarAccionesElementales(filaElem.CodElemento)
                    Me.cmbAcciones.DataSource = _Conduccion.Parent.ListaAccionesParaAcuifero

                    Me._Conduccion.Parent.ListarParametrosControl(filaElem.CodElemento)
                    Me.cmbParamControl.DataSource = _Conduccion.Parent.ListaParametrosParaAcuifero

                    ' The actions controls are shown only for types 115, 116 and 117.
                    Select Case tipoElem
                        Case 115, 116, 117
                            lblAcciones.Visible = True
                            cmbAcciones.Visible = True
                        Case Else
                            lblAcciones.Visible = False
                            cmbAcciones.Visible = False
                    End Select

                    ' The parameter controls are shown only for types 114, 116 and 117. For
                    ' example, type 114 shows parameters but not actions, while type 116 shows
                    ' both.
                    Select Case tipoElem
                        Case 114, 116, 117
                            Label5.Visible = True
                            cmbParamControl.Visible = True
                        Case Else
                            Label5.Visible = False
                            cmbParamControl.Visible = False
                    End Select
                End If
            Catch ex As Exception

            End Try
        End If

    End Sub

    Private Sub dwCaudalMinimo_DataError(ByVal sender As Object, ByVal e As DataGridViewDataErrorEventArgs) Handles dwCaudalMinimo.DataError, dwCaudalMaximo.DataError, dwOxigeno.DataError, dwContaArbitrarios.DataError, dwContDifusa.DataError
        ' Only errors whose context includes Commit show a message. Errors in other contexts, such
        ' as formatting, are absorbed silently because this handler is attached.
        If (e.Context And DataGridViewDataErrorContexts.Commit) = DataGridViewDataErrorContexts.Commit Then
            MsgBox(My.Resources.msgValorNoValido, MsgBoxStyle.Critical)
        End If
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' Closes without validating or saving. The caller reads the edited tables back through the
        ' properties, and the DatosGenerales getter copies the control state at that point.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

#End Region

#Region "Software de modelación de calidad"

    Private Sub rbMetManning_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbMetManning.CheckedChanged
        ' Shows the four Manning coefficient labels only while rbMetManning is checked. The
        ' DatosGenerales setter also calls this directly after loading.
        CoefHidraulLabel.Visible = rbMetManning.Checked
        AnchoExpHidraulLabel.Visible = rbMetManning.Checked
        PteSoCoefHidaulLabel.Visible = rbMetManning.Checked
        PteTrExpHidraulLabel.Visible = rbMetManning.Checked
    End Sub

    Private Sub rbRelPotenciales_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbRelPotenciales.CheckedChanged
        ' Shows the four potential-relation labels only while rbRelPotenciales is checked, the
        ' counterpart of the handler above.
        Label6.Visible = rbRelPotenciales.Checked
        Label8.Visible = rbRelPotenciales.Checked
        Label9.Visible = rbRelPotenciales.Checked
        Label10.Visible = rbRelPotenciales.Checked
    End Sub

#End Region
End Class
