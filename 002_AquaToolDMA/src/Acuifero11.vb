' Edits one aquifer element in a dialog. Assigning Acuifero binds its simulation and management
' data to the recharge and evaporation grids, and binds the control-parameter list the parent
' builds for this element's code. Callers pass the initial-condition and toxic-concentration
' tables through separate properties, which bind them to their own grids. Acuifero must be set
' before the user adds initial-condition rows, because new-row defaults read its codes.
Imports AquaTool.Elementos
Imports AquaTool.Elementos.Acuifero11
Imports System.ComponentModel

Public Class Acuifero11


    Public Property EsOptiGes() As Boolean
    Public Property EsGesCal() As Boolean
    Private _Acuifero As AquaTool.Elementos.Acuifero11

    Public Property Acuifero() As AquaTool.Elementos.Acuifero11
        Get
            Return _Acuifero
        End Get
        Set(ByVal value As AquaTool.Elementos.Acuifero11)
            _Acuifero = value
            'se carga info sobre simulacion y gestion
            SimGesAcuifero11BindingSource.DataSource = _Acuifero.SimGes
            ' Turned off before DataSource is assigned, so only the designer's columns appear and
            ' none are generated from the bound list.
            dwRecarga.AutoGenerateColumns = False
            dwRecarga.DataSource = _Acuifero.SimGes.Recarga
            dwAlfa.AutoGenerateColumns = False 'aunq siempre dara error: The cell value is not valid.(Texto nulo) porque depende de una Idx
            dwAlfa.DataSource = _Acuifero.SimGes.AlfaEvaporacion

            'Se carga un dataTable(Datos Genericos) con los parametros de control que se ha construido a partir de la info de: ManejadorParametroControl
            _Acuifero.Parent.ListarParametrosControl(_Acuifero.CodElemento)
            TAuxParContBindingSource.DataSource = _Acuifero.Parent.ListaParametrosParaAcuifero

        End Set
    End Property

    Private Sub cmbParamControl_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbParamControl.SelectedIndexChanged
        ' 0-Sin parámetro de control
        If (CType(sender, ComboBox).SelectedValue <= 0) Then
            ' A selected value of 0 or less means no control parameter, so the threshold box is
            ' disabled; a value such as 3 enables it.
            GtValUmbPCTextBox.Enabled = False
        Else
            GtValUmbPCTextBox.Enabled = True
        End If
    End Sub

    Public Property MCCondIniciales() As AQTData.AQTDataSet.MC_CondInicialDataTable
        Get
            ' Returns whatever table is bound to the grid, not a stored field.
            Return dwCondIniciales.DataSource
        End Get
        Set(ByVal value As AQTData.AQTDataSet.MC_CondInicialDataTable)
            dwCondIniciales.AutoGenerateColumns = False
            dwCondIniciales.DataSource = value
        End Set
    End Property

    ''' <summary>
    ''' One handler serves three grids and reports only commit failures; errors in other contexts
    ''' are silently absorbed because the event is handled.
    ''' </summary>
    Private Sub dwGrid_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dwCondIniciales.DataError, _
        dwRecarga.DataError, dwAlfa.DataError
        'This event is raised when the user attempts to commit invalid data.
        If (e.Context And DataGridViewDataErrorContexts.Commit) <> 0 Then
            MsgBox(My.Resources.msgValorNoValido, MsgBoxStyle.Critical)
        End If
    End Sub

    Private Sub dwCondIniciales_DefaultValuesNeeded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dwCondIniciales.DefaultValuesNeeded
        ' A new row starts with cargaHipo at 0 and the current aquifer's element and scenario
        ' codes; it throws if Acuifero was never assigned.
        If e.Row.IsNewRow Then
            e.Row.Cells("cargaHipo").Value = 0
            e.Row.Cells("codOrigen").Value = _Acuifero.CodElemento
            e.Row.Cells("codEscenario").Value = _Acuifero.CodEscenario
        End If
    End Sub

    Private m_Contaminantes As AQTData.AQTDataSet.MCDatosGeneralesContaminantesDataTable
    Public WriteOnly Property Contaminantes() As AQTData.AQTDataSet.MCDatosGeneralesContaminantesDataTable
        Set(ByVal value As AQTData.AQTDataSet.MCDatosGeneralesContaminantesDataTable)
            m_Contaminantes = value
        End Set
    End Property

    Private Sub dwGrid_CellEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dwRecarga.CellEnter
        ' When a focused grid lands on a read-only cell, a Tab moves the user on to the next cell.
        If sender.Rows(e.RowIndex).Cells(e.ColumnIndex).ReadOnly And sender.Focused = True Then
            SendKeys.Send("{TAB}")
        End If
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

    Private Sub dwToxicos_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dwToxicos.DataError
        'This event is raised when the user attempts to commit invalid data.
        If (e.Context And DataGridViewDataErrorContexts.Commit) <> 0 Then
            MsgBox(My.Resources.msgValorNoValido, MsgBoxStyle.Critical)
        End If
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' The caller of ShowDialog receives OK.
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub
End Class
