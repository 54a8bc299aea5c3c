' Holds the editing logic of a Windows Forms dialog for one reservoir element. Assigning the
' element through fb binds its name, its SimGes settings, the parent's lookup lists and its
' monthly and geometry tables to the controls, and repeats some of those bindings on a second set
' of controls when EsOptiGes is true. The remaining properties keep typed data tables for quality
' data and attach them to grids or binding sources, mostly through row 0. When the user picks a
' different aquifer, the actions combo is refilled. ListaCurvasModulacion fills the curve combos
' from the scenario data.
Imports AquaTool.Elementos
Partial Public Class Embalse
    Inherits System.Windows.Forms.Form

    Public Property fb() As AquaTool.Elementos.Embalse
        Get
            Return _Embalse
        End Get
        Set(ByVal _Fb As AquaTool.Elementos.Embalse)


            ' The element is stored before any binding is added. Setting a combo's DataSource can
            ' raise cmbAcuiferos_SelectedValueChanged, and that handler reads _Embalse.Parent.
            _Embalse = _Fb
            ' Each control's bindings are cleared before new ones are added. The setter may run
            ' again for another element, and adding a second "text" binding to the same control
            ' would throw.
            txtNombre.DataBindings.Clear()
            txtNombre.DataBindings.Add("text", _Embalse, "Nombre")
            txtaVInicial.DataBindings.Clear()
            txtaVInicial.DataBindings.Add("text", _Embalse.SimGes, "aVInicial")
            txtCoefA.DataBindings.Clear()
            txtCoefA.DataBindings.Add("text", _Embalse.SimGes, "pInfCoefA")
            txtCoefB.DataBindings.Clear()
            txtCoefB.DataBindings.Add("text", _Embalse.SimGes, "pInfCoefB")
            txtCoefC.DataBindings.Clear()
            txtCoefC.DataBindings.Add("text", _Embalse.SimGes, "pInfCoefC")
            txtgtNPrioridad.DataBindings.Clear()
            txtgtNPrioridad.DataBindings.Add("text", _Embalse.SimGes, "gtNPrioridad")
            txtpQMaxSueltas.DataBindings.Clear()
            txtpQMaxSueltas.DataBindings.Add("text", _Embalse.SimGes, "pQMaxSueltas")

            cmbAcuiferos.DataBindings.Clear()
            ' The SelectedValue binding is added before DataSource is set, so filling the list
            ' lets the bound Acuifero value pick the selected item.
            cmbAcuiferos.DataBindings.Add("SelectedValue", _Embalse.SimGes, "Acuifero")
            cmbAcuiferos.DataSource = _Embalse.Parent.ListaAcuiferos

            cmbAcciones.DataBindings.Clear()
            cmbAcciones.DataBindings.Add("SelectedValue", _Embalse.SimGes, "AccionElemental")
            ' ListarAccionesElementales must run before ListaAccionesParaAcuifero is read, because
            ' it rebuilds that list for the element's current aquifer.
            _Embalse.Parent.ListarAccionesElementales(_Embalse.SimGes.Acuifero)
            cmbAcciones.DataSource = _Embalse.Parent.ListaAccionesParaAcuifero

            cmbAportacion.DataBindings.Clear()
            cmbAportacion.DataBindings.Add("SelectedValue", _Embalse.SimGes, "CTApoHMA")

            cmbNudoVertidos.DataBindings.Clear()
            cmbNudoVertidos.DataBindings.Add("SelectedValue", _Embalse.SimGes, "pNvertidos")
            cmbNudoVertidos.DataSource = _Embalse.Parent.ListaNudosEmbalses


            ' Turning off AutoGenerateColumns keeps only the designer's columns. Only column 0 is
            ' remapped here (to Mes), and the other columns keep their designer DataPropertyName.
            dwVolumenMaximo.AutoGenerateColumns = False
            dwVolumenMaximo.Columns(0).DataPropertyName = "Mes"
            ' The grid shows whatever ToMensualMedio returns for the maximum-volume series, so
            ' edits reach the element only if that result is the live data.
            dwVolumenMaximo.DataSource = _Embalse.SimGes.VolumenMaximo.ToMensualMedio

            dwVolumenMinimo.AutoGenerateColumns = False
            dwVolumenMinimo.DataSource = _Embalse.SimGes.VolumenMinimo.ToMensualMedio

            dwVolumenObjetivo.AutoGenerateColumns = False
            dwVolumenObjetivo.DataSource = _Embalse.SimGes.VolumenObjetivo.ToMensualMedio

            dwCota.AutoGenerateColumns = False
            dwCota.Columns(0).DataPropertyName = "Cota"
            ' The Cota, Superficie and Volumen grids all use the same GeometriaEmbalse source.
            ' Each one remaps its first column to a different field of that source.
            dwCota.DataSource = _Embalse.SimGes.GeometriaEmbalse

            dwSuperficie.AutoGenerateColumns = False
            dwSuperficie.Columns(0).DataPropertyName = "Superficie"
            dwSuperficie.DataSource = _Embalse.SimGes.GeometriaEmbalse

            dwVolumen.AutoGenerateColumns = False
            dwVolumen.Columns(0).DataPropertyName = "Volumen"
            dwVolumen.DataSource = _Embalse.SimGes.GeometriaEmbalse

            dwTasaEvaporacion.AutoGenerateColumns = False
            dwTasaEvaporacion.Columns(0).DataPropertyName = "Mes"
            dwTasaEvaporacion.DataSource = _Embalse.SimGes.TasaEvaporacion.ToMensualMedio

            ' In this mode the same SimGes properties are bound a second time to the Opt controls,
            ' so the two sets of controls edit the same values.
            If Me.EsOptiGes = True Then
                txtOptCoefA.DataBindings.Clear()
                txtOptCoefA.DataBindings.Add("text", _Embalse.SimGes, "pInfCoefA")
                txtOptCoefB.DataBindings.Clear()
                txtOptCoefB.DataBindings.Add("text", _Embalse.SimGes, "pInfCoefB")
                txtOptCoefC.DataBindings.Clear()
                txtOptCoefC.DataBindings.Add("text", _Embalse.SimGes, "pInfCoefC")
                txtOptgtNPrioridad.DataBindings.Clear()
                txtOptgtNPrioridad.DataBindings.Add("text", _Embalse.SimGes, "gtNPrioridad")
                txtOptaVInicial.DataBindings.Clear()
                txtOptaVInicial.DataBindings.Add("text", _Embalse.SimGes, "aVInicial")

                dwOptVolumenMinimo.AutoGenerateColumns = False
                dwOptVolumenMinimo.DataSource = _Embalse.SimGes.VolumenMinimo.ToMensualMedio

                dwOptVolumenMaximo.AutoGenerateColumns = False
                dwOptVolumenMaximo.DataSource = _Embalse.SimGes.VolumenMaximo.ToMensualMedio

                dwOptSuperficie.AutoGenerateColumns = False
                dwOptSuperficie.DataSource = _Embalse.SimGes.GeometriaEmbalse

                dwOptVolumen.AutoGenerateColumns = False
                dwOptVolumen.DataSource = _Embalse.SimGes.GeometriaEmbalse

                dwOptTasaEvaporacion.AutoGenerateColumns = False
                dwOptTasaEvaporacion.DataSource = _Embalse.SimGes.TasaEvaporacion.ToMensualMedio
                OptCmbAcuiferos.DataBindings.Clear()
                OptCmbAcuiferos.DataBindings.Add("SelectedValue", _Embalse.SimGes, "Acuifero")
                OptCmbAcuiferos.DataSource = _Embalse.Parent.ListaAcuiferos
                OptCmbAcciones.DataBindings.Clear()
                OptCmbAcciones.DataBindings.Add("SelectedValue", _Embalse.SimGes, "AccionElemental")
                ' The actions list is rebuilt again here, after the main combo was filled, for the
                ' same aquifer value.
                _Embalse.Parent.ListarAccionesElementales(_Embalse.SimGes.Acuifero)
                OptCmbAcciones.DataSource = _Embalse.Parent.ListaAccionesParaAcuifero

            End If
        End Set
    End Property

    ''' <summary>
    ''' Only stores the flag. Nothing in this class reads it.
    ''' </summary>
    Public Property EsSimGes() As Boolean
        Get
            Return _EsSimGes
        End Get
        Set(ByVal b As Boolean)
            _EsSimGes = b
        End Set
    End Property
    ''' <summary>
    ''' Only stores the flag. Nothing in this class reads it.
    ''' </summary>
    Public Property EsGesCal() As Boolean
        Get
            Return _EsGesCal
        End Get
        Set(ByVal b As Boolean)
            _EsGesCal = b
        End Set
    End Property
    Public Property DatosGenerales() As AQTData.AQTDataSet.MC_DGEmbalsesDataTable
        Get
            ' Reading the property copies the checkbox state into row 0's SimulaFlujoSedimentos.
            ' The caller gets that change only by calling this getter, and the table must have at
            ' least one row.
            CType(m_DatosGenerales.Rows(0), AQTData.AQTDataSet.MC_DGEmbalsesRow).SimulaFlujoSedimentos = chkSimulaFlujo.Checked
            Return m_DatosGenerales
        End Get
        Set(ByVal Value As AQTData.AQTDataSet.MC_DGEmbalsesDataTable)
            m_DatosGenerales = Value
            ' The binding source is pointed at the first row alone, so only row 0 is edited, and
            ' an empty table throws here.
            MC_DGEmbalsesBindingSource.DataSource = m_DatosGenerales.Rows(0)
            ' Brings the checkbox and the visibility of the diffuse-flow grid in line with the
            ' stored flag. For example, a row with SimulaFlujoSedimentos = False unchecks the box
            ' and hides dwFlujo.
            If CType(m_DatosGenerales.Rows(0), AQTData.AQTDataSet.MC_DGEmbalsesRow).SimulaFlujoSedimentos = True Then
                chkSimulaFlujo.Checked = True
                dwFlujo.Visible = True
            Else
                chkSimulaFlujo.Checked = False
                dwFlujo.Visible = False
            End If
        End Set
    End Property
    Public Property MCDCOxigeno() As AQTData.AQTDataSet.DatosCalidadDataTable
        Get
            Return m_MCDCOxigeno
        End Get
        Set(ByVal Value As AQTData.AQTDataSet.DatosCalidadDataTable)
            m_MCDCOxigeno = Value
            dwOxigeno.AutoGenerateColumns = False
            ' The grid binds to the whole table, so every row of oxygen quality data is listed and
            ' editable.
            dwOxigeno.DataSource = m_MCDCOxigeno
        End Set
    End Property
    Public Property MC_Oxigeno() As AQTData.AQTDataSet.MC_OxigenoDisueltoDataTable
        Get
            Return m_MCOxigeno
        End Get
        Set(ByVal Value As AQTData.AQTDataSet.MC_OxigenoDisueltoDataTable)
            m_MCOxigeno = Value
            ' As with DatosGenerales, only row 0 is bound, which requires a non-empty table.
            MCOxigenoDisueltoBindingSource.DataSource = m_MCOxigeno.Rows(0)
        End Set
    End Property
    Public Property MCTemperaturaEpi() As AQTData.AQTDataSet.MC_TemperaturaDataTable
        Get
            Return m_MCTempEpi
        End Get
        Set(ByVal Value As AQTData.AQTDataSet.MC_TemperaturaDataTable)
            m_MCTempEpi = Value
            ' The epilimnion and hypolimnion use the same table type but separate tables and
            ' binding sources, so each layer edits its own row 0.
            MCTemperaturaEpiBindingSource.DataSource = m_MCTempEpi.Rows(0)
        End Set
    End Property
    Public Property MCTemperaturaHipo() As AQTData.AQTDataSet.MC_TemperaturaDataTable
        Get
            Return m_MCTempHipo
        End Get
        Set(ByVal Value As AQTData.AQTDataSet.MC_TemperaturaDataTable)
            m_MCTempHipo = Value
            MCTemperaturaHipoBindingSource.DataSource = m_MCTempHipo.Rows(0)
        End Set
    End Property
    Public Property MCContaArbitrarios() As AQTData.AQTDataSet.MC_ContaminantesArbitrariosDataTable
        Get
            Return m_MCContaArbi
        End Get
        Set(ByVal Value As AQTData.AQTDataSet.MC_ContaminantesArbitrariosDataTable)
            m_MCContaArbi = Value
            dwContaArbitrarios.AutoGenerateColumns = False
            ' Arbitrary contaminants are shown one row per record, using only the designer-defined
            ' columns.
            dwContaArbitrarios.DataSource = m_MCContaArbi

        End Set
    End Property
    Public Property MCCondIniciales() As AQTData.AQTDataSet.MC_CondInicialDataTable
        Get
            Return m_MCCondIniciales
        End Get
        Set(ByVal Value As AQTData.AQTDataSet.MC_CondInicialDataTable)
            m_MCCondIniciales = Value
            dwCondIniciales.AutoGenerateColumns = False
            ' Initial conditions bind the full table to their grid, with column generation turned
            ' off like the other grids.
            dwCondIniciales.DataSource = m_MCCondIniciales


        End Set
    End Property
    Public Property Contaminantes() As AQTData.AQTDataSet.MCDatosGeneralesContaminantesDataTable
        Get
            Return m_Contaminantes
        End Get
        Set(ByVal Value As AQTData.AQTDataSet.MCDatosGeneralesContaminantesDataTable)
            ' The table is only kept for the caller. No control in this class is bound to it.
            m_Contaminantes = Value

        End Set
    End Property
    Public Property MCContaminacionDifusa() As AQTData.AQTDataSet.MC_ContaminacionDifusaDataTable
        Get
            Return m_MCContaDifusa
        End Get
        Set(ByVal Value As AQTData.AQTDataSet.MC_ContaminacionDifusaDataTable)
            m_MCContaDifusa = Value

            ' dwFlujo is the grid whose visibility the DatosGenerales setter toggles, so this
            ' table is hidden unless the sediment-flow flag is set.
            dwFlujo.AutoGenerateColumns = False
            dwFlujo.DataSource = m_MCContaDifusa

        End Set
    End Property

    Public Sub ListaCurvasModulacion()

        ' Each of the fourteen modulation and meteorology combos is given the result of its own
        ' call to DameListaCurvasDeEscenario. No SelectedValue binding is set up here.
        cmbVMFoto.DataSource = Main.AqtData.DameListaCurvasDeEscenario
        cmbVMRadiacion.DataSource = Main.AqtData.DameListaCurvasDeEscenario
        cmbVMViento.DataSource = Main.AqtData.DameListaCurvasDeEscenario
        cmbTempEpi.DataSource = Main.AqtData.DameListaCurvasDeEscenario
        cmbTempHipo.DataSource = Main.AqtData.DameListaCurvasDeEscenario
        cmbM2RadSolar.DataSource = Main.AqtData.DameListaCurvasDeEscenario
        cmbM2HumRel.DataSource = Main.AqtData.DameListaCurvasDeEscenario
        cmbM2Nubosidad.DataSource = Main.AqtData.DameListaCurvasDeEscenario
        cmbM2TempAire.DataSource = Main.AqtData.DameListaCurvasDeEscenario
        cmbM2VelViento.DataSource = Main.AqtData.DameListaCurvasDeEscenario
        cmbDispersion.DataSource = Main.AqtData.DameListaCurvasDeEscenario
        cmbEntEpi.DataSource = Main.AqtData.DameListaCurvasDeEscenario
        cmbSalEpi.DataSource = Main.AqtData.DameListaCurvasDeEscenario
        cmbVarTermo.DataSource = Main.AqtData.DameListaCurvasDeEscenario

    End Sub

    ''' <summary>
    ''' One handler serves four grids, so the grid is taken from the sender argument rather than a
    ''' named field.
    ''' </summary>
    Private Sub dwGrid_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dwVolumenMaximo.CellEnter, dwTasaEvaporacion.CellEnter, dwOxigeno.CellEnter, dwContaArbitrarios.CellEnter
        ' sender is used late-bound as a DataGridView. The Focused test limits the skip to when
        ' the user is in the grid, so selection changes made in code don't send keystrokes.
        If sender.Rows(e.RowIndex).Cells(e.ColumnIndex).ReadOnly And (sender.Focused = True) Then
            ' Sending Tab moves the cursor past read-only cells. Several read-only cells in a row
            ' are passed over one by one, because each entry raises this event again.
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub cmbAcuiferos_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbAcuiferos.SelectedValueChanged
        ' Any exception raised while the actions list is rebuilt is caught and discarded, so the
        ' selection change carries on without showing an error.
        Try
            ' When no aquifer is selected, for example while the list is being rebound, -1 is
            ' passed in place of an id and the actions combo is still refilled.
            If cmbAcuiferos.SelectedValue Is Nothing Then
                _Embalse.Parent.ListarAccionesElementales(-1)
                cmbAcciones.DataSource = _Embalse.Parent.ListaAccionesParaAcuifero

                Exit Sub
            End If
            ' SelectedValue is converted to Integer, so the aquifer list's value member must hold
            ' numbers. The actions combo is then rebound to the freshly rebuilt list.
            _Embalse.Parent.ListarAccionesElementales(CType(cmbAcuiferos.SelectedValue, Integer))
            cmbAcciones.DataSource = _Embalse.Parent.ListaAccionesParaAcuifero

        Catch ex As Exception

        End Try
    End Sub


End Class
