''' <summary>
''' A form that edits the management settings of an intake element given through ff by binding its
''' SimGes object and monthly minimum-flow values to controls, and showing pollutant, treatment and
''' toxic concentration tables in grids. The caller assigns the lookup tables and the element, shows
''' the form and reads ff back after Accept returns OK. The annual or monthly flow rule lives in
''' radio buttons and is copied into SimGes only when ff is read. EsOptiGes hides the intake level
''' and operating-rule controls.
''' </summary>
Public Class Toma

    Private _EsOptiGes As Boolean
    Public Property EsOptiGes() As Boolean
        Get
            Return _EsOptiGes
        End Get
        Set(ByVal value As Boolean)
            _EsOptiGes = value
            ' In optimisation mode the intake level and operating-rule controls are hidden;
            ' setting it back to False shows them again.
            If _EsOptiGes Then
                lblCotaToma.Visible = False
                txtCotaToma.Visible = False
                grbReglaOperacion.Visible = False
            Else
                lblCotaToma.Visible = True
                txtCotaToma.Visible = True
                grbReglaOperacion.Visible = True
            End If
        End Set
    End Property

    Public WriteOnly Property ListaIndicadores() As AQTData.AQTDataSet.IndicAlarmaDataTable
        Set(value As AQTData.AQTDataSet.IndicAlarmaDataTable)
            cmbIndicadores.DataSource = value
        End Set
    End Property

    Public WriteOnly Property ListRetornos() As AQTData.AQTDataSet.TAuxEscElemDataTable
        Set(value As AQTData.AQTDataSet.TAuxEscElemDataTable)
            cmbRetornos.DataSource = value
        End Set
    End Property

    Private _Toma As AquaTool.Elementos.Toma
    Public Property ff() As AquaTool.Elementos.Toma
        Get
            ' The radio state is written into SimGes on every read, so ff must be read after the
            ' user has finished editing; any state other than Annual checked is stored as Mensual.
            If rbCaudalAnual.Checked Then
                _Toma.SimGes.gtQAnualMensual = AquaTool.Elementos.Toma.eReglaOperacionCaudal.Anual
            Else
                _Toma.SimGes.gtQAnualMensual = AquaTool.Elementos.Toma.eReglaOperacionCaudal.Mensual
            End If
            Return _Toma
        End Get
        Set(ByVal value As AquaTool.Elementos.Toma)
            _Toma = value
            ' The value must not be Nothing, since its SimGes and PuntaMensual are used at once.
            SimGesTomaBindingSource.DataSource = _Toma.SimGes
            dwCaudalMinimo.AutoGenerateColumns = False
            dwCaudalMinimo.DataSource = _Toma.SimGes.PuntaMensual.ToMensualMedio
            ' The radio buttons are set from the stored rule only when an alarm indicator is
            ' assigned (index above -1); otherwise they keep their current state, which the getter
            ' then writes back.
            If _Toma.SimGes.gtIndAlarma > -1 Then
                Select Case _Toma.SimGes.gtQAnualMensual
                    Case AquaTool.Elementos.Toma.eReglaOperacionCaudal.Mensual
                        rbCaudalMensual.Checked = True
                    Case AquaTool.Elementos.Toma.eReglaOperacionCaudal.Anual
                        rbCaudalAnual.Checked = True
                End Select
            End If
        End Set
    End Property

    Private _EsGesCal As Boolean
    Public Property EsGesCal() As Boolean
        Get
            Return _EsGesCal
        End Get
        Set(ByVal value As Boolean)
            _EsGesCal = value
        End Set
    End Property

    Private Sub dwGrid_CellEnter(ByVal sender As System.Object, _
                                ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
                                Handles dwCaudalMinimo.CellEnter

        ' Read-only cells are skipped by sending Tab, but only while the grid has focus, so cell
        ' changes made by code don't move the cursor.
        If sender.Rows(e.RowIndex).Cells(e.ColumnIndex).ReadOnly And sender.Focused = True Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If
    End Sub

    Private m_Contaminantes As AQTData.AQTDataSet.MCDatosGeneralesContaminantesDataTable

    Public Property Contaminantes() As AQTData.AQTDataSet.MCDatosGeneralesContaminantesDataTable
        Get
            Return m_Contaminantes
        End Get
        Set(ByVal Value As AQTData.AQTDataSet.MCDatosGeneralesContaminantesDataTable)
            m_Contaminantes = Value
        End Set
    End Property

    Private m_MCDepuracion As AQTData.AQTDataSet.MC_DepuracionDataTable
    Public Property MCDepuracion() As AQTData.AQTDataSet.MC_DepuracionDataTable
        Get
            Return m_MCDepuracion
        End Get
        Set(ByVal Value As AQTData.AQTDataSet.MC_DepuracionDataTable)
            m_MCDepuracion = Value

            dwMCDepuracion.AutoGenerateColumns = False
            MCDepuracionBindingSource.DataSource = m_MCDepuracion

        End Set
    End Property

    Private Sub dwGrid_DataError(ByVal sender As Object, _
            ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) _
            Handles dwCaudalMinimo.DataError, _
                dwMCDepuracion.DataError
        ' Only errors raised while committing an edited value show the message; errors in any
        ' other context are ignored without notice.
        If (e.Context And DataGridViewDataErrorContexts.Commit) <> 0 Then
            MsgBox(My.Resources.msgValorNoValido, MsgBoxStyle.Critical)
        End If
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Dim cod As Integer
        ' The indicator editor returns the code of the chosen indicator; the list is reloaded and
        ' stored on the parent so a newly created indicator is in the combo before it is selected.
        cod = Main.MostrarIndicadores(True)
        _Toma.Parent.ListaIndicadores = Main.AqtData.DameListaIndicadores
        cmbIndicadores.DataSource = _Toma.Parent.ListaIndicadores
        cmbIndicadores.SelectedValue = cod
        ' The combo's resulting selection, not cod itself, is what gets stored as the element's
        ' alarm indicator.
        _Toma.SimGes.gtIndAlarma = cmbIndicadores.SelectedValue
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' Setting DialogResult before Close lets the caller tell Accept from other ways of
        ' closing.
        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private _Toxicos As AQTData.AQTDataSet.MCTX_ConcentracionesDataTable

    Public Property Toxicos() As AQTData.AQTDataSet.MCTX_ConcentracionesDataTable
        Get
            Return _Toxicos
        End Get
        Set(ByVal value As AQTData.AQTDataSet.MCTX_ConcentracionesDataTable)
            _Toxicos = value
            dwToxicos.AutoGenerateColumns = False
            MCTXConcentracionesBindingSource.DataSource = _Toxicos
        End Set
    End Property

    Private Sub dwToxicos_DataError(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) _
        Handles dwToxicos.DataError
        ' Same rule as the other grids: only commit errors show the message.
        If (e.Context And DataGridViewDataErrorContexts.Commit) <> 0 Then
            MsgBox(My.Resources.msgValorNoValido, MsgBoxStyle.Critical)
        End If
    End Sub

End Class
