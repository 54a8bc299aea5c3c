' A Windows Forms dialog for editing one demand element and its risk statistics. Assigning fa
' binds the element's simulation data and its parent's aquifer list, and for a chosen pumping or
' recharge aquifer it asks the parent for that aquifer's actions and control parameters. The
' aquifer combo handlers repeat that lookup whenever the selection changes. EsOptiGes picks which
' of two sets of combos and grids is used, and fa reads it, so it must be set first. The risk
' grids fill new rows from the loaded element, so fa must also be set before those grids are
' edited.
Imports AquaTool.Elementos

Public Class Demanda


    Private mEsOptiGes As Boolean = False
    Private mEsGesCal As Boolean

    Public Property EsOptiGes() As Boolean
        Get
            Return mEsOptiGes
        End Get
        Set(ByVal Value As Boolean)
            mEsOptiGes = Value
            ' Clears the data bindings of the combos for the other mode, so only the combos for
            ' the chosen mode stay bound.
            If mEsOptiGes Then
                cmbAcuiferosBom.DataBindings.Clear()
                cmbAcuiferoRe.DataBindings.Clear()
            Else
                cmbAcuiferosBomOP.DataBindings.Clear()
                cmbAcuiferoReOP.DataBindings.Clear()
            End If
        End Set
    End Property

    Public Property EsGesCal() As Boolean
        Get
            Return mEsGesCal
        End Get
        Set(ByVal Value As Boolean)
            mEsGesCal = Value
        End Set
    End Property

    Private _Demanda As AquaTool.Elementos.Demanda
    Public Property fa() As AquaTool.Elementos.Demanda
        Get
            Return _Demanda
        End Get
        Set(ByVal Value As AquaTool.Elementos.Demanda)

            _Demanda = Value
            'Solucion temporal
            If _Demanda.SimGes.pAccElemBombeo = 0 Then
                _Demanda.SimGes.pAccElemBombeo = -1
            End If

            If _Demanda.SimGes.pParContBombeo = 0 Then
                _Demanda.SimGes.pParContBombeo = -1
            End If
            If _Demanda.SimGes.pAccElemRecarga = 0 Then
                _Demanda.SimGes.pAccElemRecarga = -1
            End If


            ' The two aquifer combos share Parent.ListaAcuiferos, but each has its own binding
            ' source, so the two selections move independently.
            DemandaConsBindingSource.DataSource = _Demanda.SimGes
            AcuBombeoBindingSource.DataSource = _Demanda.Parent.ListaAcuiferos
            ' Dependent lists load only for a positive aquifer code. For example, pAcuBombeo = 3
            ' calls ListarAccionesElementales(3), then binds ListaAccionesParaAcuifero. For 0 or
            ' -1 the action and parameter sources are left untouched.
            If _Demanda.SimGes.pAcuBombeo > 0 Then
                _Demanda.Parent.ListarAccionesElementales(_Demanda.SimGes.pAcuBombeo)
                AccElemBombeoBindingSource.DataSource = _Demanda.Parent.ListaAccionesParaAcuifero
                _Demanda.Parent.ListarParametrosControl(_Demanda.SimGes.pAcuBombeo)
                ParContBindingSource.DataSource = _Demanda.Parent.ListaParametrosParaAcuifero
            End If
            AcuRecargaBindingSource.DataSource = _Demanda.Parent.ListaAcuiferos
            If _Demanda.SimGes.pAcuRecarga > 0 Then
                ' Pumping and recharge both read the same Parent.ListaAccionesParaAcuifero, so
                ' each read must directly follow its own ListarAccionesElementales call.
                _Demanda.Parent.ListarAccionesElementales(_Demanda.SimGes.pAcuRecarga)
                AccElemRecargaBindingSource.DataSource = _Demanda.Parent.ListaAccionesParaAcuifero
            End If
            ' Reads EsOptiGes at assignment time, so changing the mode after fa has been set does
            ' not move the grid binding.
            If EsOptiGes = False Then
                dwDemandaTotal.AutoGenerateColumns = False
                dwDemandaTotal.DataSource = _Demanda.SimGes.DemandaTotal.ToMensualMedio
            Else
                dwOptDemandaTotal.AutoGenerateColumns = False
                dwOptDemandaTotal.DataSource = _Demanda.SimGes.DemandaTotal.ToMensualMedio
            End If


        End Set
    End Property

    Private Sub dwGrid_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dwDemandaTotal.CellEnter
        ' When a focused grid enters a read-only cell, a TAB keystroke moves on to the next cell,
        ' so keyboard navigation skips cells that cannot be edited.
        If sender.Rows(e.RowIndex).Cells(e.ColumnIndex).ReadOnly And sender.Focused = True Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub cmbAcuiferosBom_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbAcuiferosBom.SelectedValueChanged
        If _Demanda Is Nothing = False Then
            Try
                ' The stored action and parameter are reset only when the user changes the combo.
                ' Changes driven by binding while fa loads leave the saved selections intact.
                If cmbAcuiferosBom.Focused = True Then
                    _Demanda.SimGes.pAccElemBombeo = -1
                    _Demanda.SimGes.pParContBombeo = -1

                    cmbAccionesBom.SelectedValue = -1

                    cmbParamControl.SelectedValue = -1
                End If


                ' The dependent lists are refreshed on every change, including changes made by
                ' binding.
                _Demanda.Parent.ListarAccionesElementales(CInt(cmbAcuiferosBom.SelectedValue))
                AccElemBombeoBindingSource.DataSource = _Demanda.Parent.ListaAccionesParaAcuifero

                _Demanda.Parent.ListarParametrosControl(cmbAcuiferosBom.SelectedValue)
                ParContBindingSource.DataSource = _Demanda.Parent.ListaParametrosParaAcuifero

            Catch ex As Exception
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Twin of the pumping handler for the optimization-mode combos. It writes to the same binding
    ''' sources and element fields.
    ''' </summary>
    Private Sub cmbAcuiferosBomOP_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbAcuiferosBomOP.SelectedValueChanged
        If _Demanda Is Nothing = False Then
            Try

                If cmbAcuiferosBomOP.Focused = True Then
                    _Demanda.SimGes.pAccElemBombeo = -1
                    _Demanda.SimGes.pParContBombeo = -1
                    cmbAccionesBomOP.SelectedValue = -1
                    cmbParamControlOP.SelectedValue = -1
                End If


                _Demanda.Parent.ListarAccionesElementales(CInt(cmbAcuiferosBomOP.SelectedValue))
                AccElemBombeoBindingSource.DataSource = _Demanda.Parent.ListaAccionesParaAcuifero

                _Demanda.Parent.ListarParametrosControl(cmbAcuiferosBomOP.SelectedValue)
                ParContBindingSource.DataSource = _Demanda.Parent.ListaParametrosParaAcuifero

            Catch ex As Exception
            End Try
        End If

    End Sub

    Private Sub cmbAcuiferoRe_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbAcuiferoRe.SelectedValueChanged
        ' Unlike the pumping handlers, the recharge handlers are guarded by mode: this one acts
        ' only outside optimization mode, and its OP twin acts only inside it.
        If mEsOptiGes = False Then
            If _Demanda Is Nothing = False Then
                Try

                    If cmbAcuiferoRe.Focused = True Then
                        _Demanda.SimGes.pAccElemRecarga = -1

                        cmbAccionesRe.SelectedValue = -1
                    End If


                    ' Only the action list depends on the recharge aquifer; no control-parameter
                    ' list is loaded here.
                    _Demanda.Parent.ListarAccionesElementales(cmbAcuiferoRe.SelectedValue)
                    AccElemRecargaBindingSource.DataSource = _Demanda.Parent.ListaAccionesParaAcuifero

                Catch ex As Exception
                End Try
            End If
        End If
    End Sub

    Private Sub cmbAcuiferoReOP_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbAcuiferoReOP.SelectedValueChanged
        If mEsOptiGes = True Then
            If _Demanda Is Nothing = False Then
                Try

                    If cmbAcuiferoReOP.Focused = True Then
                        _Demanda.SimGes.pAccElemRecarga = -1

                        cmbAccionesReOP.SelectedValue = -1
                    End If


                    _Demanda.Parent.ListarAccionesElementales(cmbAcuiferoReOP.SelectedValue)
                    AccElemRecargaBindingSource.DataSource = _Demanda.Parent.ListaAccionesParaAcuifero

                Catch ex As Exception
                End Try
            End If
        End If
    End Sub

    Private Sub dwGrid_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dwDemandaTotal.DataError
        ' Shows a message only for errors raised while committing a cell value. Errors in other
        ' contexts show nothing.
        If CBool(e.Context And DataGridViewDataErrorContexts.Commit) Then
            MsgBox(My.Resources.msgValorNoValido, MsgBoxStyle.Critical)
        End If
    End Sub


    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' Setting DialogResult before closing lets a caller that opened the dialog modally tell
        ' acceptance apart from closing by other means.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK

        Me.Close()
    End Sub

    Private mRiesgoDemanda As AQTData.AQTDataSet.RK_EstadisticasDataTable
    ''' <summary>
    ''' The setter binds the table straight to the grid, so grid edits land in the same table the
    ''' getter returns.
    ''' </summary>
    Public Property SimRiskRiesgoDemanda() As AQTData.AQTDataSet.RK_EstadisticasDataTable
        Get
            Return mRiesgoDemanda
        End Get
        Set(ByVal value As AQTData.AQTDataSet.RK_EstadisticasDataTable)
            mRiesgoDemanda = value
            dwRiesgoDemanda.DataSource = mRiesgoDemanda
        End Set
    End Property
    Private mCalcProb As AQTData.AQTDataSet.RK_EstadisticasDataTable
    Public Property SimRiskCalcProb() As AQTData.AQTDataSet.RK_EstadisticasDataTable
        Get
            Return mCalcProb
        End Get
        Set(ByVal value As AQTData.AQTDataSet.RK_EstadisticasDataTable)
            mCalcProb = value
            dwCalcProb.DataSource = mCalcProb
        End Set
    End Property

    Private Sub dwRiesgoDemanda_DefaultValuesNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dwRiesgoDemanda.DefaultValuesNeeded
        ' Each new row gets the loaded element's code and scenario plus the fixed TipoDato 703.
        ' This needs fa to be assigned, because _Demanda is read here.
        If e.Row.IsNewRow Then
            e.Row.Cells("codElemento").Value = _Demanda.CodElemento
            e.Row.Cells("codEscenario").Value = _Demanda.CodEscenario
            e.Row.Cells("TipoDato").Value = 703
        End If

    End Sub

    Private Sub dwCalcProb_DefaultValuesNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dwCalcProb.DefaultValuesNeeded
        ' Same defaults as the risk grid, but with column names prefixed colProb and TipoDato 704.
        If e.Row.IsNewRow Then
            e.Row.Cells("colProbCodElemento").Value = _Demanda.CodElemento
            e.Row.Cells("colProbcodEscenario").Value = _Demanda.CodEscenario
            e.Row.Cells("colProbTipoDato").Value = 704

        End If

    End Sub

    Private Sub txtOP_N1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOP_N1.TextChanged
        ' Typing in the level 1 box relabels level 2 with the number "2" and the typed text
        ' through the lblNively format. The next two handlers do the same for levels 3 and 4.
        lblNivel2.Text = String.Format(My.Resources.lblNively, "2", sender.text)
    End Sub

    Private Sub txtOP_N2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOP_N2.TextChanged
        lblNivel3.Text = String.Format(My.Resources.lblNively, "3", sender.text)
    End Sub

    Private Sub txtOP_N3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOP_N3.TextChanged
        lblNivel4.Text = String.Format(My.Resources.lblNively, "4", sender.text)
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        ' The indicator list is reloaded after MostrarIndicadores returns, so an indicator added
        ' in that window can be selected. The returned id is then stored in gtIndAlarma through
        ' the combo's SelectedValue.
        Dim idSelInd As Integer = Main.MostrarIndicadores(True)
        cmbIndicadores.DataSource = Main.AqtData.DameListaIndicadoresDemanda
        cmbIndicadores.SelectedValue = idSelInd
        _Demanda.SimGes.gtIndAlarma = cmbIndicadores.SelectedValue
    End Sub

    ''' <summary>
    ''' Write-only property: it only fills the indicator combo, and the table cannot be read back
    ''' through it.
    ''' </summary>
    Public WriteOnly Property ListaIndicadores() As AQTData.AQTDataSet.IndicAlarmaDataTable
        Set(ByVal value As AQTData.AQTDataSet.IndicAlarmaDataTable)
            cmbIndicadores.DataSource = value
        End Set
    End Property
End Class
