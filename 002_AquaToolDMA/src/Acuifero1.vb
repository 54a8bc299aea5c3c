' Edits one aquifer element in a dialog. Setting Acuifero binds the element's SimGes data, asks
' the element's parent to list control parameters for its code, and fills the parameter combo.
' Initial-condition and toxic-concentration tables come in through properties and are bound to
' grids with only their designed columns. New initial-condition rows take their origin and
' scenario from the current aquifer, so Acuifero must be set before the user adds rows. Accept
' closes the dialog with an OK result.
Imports AquaTool.Elementos
Imports AQTData

Public Class Acuifero1
    Private _Acuifero As AquaTool.Elementos.Acuifero1

    Public Property Acuifero() As AquaTool.Elementos.Acuifero1
        Get
            Return _Acuifero
        End Get
        Set(ByVal value As AquaTool.Elementos.Acuifero1)
            _Acuifero = value
            SimGesAcuifero1BindingSource.DataSource = _Acuifero.SimGes
            ' The listing call runs before the combo reads ListaParametrosParaAcuifero, so the
            ' combo binds whatever the parent holds after listing for this CodElemento.
            _Acuifero.Parent.ListarParametrosControl(_Acuifero.CodElemento)
            cmbParamControl.DataSource = _Acuifero.Parent.ListaParametrosParaAcuifero
        End Set
    End Property

    Private _EsOptiGes As Boolean
    Public Property EsOptiGes As Boolean
        Get
            Return _EsOptiGes
        End Get
        Set(ByVal value As Boolean)
            _EsOptiGes = value
            ' The same SimGes binding is shown under either tab caption; only the label changes
            ' with the mode.
            If (_EsOptiGes = True) Then
                tdSimges.Text = "Optiges"
            Else
                tdSimges.Text = "SimGes"
            End If
        End Set
    End Property

    Private _EsGesCal As Boolean
    Public Property EsGesCal As Boolean
        Get
            Return _EsGesCal
        End Get
        Set(ByVal value As Boolean)
            _EsGesCal = value
        End Set
    End Property


    Private Sub cmbParamControl_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbParamControl.SelectedIndexChanged
        ' A selected value of 0 or below disables the threshold box, while a value such as 3
        ' enables it.
        If CType(sender, ComboBox).SelectedValue <= 0 Then
            Me.txtgtValUmbPC.Enabled = False
        Else
            Me.txtgtValUmbPC.Enabled = True
        End If
    End Sub

    Public Property MCCondIniciales() As AQTDataSet.MC_CondInicialDataTable
        Get
            Return Me.dwCondIniciales.DataSource
        End Get
        Set(ByVal value As AQTDataSet.MC_CondInicialDataTable)
            Me.dwCondIniciales.AutoGenerateColumns = False
            Me.dwCondIniciales.DataSource = value
        End Set
    End Property


    Private Sub dwCaudalMinimo_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dwCondIniciales.DataError
        ' Context is a flag set, so the And keeps only errors raised while committing a cell.
        ' Errors in other contexts show no message, because handling the event stops the grid's
        ' default error dialog.
        If e.Context And DataGridViewDataErrorContexts.Commit Then
            MsgBox(My.Resources.msgValorNoValido, MsgBoxStyle.Critical)

        End If
    End Sub

    Private Sub dwCondIniciales_DefaultValuesNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dwCondIniciales.DefaultValuesNeeded
        If e.Row.IsNewRow Then
            ' A new row starts with a head value of 0 and is tied to the current element and
            ' scenario. This reads _Acuifero, so it fails if Acuifero was never set.
            e.Row.Cells("cargaHipo").Value = 0
            e.Row.Cells("codOrigen").Value = _Acuifero.CodElemento
            e.Row.Cells("codEscenario").Value = _Acuifero.CodEscenario
        End If
    End Sub

    Private m_Contaminantes As AQTData.AQTDataSet.MCDatosGeneralesContaminantesDataTable

    Public WriteOnly Property Contaminantes() As AQTData.AQTDataSet.MCDatosGeneralesContaminantesDataTable
        Set(value As AQTData.AQTDataSet.MCDatosGeneralesContaminantesDataTable)
            m_Contaminantes = value
        End Set
    End Property

    Private _Toxicos As AQTData.AQTDataSet.MCTX_ConcentracionesDataTable

    Public Property Toxicos() As AQTData.AQTDataSet.MCTX_ConcentracionesDataTable
        Get
            Return _Toxicos
        End Get
        Set(value As AQTData.AQTDataSet.MCTX_ConcentracionesDataTable)
            _Toxicos = value
            Me.dwToxicos.AutoGenerateColumns = False
            ' The grid is fed through the binding source, not assigned directly like the
            ' conditions grid.
            Me.MCTXConcentracionesBindingSource.DataSource = _Toxicos
        End Set
    End Property

    Private Sub dwToxicos_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dwToxicos.DataError
        If e.Context And DataGridViewDataErrorContexts.Commit Then
            MsgBox(My.Resources.msgValorNoValido, MsgBoxStyle.Critical)

        End If
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' Setting DialogResult before Close lets the caller of ShowDialog see OK.
        Me.DialogResult = DialogResult.OK

        Me.Close()
    End Sub
End Class
