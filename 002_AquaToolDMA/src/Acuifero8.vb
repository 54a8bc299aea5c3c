''' <summary>
''' A Windows Forms dialog for editing one aquifer element of a scenario, fed by the caller through
''' properties that each store a data table or row and bind it to a grid or combo box. ParamControl
''' must be set before Elemento, whose setter filters that table, and Elemento and AcuifAEPozos must
''' be set before the user adds or deletes rows, because the row handlers read them. In the actions
''' grid, an action of type 1 shows Panel2 with the well rows filtered to that action's code, and
''' any other type shows Panel1. The TipoAE combo handler and the binding source's CurrentChanged
''' handler both apply this rule. The accept button closes the dialog with OK, and the caller then
''' reads the edited tables back through the getters.
''' </summary>
Public Class Acuifero8


    ''' <summary>
    ''' Scenario row whose NomElem is kept in step with txtNombre by the Escenario property.
    ''' </summary>
    Private m_Escenario As AQTData.AQTDataSet.TAuxEscElemRow
    Private m_Elemento As AQTData.AQTDataSet.AcuiferosRow
    ''' <summary>
    ''' Control parameter list; the Elemento setter narrows its DefaultView to the current aquifer.
    ''' </summary>
    Private m_ParamControl As AQTData.AQTDataSet.TAuxParContDataTable
    Private m_AccElem As AQTData.AQTDataSet.TAuxAccElemDataTable
    Private m_Tipo As AQTData.Data.TipoElemento
    Private m_EstadoInicial As AQTData.AQTDataSet.AcuifEstadoInicialDataTable
    ''' <summary>
    ''' Well rows that belong to actions; a row is tied to its action through CODAcElem.
    ''' </summary>
    Private m_AcuifAEPozos As AQTData.AQTDataSet.AcuifAEPozosDataTable


    Private m_Contaminantes As AQTData.AQTDataSet.MCDatosGeneralesContaminantesDataTable


    Private _Toxicos As AQTData.AQTDataSet.MCTX_ConcentracionesDataTable

    Private Sub cmbParamControl_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbParamControl.SelectedIndexChanged
        ' SelectedValue is compared late-bound, so a code of zero or below disables the threshold
        ' box and any positive code enables it.
        If CType(sender, ComboBox).SelectedValue <= 0 Then
            Me.GtValUmbPCTextBox.Enabled = False
        Else
            Me.GtValUmbPCTextBox.Enabled = True
        End If
    End Sub

    Public Property Escenario() As AQTData.AQTDataSet.TAuxEscElemRow
        Get
            ' The name typed in the dialog is written into the row each time the property is read,
            ' so the caller gets the edited name without a separate save step.
            m_Escenario.NomElem = Me.txtNombre.Text
            Return m_Escenario
        End Get
        Set(ByVal value As AQTData.AQTDataSet.TAuxEscElemRow)
            m_Escenario = value
            Me.txtNombre.Text = m_Escenario.NomElem
        End Set
    End Property

    Public Property Elemento() As AQTData.AQTDataSet.AcuiferosRow
        Get
            Return m_Elemento
        End Get
        Set(ByVal value As AQTData.AQTDataSet.AcuiferosRow)
            m_Elemento = value
            ' With CodElemento 7, the filter is "CodAcu=-1 or CodAcu=7": the rows with CodAcu -1
            ' plus this aquifer's rows; m_ParamControl is Nothing here unless ParamControl was set
            ' first.
            m_ParamControl.DefaultView.RowFilter = "CodAcu=-1 or CodAcu=" & m_Elemento.CodElemento
            ' Old bindings are cleared so that setting Elemento again does not add a second
            ' binding to SelectedValue.
            cmbParamControl.DataBindings.Clear()
            cmbParamControl.ValueMember = "CodParCont"
            cmbParamControl.DisplayMember = "Nombre"
            ' The chosen parameter code is bound two-way to the element's gtContBombeos column.
            cmbParamControl.DataBindings.Add("selectedvalue", m_Elemento, "gtContBombeos")
            cmbParamControl.DataSource = m_ParamControl.DefaultView
            Me.AcuiferosBindingSource.DataSource = m_Elemento
        End Set
    End Property

    Public WriteOnly Property ParamControl() As AQTData.AQTDataSet.TAuxParContDataTable
        Set(ByVal value As AQTData.AQTDataSet.TAuxParContDataTable)
            Me.m_ParamControl = value
        End Set
    End Property

    Private Sub dwAcciones_DefaultValuesNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dwAcciones.DefaultValuesNeeded
        If e.Row.IsNewRow Then
            e.Row.Cells("codEscenario2").Value = m_Elemento.CodEscenario
            e.Row.Cells("CodAcu").Value = m_Elemento.CodElemento
            Dim mx As Integer
            ' The filter "1=1" matches every row, so Compute takes the maximum over the whole
            ' table; it returns DBNull on an empty table, which gives 1, and a maximum of 4 gives
            ' 5.
            If IsDBNull(m_AccElem.Compute("max(CodAcElem)", "1=1")) Then
                mx = 1
            Else
                mx = m_AccElem.Compute("max(CodAcElem)", "1=1") + 1
            End If
            e.Row.Cells("CODAcElem").Value = mx
        End If
    End Sub

    Public Property AccionesElementales() As AQTData.AQTDataSet.TAuxAccElemDataTable
        Get
            Return Me.m_AccElem
        End Get
        Set(ByVal value As AQTData.AQTDataSet.TAuxAccElemDataTable)
            m_AccElem = value
            TAuxAccElemBindingSource.DataSource = m_AccElem

            Dim Tipos As New AQTData.AQTDataSet.TiposAEDataTable
            ' Code 1 is the value that the handlers below treat as the type that shows the wells
            ' panel; code 2 shows the other panel.
            Tipos.AddTiposAERow(1, My.Resources.TipoAccionElementalPuntual)
            Tipos.AddTiposAERow(2, My.Resources.TipoAccionElementalDistribuida)
            With TipoAE
                .DataSource = Tipos
                .DisplayMember = "Nombre"
                .ValueMember = "Tipo"
            End With

        End Set
    End Property

    Private Sub dwAcciones_UserDeletingRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowCancelEventArgs) Handles dwAcciones.UserDeletingRow
        Dim CodAe As Integer
        ' The code is read before the grid row goes, so that the action's well rows can be deleted
        ' with it.
        CodAe = e.Row.Cells("CODAcElem").Value
        Try
            Dim i As Integer
            ' The loop runs backwards because deleting a row that was added and never saved takes
            ' it out of Rows, which would shift the indexes still to be visited.
            For i = m_AcuifAEPozos.Rows.Count - 1 To 0 Step -1
                ' Rows already marked deleted are skipped, since reading their fields raises an
                ' error.
                If m_AcuifAEPozos.Rows(i).RowState <> DataRowState.Deleted AndAlso m_AcuifAEPozos.Rows(i)("CODAcElem") = CodAe Then
                    m_AcuifAEPozos.Rows(i).Delete()
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub dwAcciones_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dwAcciones.SelectionChanged

    End Sub

    Public WriteOnly Property Tipo() As AQTData.Data.TipoElemento
        Set(ByVal value As AQTData.Data.TipoElemento)
            m_Tipo = value
            ' Only these two aquifer types set a title; any other value leaves the form caption
            ' unchanged.
            Select Case m_Tipo

                Case AQTData.Data.TipoElemento.Acuifero_Rectangular_1_Rio
                    Me.Text = My.Resources.strTituloAcuiferoRectangular1Rio

                Case AQTData.Data.TipoElemento.Acuifero_Rectangular_2_Rios
                    Me.Text = My.Resources.strTituloAcuiferoRectangular2Rios
            End Select
        End Set
    End Property

    Public Property EstadoInicial() As AQTData.AQTDataSet.AcuifEstadoInicialDataTable
        Get
            Return m_EstadoInicial
        End Get
        Set(ByVal Valor As AQTData.AQTDataSet.AcuifEstadoInicialDataTable)
            m_EstadoInicial = Valor
            ' Only the columns defined on the grid are shown, not one for each table column.
            dwEstadoInicial.AutoGenerateColumns = False
            dwEstadoInicial.DataSource = m_EstadoInicial

        End Set
    End Property

    Public Property AcuifAEPozos() As AQTData.AQTDataSet.AcuifAEPozosDataTable
        Get
            Return m_AcuifAEPozos
        End Get
        Set(ByVal value As AQTData.AQTDataSet.AcuifAEPozosDataTable)
            m_AcuifAEPozos = value
        End Set
    End Property

    Private Sub dwAcciones_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dwAcciones.EditingControlShowing
        If TypeOf (e.Control) Is ComboBox Then

            Dim cmb = CType(e.Control, ComboBox)
            If (Not cmb Is Nothing) Then
                ' The grid reuses its editing control, so the handler is removed before it is
                ' added; otherwise each edit would attach one more copy of it.
                RemoveHandler cmb.SelectedIndexChanged, AddressOf Me.cmbTipoEA_SelectedIndexChanged
                AddHandler cmb.SelectedIndexChanged, AddressOf Me.cmbTipoEA_SelectedIndexChanged
            End If
        End If
    End Sub
    Private Sub cmbTipoEA_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim cmb = CType(sender, ComboBox)

        ' While the combo is still being bound, SelectedValue can be a DataRowView instead of a
        ' code, and that case is ignored.
        If Not (TypeOf (cmb.SelectedValue) Is DataRowView) Then
            If cmb.SelectedValue = 1 Then
                Panel1.Visible = False
                Panel2.Visible = True
                ' The well rows are filtered to the action at the binding source's current
                ' position.
                m_AcuifAEPozos.DefaultView.RowFilter = "CODAcElem=" & CType(TAuxAccElemBindingSource.Current, DataRowView)("CODAcElem")
                AcuifAEPozosBindingSource.DataSource = m_AcuifAEPozos.DefaultView
                CodEscenarioAE.Visible = False
            Else
                Panel1.Visible = True
                Panel2.Visible = False
            End If
        End If
    End Sub


    Private Sub dwAEPozos_DefaultValuesNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dwAEPozos.DefaultValuesNeeded
        If e.Row.IsNewRow Then
            e.Row.Cells("codEscenarioAE").Value = m_Elemento.CodEscenario
            e.Row.Cells("CodAcuAE").Value = m_Elemento.CodElemento
            ' The action code is taken from the grid row at the binding source's position, so new
            ' well rows link to the selected action.
            e.Row.Cells("CODAcElemAE").Value = dwAcciones.Rows(TAuxAccElemBindingSource.Position).Cells("CODAcElem").Value
        End If

    End Sub

    Public Property MCCondIniciales() As AQTData.AQTDataSet.MC_CondInicialDataTable
        Get
            ' The getter returns whatever object was last set as the grid's source.
            Return dwCondIniciales.DataSource
        End Get
        Set(ByVal value As AQTData.AQTDataSet.MC_CondInicialDataTable)
            dwCondIniciales.AutoGenerateColumns = False
            dwCondIniciales.DataSource = value
        End Set
    End Property

    Private Sub dwGrid_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dwCondIniciales.DataError
        ' Because this handler exists, the grid shows no error dialog of its own; a message is
        ' shown only for commit errors, and other contexts pass silently.
        If (e.Context And DataGridViewDataErrorContexts.Commit) <> 0 Then
            MsgBox(My.Resources.msgValorNoValido, MsgBoxStyle.Critical)
        End If

    End Sub

    Private Sub dwCondIniciales_DefaultValuesNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dwCondIniciales.DefaultValuesNeeded
        If e.Row.IsNewRow Then
            ' New initial condition rows start with a head of 0 and are keyed to the current
            ' element and scenario.
            e.Row.Cells("cargaHipo").Value = 0
            e.Row.Cells("codOrigen").Value = m_Elemento.CodElemento
            e.Row.Cells("codEscenario").Value = m_Elemento.CodEscenario
        End If
    End Sub
    Public WriteOnly Property Contaminantes() As AQTData.AQTDataSet.MCDatosGeneralesContaminantesDataTable
        Set(ByVal value As AQTData.AQTDataSet.MCDatosGeneralesContaminantesDataTable)
            m_Contaminantes = value
        End Set
    End Property

    Private Sub dwGrid_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dwEstadoInicial.CellEnter, dwCondIniciales.CellEnter
        ' When the grid has focus and enters a read-only cell, a Tab key press is sent so the
        ' cursor moves on to the next cell.
        If sender.Rows(e.RowIndex).Cells(e.ColumnIndex).ReadOnly And sender.Focused = True Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If
    End Sub

    Public Property Toxicos() As AQTData.AQTDataSet.MCTX_ConcentracionesDataTable
        Get
            Return _Toxicos
        End Get
        Set(ByVal value As AQTData.AQTDataSet.MCTX_ConcentracionesDataTable)
            _Toxicos = value
            dwToxicos.AutoGenerateColumns = False
            Me.MCTXConcentracionesBindingSource.DataSource = _Toxicos
        End Set
    End Property

    Private Sub dwToxicos_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dwToxicos.DataError
        If (e.Context And DataGridViewDataErrorContexts.Commit) <> 0 Then
            MsgBox(My.Resources.msgValorNoValido, MsgBoxStyle.Critical)
        End If
    End Sub
    Private Sub TAuxAccElemBindingSource_CurrentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TAuxAccElemBindingSource.CurrentChanged
        ' Actions with no type set leave both panels as they are.
        If TAuxAccElemBindingSource.Current IsNot Nothing AndAlso Not CType(TAuxAccElemBindingSource.Current.row, AQTData.AQTDataSet.TAuxAccElemRow).IsTipoAENull Then
            If CType(TAuxAccElemBindingSource.Current.row, AQTData.AQTDataSet.TAuxAccElemRow).TipoAE = 1 Then
                Panel1.Visible = False
                Panel2.Visible = True
                ' The same filtering as in the combo handler, but read from the typed row, so
                ' moving between actions keeps the wells panel in step.
                m_AcuifAEPozos.DefaultView.RowFilter = "CODAcElem=" & CType(TAuxAccElemBindingSource.Current.row, AQTData.AQTDataSet.TAuxAccElemRow).CODAcElem
                AcuifAEPozosBindingSource.DataSource = m_AcuifAEPozos.DefaultView
                CodEscenarioAE.Visible = False
            Else
                Panel1.Visible = True
                Panel2.Visible = False
            End If
        End If
    End Sub

    Private Class TiposAE
        Private Tipo As Integer
        Private Nombre As String

    End Class

    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        ' Setting DialogResult tells the caller to read the edited tables back.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
End Class
