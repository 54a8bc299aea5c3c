' Windows Forms dialog for editing an aquifer element, where the caller pushes data in through
' properties and reads the edits back after the dialog closes with OK. Acuifero binds the
' element's SimGes data, the control-parameter combo and the recharge grid. Tipo switches the
' caption and column header, and EsOptiGes turns recharge editing on or off. Escenario, Recarga,
' MCCondIniciales and Toxicos return the edited data. Acuifero must be set before rows are added
' to the initial-conditions grid, because its default values read the element's codes. Both
' Recarga and Acuifero rebind dwRecarga, so whichever is set last decides what the grid shows.
Imports AquaTool.Elementos
Imports AQTData.Data
Public Class Acuifero4
  Private m_Escenario As AQTData.AQTDataSet.TAuxEscElemRow
  Private _EsOptiGes As Boolean
  Private m_ParamControl As AQTData.AQTDataSet.TAuxParContDataTable
  Private m_Recarga As AQTData.AQTDataSet.TAuxMensualMedioDataTable
  Private m_tipo As AQTData.Data.TipoElemento
  Private m_Contaminantes As AQTData.AQTDataSet.MCDatosGeneralesContaminantesDataTable
  Private _Toxicos As AQTData.AQTDataSet.MCTX_ConcentracionesDataTable
  Private _Acuifero As AquaTool.Elementos.Acuifero4

  ''' <summary>
  ''' Every load re-enables Accept, whatever state the designer left it in.
  ''' </summary>
  Private Sub Acuifero1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
    Me.btnAceptar.Enabled = True
  End Sub

  Private Sub cmbParamControl_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbParamControl.SelectedIndexChanged
    ' Selected values of zero or less disable the threshold box, and any positive value enables
    ' it.
    If CType(sender, ComboBox).SelectedValue <= 0 Then
      Me.txtgtValUmbPC.Enabled = False
    Else
      Me.txtgtValUmbPC.Enabled = True
    End If
  End Sub

  Public Property Escenario() As AQTData.AQTDataSet.TAuxEscElemRow
    Get
      ' Reading the property writes the textbox name back into the stored row, so a row must have
      ' been assigned through the setter first.
      m_Escenario.NomElem = Me.txtNombre.Text
      Escenario = m_Escenario
    End Get
    Set(ByVal value As AQTData.AQTDataSet.TAuxEscElemRow)
      m_Escenario = value
      Me.txtNombre.Text = m_Escenario.NomElem
    End Set
  End Property

  Public Property EsOptiGes() As Boolean
    Get
      Return _EsOptiGes
    End Get
    Set(ByVal value As Boolean)
      _EsOptiGes = value
      ' When true the recharge grid is disabled entirely, not just made read-only.
      If _EsOptiGes Then
        Me.tdSimges.Text = "Optiges"
        Me.dwRecarga.Enabled = False
      Else
        Me.tdSimges.Text = "SimGes"
        Me.dwRecarga.Enabled = True
      End If
    End Set
  End Property

  Public WriteOnly Property ParamControl() As AQTData.AQTDataSet.TAuxParContDataTable
    Set(ByVal value As AQTData.AQTDataSet.TAuxParContDataTable)
      m_ParamControl = value
    End Set
  End Property
  Public Property Recarga() As AQTData.AQTDataSet.TAuxMensualMedioDataTable
    Get
      Return m_Recarga
    End Get
    Set(ByVal value As AQTData.AQTDataSet.TAuxMensualMedioDataTable)
      ' The table returned by general.OrdenarMesesDataset is the one stored and bound, so the
      ' getter returns that result rather than the object passed in.
      m_Recarga = general.OrdenarMesesDataset(value)
      Me.dwRecarga.AutoGenerateColumns = False
      Me.dwRecarga.DataSource = m_Recarga
    End Set
  End Property
  Public WriteOnly Property Tipo() As AQTData.Data.TipoElemento
    Set(ByVal value As AQTData.Data.TipoElemento)
      m_tipo = value
      ' TipoElemento values other than these two leave the caption, header and alpha field as they
      ' were.
      Select Case m_tipo
        Case AQTData.Data.TipoElemento.AcuiferoDeposito
          Me.Text = My.Resources.lblAcuiferoDeposito
          Me.ColumnaValor.HeaderText = My.Resources.headRecarga
          Me.txtpAlfa.Visible = False
          Me.lblpAlfa.Visible = False
        Case AQTData.Data.TipoElemento.AcuiferoManantial
          Me.Text = My.Resources.lblAcuiferoManantial
          Me.ColumnaValor.HeaderText = My.Resources.headQaforado
          Me.txtpAlfa.Visible = True
          Me.lblpAlfa.Visible = True
      End Select
    End Set
  End Property

  Public Property MCCondIniciales() As AQTData.AQTDataSet.MC_CondInicialDataTable
    Get
      Return CType(Me.dwCondIniciales.DataSource, AQTData.AQTDataSet.MC_CondInicialDataTable)
    End Get
    Set(ByVal value As AQTData.AQTDataSet.MC_CondInicialDataTable)
      Me.dwCondIniciales.AutoGenerateColumns = False
      Me.dwCondIniciales.DataSource = value
    End Set
  End Property

  Private Sub dwGrid_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dwRecarga.DataError, dwCondIniciales.DataError
    ' A message appears only for errors raised during commit; errors in other contexts are handled
    ' here without a message.
    If (e.Context And DataGridViewDataErrorContexts.Commit) <> 0 Then
      MsgBox(My.Resources.msgValorNoValido, MsgBoxStyle.Critical)
    End If
  End Sub

  Private Sub dwCondIniciales_DefaultValuesNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dwCondIniciales.DefaultValuesNeeded
    ' New rows start with a head of 0 and take the origin and scenario codes from the current
    ' Acuifero, which must already be set.
    If e.Row.IsNewRow Then
      e.Row.Cells("cargaHipo").Value = 0
      e.Row.Cells("codOrigen").Value = CType(Me.Acuifero, Elemento).CodElemento
      e.Row.Cells("codEscenario").Value = CType(Me.Acuifero, Elemento).CodEscenario
    End If
  End Sub

  Public WriteOnly Property Contaminantes() As AQTData.AQTDataSet.MCDatosGeneralesContaminantesDataTable
    Set(ByVal value As AQTData.AQTDataSet.MCDatosGeneralesContaminantesDataTable)
      Me.m_Contaminantes = value
    End Set
  End Property

  Private Sub dwGrid_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dwRecarga.CellEnter
    ' Entering a read-only cell while the grid has focus sends TAB, so keyboard navigation skips
    ' read-only columns; sender is late-bound as Object.
    If sender.Rows(e.RowIndex).Cells(e.ColumnIndex).ReadOnly And sender.Focused = True Then
      SendKeys.Send("{TAB}")
    End If
  End Sub

  Public Property Toxicos() As AQTData.AQTDataSet.MCTX_ConcentracionesDataTable
    Get
      Return _Toxicos
    End Get
    Set(ByVal value As AQTData.AQTDataSet.MCTX_ConcentracionesDataTable)
      _Toxicos = value
      Me.dwToxicos.AutoGenerateColumns = False
      ' The toxics grid is bound through its binding source rather than through its DataSource.
      Me.MCTXConcentracionesBindingSource.DataSource = _Toxicos
    End Set
  End Property
  Private Sub dwToxicos_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dwToxicos.DataError
    If (e.Context And DataGridViewDataErrorContexts.Commit) <> 0 Then
      MsgBox(My.Resources.msgValorNoValido, MsgBoxStyle.Critical)
    End If
  End Sub

  Public Property Acuifero() As AquaTool.Elementos.Acuifero4
    Get
      Return _Acuifero
    End Get
    Set(ByVal value As AquaTool.Elementos.Acuifero4)
      _Acuifero = value
      Me.SimGesAcuifero4BindingSource.DataSource = _Acuifero.SimGes
      ' The parent is asked to list parameters for this element's code before
      ' ListaParametrosParaAcuifero is read and bound to the combo on the next line.
      CType(_Acuifero, Elemento).Parent.ListarParametrosControl(CType(_Acuifero, Elemento).CodElemento)
      Me.cmbParamControl.DataSource = CType(_Acuifero, Elemento).Parent.ListaParametrosParaAcuifero
      Me.dwRecarga.AutoGenerateColumns = False
      ' Replaces any table bound earlier through Recarga, but m_Recarga is left unchanged, so the
      ' Recarga getter can return a different table from the one shown.
      Me.dwRecarga.DataSource = _Acuifero.SimGes.Recarga
    End Set
  End Property

  Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
    ' The caller detects acceptance through DialogResult OK and then reads the properties.
    Me.DialogResult = Windows.Forms.DialogResult.OK
    Me.Close()
  End Sub
End Class
