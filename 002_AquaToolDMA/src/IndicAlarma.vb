''' <summary>
''' Edits the alarm indicators of a scenario. When dgIndic's selection changes or a row is
''' validated, MostrarDatos copies the current IndicAlarmaRow's tipoCurva, tipoAccion and
''' tipoElemento into the radio buttons. It also filters the element and volume-coefficient tables
''' to that row's CodElemento. The radio buttons write their choice straight back into the current
''' row, and listMeses picks the month whose curve points dgCurva shows. The handlers filter
''' m_ElementosCalculo, m_Curvas and m_ListaElemento without checking for Nothing, so the properties
''' must be assigned before the grids raise events. Deleting an indicator also deletes its child
''' rows in both auxiliary tables.
''' </summary>
Public Class IndicAlarma
    ''' <summary>
    ''' CodElemento of the indicator row being deleted, stored by UserDeletingRow.
    ''' </summary>
    Private m_CodBorrado As Integer
    ''' <summary>
    ''' Tabla que almacena los indicadores
    ''' </summary>
    Private m_Indic As AQTData.AQTDataSet.IndicAlarmaDataTable
    ''' <summary>
    ''' Tabla que almacena los elemento que hay que tener en cuenta para el cálculo
    ''' </summary>
    Private m_ElementosCalculo As AQTData.AQTDataSet.TAuxIAEmbalsesDataTable
    ''' <summary>
    ''' Tabla con las curvas de volumen-coeficiente de los elementos
    ''' </summary>
    Private m_Curvas As AQTData.AQTDataSet.TAuxIAVolCoefDataTable
    ''' <summary>
    ''' Tabla donde se encuentran todos los elementos posibles (embalses y depósitos)
    ''' </summary>
    Private m_ListaElemento As AQTData.AQTDataSet.TAuxEscElemDataTable
    ''' <summary>
    ''' Enables the detail controls only when estado is True, and only then reloads them from
    ''' dgIndic's current row. A False call leaves the previous values in place but disabled.
    ''' </summary>
    Private Sub MostrarDatos(estado As Boolean)
        GroupBox1.Enabled = estado
        GroupBox2.Enabled = estado
        TabControl1.Enabled = estado
        If estado Then
            'Datos actuales
            Dim current As AQTData.AQTDataSet.IndicAlarmaRow
            ' DataBoundItem is read late-bound to reach the typed row. With no current row this
            ' throws, and dgIndic_SelectionChanged catches that and disables the details.
            current = dgIndic.CurrentRow.DataBoundItem.row
            'Criterio y Tipo
            If Not current.IstipoCurvaNull Then
                ' Panel1, the curve editor, is enabled here for criteria 1 and 4 only. For 2, 3
                ' and 5 it stays disabled until a ticked month is selected in listMeses.
                Select Case current.tipoCurva
                    Case 1
                        rbCriterio1.Checked = True
                        Panel1.Enabled = True
                    Case 2
                        rbCriterio2.Checked = True
                        Panel1.Enabled = False
                    Case 3
                        rbCriterio3.Checked = True
                        Panel1.Enabled = False
                    Case 4
                        rbCriterio4.Checked = True
                        Panel1.Enabled = True
                    Case 5
                        rbCriterio5.Checked = True
                        Panel1.Enabled = False
                End Select
            Else
                ' A null tipoCurva clears all five criterion buttons, but Panel1 keeps whatever
                ' state the previous row left.
                rbCriterio1.Checked = False
                rbCriterio2.Checked = False
                rbCriterio3.Checked = False
                rbCriterio4.Checked = False
                rbCriterio5.Checked = False
            End If

            ' A null or unlisted action code leaves the action buttons as the previous row left
            ' them.
            If Not current.IstipoAccionNull Then
                Select Case current.tipoAccion
                    Case 1 : rbTipo1.Checked = True
                    Case 2 : rbTipo2.Checked = True
                End Select
            End If

            If Not current.IstipoElementoNull Then
                ' Codes 12 and 20 match the CodTipoElem filters that the element buttons apply to
                ' m_ListaElemento. Only code 20 enables the accumulated-months input.
                Select Case current.tipoElemento
                    Case 12 : rbElemento1.Checked = True : lblMesesAcumulados.Enabled = False : txtMesesAportacion.Enabled = False
                    Case 20 : rbElemento2.Checked = True : lblMesesAcumulados.Enabled = True : txtMesesAportacion.Enabled = True
                    Case Else : lblMesesAcumulados.Enabled = False : txtMesesAportacion.Enabled = False
                End Select
            End If

            'Elementos sobre los que se calculará el indicador
            m_ElementosCalculo.DefaultView.RowFilter = "CodElemento=" & current.CodElemento
            ' Child rows carry the indicator's own CodElemento as their link key, so this filter
            ' shows only the elements chosen for this indicator.
            TAuxIAEmbalsesBindingSource.DataSource = m_ElementosCalculo.DefaultView
            'Curvas de volumen-coeficiente
            m_Curvas.DefaultView.RowFilter = "CodElemento=" & current.CodElemento
            Dim i As Integer
            ' Clears every tick before re-ticking, so months ticked for the previously shown
            ' indicator do not carry over.
            For i = 0 To listMeses.Items.Count - 1
                listMeses.SetItemChecked(i, False)
            Next

            listMeses.SelectedIndex = -1
            ' Restores the all-months filter, because clearing the selection above raises
            ' listMeses_SelectedIndexChanged, which narrows the view to gtMes=0.
            m_Curvas.DefaultView.RowFilter = "CodElemento=" & current.CodElemento

            For Each rfv As DataRowView In m_Curvas.DefaultView
                ' gtMes is 1-based and list items are 0-based, so gtMes 3 ticks item 2.
                listMeses.SetItemChecked(CInt(rfv.Item("gtMes") - 1), True)
            Next
            If Not current.IstipoCurvaNull Then
                ' Criteria 1 and 4 use a single curve stored under month 1, so item 0 is selected
                ' and the curve grid is filtered to gtMes=1. The other criteria leave no month
                ' selected and keep the all-months filter.
                Select Case current.tipoCurva
                    Case 1
                        listMeses.SelectedIndex = 0
                        m_Curvas.DefaultView.RowFilter = "CodElemento=" & current.CodElemento & " and gtMes=1"
                        TAuxIAVolCoefBindingSource.DataSource = m_Curvas.DefaultView
                        ' Set after selecting month 1, because listMeses_SelectedIndexChanged
                        ' disables Panel1 when that month has no tick.
                        Panel1.Enabled = True
                    Case 2
                        Panel1.Enabled = False
                    Case 3
                        Panel1.Enabled = False
                    Case 4
                        listMeses.SelectedIndex = 0
                        m_Curvas.DefaultView.RowFilter = "CodElemento=" & current.CodElemento & " and gtMes=1"
                        TAuxIAVolCoefBindingSource.DataSource = m_Curvas.DefaultView
                        Panel1.Enabled = True
                    Case 5
                        Panel1.Enabled = False
                End Select
            End If

            ' dgCurva_Layout also hides this column on every layout pass.
            CodElementoC.Visible = False


            current = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Alamcena y recupera los datos del indicador de alarma
    ''' </summary>
    ''' <value>Datos de indicadores</value>
    ''' <returns>datos de indicadores</returns>
    Public Property Indicadores() As AQTData.AQTDataSet.IndicAlarmaDataTable
        Get
            Return m_Indic
        End Get
        Set(value As AQTData.AQTDataSet.IndicAlarmaDataTable)
            m_Indic = value
            ' MostrarDatos reads m_ElementosCalculo and m_Curvas whenever dgIndic's selection
            ' changes, so those tables need to be in place before the grid shows rows.
            IndicAlarmaBindingSource.DataSource = m_Indic
        End Set
    End Property
    ''' <summary>
    ''' Almacena y recupera los datos de los elementos que intervienen en el cálculo
    ''' </summary>
    ''' <value>Datos de los elementos que intervienen en el cálculo</value>
    ''' <returns>Datos de los elementos que intervienen en el cálculo</returns>
    Public Property ElementosCalculo() As AQTData.AQTDataSet.TAuxIAEmbalsesDataTable
        Get
            Return m_ElementosCalculo
        End Get
        Set(value As AQTData.AQTDataSet.TAuxIAEmbalsesDataTable)
            ' Not bound here: MostrarDatos filters this table's DefaultView per indicator and
            ' binds that view to TAuxIAEmbalsesBindingSource.
            m_ElementosCalculo = value
        End Set
    End Property
    ''' <summary>
    ''' Almacena los datos de las curvas de volumen-coeficiente
    ''' </summary>
    ''' <value>Datos de las curvas de volumen-coeficiente</value>
    ''' <returns>datos de las curvas de volumen-coeficiente</returns>
    Public Property Curvas() As AQTData.AQTDataSet.TAuxIAVolCoefDataTable
        Get
            Return m_Curvas
        End Get
        Set(value As AQTData.AQTDataSet.TAuxIAVolCoefDataTable)
            ' Bound later through its DefaultView, by MostrarDatos and
            ' listMeses_SelectedIndexChanged, with a filter on indicator and month.
            m_Curvas = value
        End Set
    End Property
    ''' <summary>
    ''' Almacena y recupera los datos con los elemento posibles para el cálculo
    ''' </summary>
    ''' <value>Datos con los elemento posibles para el cálculo</value>
    ''' <returns>datos con los elemento posibles para el cálculo</returns>
    Public Property ListaElementos() As AQTData.AQTDataSet.TAuxEscElemDataTable
        Get
            Return m_ListaElemento
        End Get
        Set(value As AQTData.AQTDataSet.TAuxEscElemDataTable)
            m_ListaElemento = value
            ' Starts on element type 12, the default tipoElemento of a new indicator. The element
            ' buttons switch this filter between 12 and 20.
            m_ListaElemento.DefaultView.RowFilter = "CodTipoElem=12"
            Me.TAuxEscElemBindingSource.DataSource = m_ListaElemento.DefaultView
        End Set
    End Property
    ''' <summary>
    ''' Replaces the grid's default error dialog with a short message when a typed value is
    ''' rejected.
    ''' </summary>
    Private Sub dgElementos_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgElementos.DataError
        MsgBox(My.Resources.msgValorNoValido, MsgBoxStyle.Information)
    End Sub
    ''' <summary>
    ''' Fills the hidden keys of a new element row with the current indicator's CodElemento and the
    ''' active scenario code, tying it to that indicator.
    ''' </summary>
    Private Sub dgElementos_DefaultValuesNeeded(sender As Object, e As DataGridViewRowEventArgs) Handles dgElementos.DefaultValuesNeeded
        If e.Row.IsNewRow Then
            Dim dgvc As DataGridViewCell
            dgvc = e.Row.Cells.Item("CodElementoE")
            dgvc.Value = CType(dgIndic.CurrentRow.DataBoundItem.row, AQTData.AQTDataSet.IndicAlarmaRow).CodElemento
            e.Row.Cells.Item("codEscenarioE").Value = Main.AqtData.praCodEscenario
        End If
    End Sub
    Private Sub dgCurva_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgCurva.DataError
        MsgBox(My.Resources.msgValorNoValido, MsgBoxStyle.Information)
    End Sub
    ''' <summary>
    ''' A new curve point takes the selected month, or month 1 when none is selected, which is the
    ''' month criteria 1 and 4 use.
    ''' </summary>
    Private Sub dgCurva_DefaultValuesNeeded(sender As Object, e As DataGridViewRowEventArgs) Handles dgCurva.DefaultValuesNeeded
        If e.Row.IsNewRow Then
            Dim dgvc As DataGridViewCell
            dgvc = e.Row.Cells.Item("CodElementoC")
            dgvc.Value = CType(dgIndic.CurrentRow.DataBoundItem.row, AQTData.AQTDataSet.IndicAlarmaRow).CodElemento
            e.Row.Cells.Item("codEscenarioC").Value = Main.AqtData.praCodEscenario
            If listMeses.SelectedIndex >= 0 Then
                e.Row.Cells.Item("gtMes").Value = listMeses.SelectedIndex + 1
            Else
                e.Row.Cells.Item("gtMes").Value = 1
            End If
            ' Rows.Count includes the new-row placeholder, so a count of 1 means the first point
            ' and orden 1. Otherwise the point gets one more than the largest orden in the
            ' filtered rows shown: orden 1, 2 and 5 give 6.
            If dgCurva.Rows.Count - 1 = 0 Then
                e.Row.Cells.Item("orden").Value = 1
            Else
                Dim max As Integer = 0
                For Each dgvr As DataGridViewRow In dgCurva.Rows
                    If max < dgvr.Cells.Item("Orden").Value Then
                        max = dgvr.Cells.Item("Orden").Value
                    End If
                Next
                e.Row.Cells.Item("orden").Value = max + 1
            End If
        End If
    End Sub
    Private Sub dgIndic_DefaultValuesNeeded(sender As Object, e As DataGridViewRowEventArgs) Handles dgIndic.DefaultValuesNeeded
        If e.Row.IsNewRow Then
            ' Compute gives DBNull when the scenario has no indicators, so the first one gets code
            ' 1. Otherwise the code is the scenario's maximum plus one: codes 1, 2 and 4 give 5.
            If IsDBNull(IndicAlarmaBindingSource.DataSource.Compute("max(CodElemento)", "CodEscenario=" & Main.AqtData.praCodEscenario)) Then
                e.Row.Cells("CodElemento").Value = 1
            Else
                e.Row.Cells("CodElemento").Value = IndicAlarmaBindingSource.DataSource.Compute("max(CodElemento)", "CodEscenario=" & Main.AqtData.praCodEscenario) + 1
            End If
            e.Row.Cells("codEscenario").Value = Main.AqtData.praCodEscenario
            ' These defaults match criterion 1, element type 12 and action 1, which is the state
            ' MostrarDatos then shows for the new row.
            e.Row.Cells("tipoCurva").Value = 1
            e.Row.Cells("tipoElemento").Value = 12
            e.Row.Cells("tipoAccion").Value = 1
            e.Row.Cells("mesesAportacion").Value = 12
        End If

    End Sub
    ''' <summary>
    ''' Reloads the details once a row passes validation, so a newly committed indicator's defaults
    ''' appear in the controls.
    ''' </summary>
    Private Sub dgIndic_RowValidated(sender As Object, e As DataGridViewCellEventArgs) Handles dgIndic.RowValidated
        MostrarDatos(True)
    End Sub

    Private Sub dgIndic_SelectionChanged(sender As Object, e As EventArgs) Handles dgIndic.SelectionChanged
        Try
            ' The new-row placeholder disables the details. So does a missing current row, through
            ' the caught exception.
            MostrarDatos(CType(sender, DataGridView).CurrentRow.IsNewRow = False)
        Catch ex As Exception
            MostrarDatos(False)
        End Try
    End Sub
    ''' <summary>
    ''' Shared by all five criterion buttons; each button's Tag holds its tipoCurva code. Only the
    ''' button becoming checked writes the code, and the unchecking event of the previous button
    ''' does nothing.
    ''' </summary>
    Private Sub rbCriterio1_CheckedChanged(sender As Object, e As EventArgs) Handles rbCriterio5.CheckedChanged, rbCriterio4.CheckedChanged, rbCriterio3.CheckedChanged, rbCriterio2.CheckedChanged, rbCriterio1.CheckedChanged
        If sender.Checked Then
            CType(dgIndic.CurrentRow.DataBoundItem.row, AQTData.AQTDataSet.IndicAlarmaRow).tipoCurva = sender.tag()
            ' Criteria 1 and 4 hide the month list and select month 1. Criteria 2, 3 and 5 show it
            ' with nothing selected, so a month must be picked before its curve can be edited.
            Select Case sender.tag
                Case 1
                    listMeses.Visible = False
                    listMeses.SelectedIndex = 0
                    Panel1.Enabled = True
                Case 2
                    listMeses.Visible = True
                    listMeses.SelectedIndex = -1
                    Panel1.Enabled = False
                Case 3
                    listMeses.Visible = True
                    listMeses.SelectedIndex = -1
                    Panel1.Enabled = False
                Case 4
                    listMeses.Visible = False
                    listMeses.SelectedIndex = 0
                    Panel1.Enabled = True
                Case 5
                    listMeses.Visible = True
                    listMeses.SelectedIndex = -1
                    Panel1.Enabled = False
            End Select
            ' Ticks are only added, never removed. They come from the view's current filter, which
            ' the selection change above may have narrowed to one month or to no rows.
            For Each rfv As DataRowView In m_Curvas.DefaultView
                listMeses.SetItemChecked(CInt(rfv.Item("gtMes") - 1), True)
            Next

        End If

    End Sub

    ''' <summary>
    ''' Each action button's Tag holds the tipoAccion code written to the current row.
    ''' </summary>
    Private Sub rbTipo1_CheckedChanged(sender As Object, e As EventArgs) Handles rbTipo2.CheckedChanged, rbTipo1.CheckedChanged
        If sender.Checked Then
            CType(dgIndic.CurrentRow.DataBoundItem.row, AQTData.AQTDataSet.IndicAlarmaRow).tipoAccion = sender.tag()
        End If
    End Sub
    Private Sub rbElemento1_CheckedChanged(sender As Object, e As EventArgs) Handles rbElemento1.CheckedChanged
        If sender.Checked Then
            ' Stores element type 12 and limits the GtCodEmbalse choices to elements of that type.
            CType(dgIndic.CurrentRow.DataBoundItem.row, AQTData.AQTDataSet.IndicAlarmaRow).tipoElemento = 12
            lblMesesAcumulados.Enabled = False
            txtMesesAportacion.Enabled = False
            m_ListaElemento.DefaultView.RowFilter = "CodTipoElem=12"
            GtCodEmbalse.DataSource = m_ListaElemento.DefaultView
        Else
            ' On unchecking, the user is asked to delete the chosen elements only if there are
            ' some and the row still holds type 12. Declining re-checks this button, which stores
            ' 12 again.
            If m_ElementosCalculo.DefaultView.Count > 0 Then
                If CType(dgIndic.CurrentRow.DataBoundItem.row, AQTData.AQTDataSet.IndicAlarmaRow).tipoElemento = 12 Then
                    If MsgBox(My.Resources.msgIndicadorBorrarElementos, MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                        Try
                            ' Deletes from the last index down, because each deleted row drops out
                            ' of the filtered view and would shift the later indices.
                            For i As Integer = m_ElementosCalculo.DefaultView.Count - 1 To 0 Step -1
                                m_ElementosCalculo.DefaultView.Item(i).Row.Delete()
                            Next
                        Catch ex As Exception
                            MsgBox(ex.Message)
                        End Try

                    Else
                        rbElemento1.Checked = True
                    End If
                End If
            End If

        End If

    End Sub
    ''' <summary>
    ''' Same flow as the type-12 handler, for element type 20, which also enables the
    ''' accumulated-months input.
    ''' </summary>
    Private Sub rbElemento2_CheckedChanged(sender As Object, e As EventArgs) Handles rbElemento2.CheckedChanged
        If sender.Checked Then
            CType(dgIndic.CurrentRow.DataBoundItem.row, AQTData.AQTDataSet.IndicAlarmaRow).tipoElemento = 20
            lblMesesAcumulados.Enabled = True
            txtMesesAportacion.Enabled = True
            m_ListaElemento.DefaultView.RowFilter = "CodTipoElem=20"
            GtCodEmbalse.DataSource = m_ListaElemento.DefaultView
        Else
            If m_ElementosCalculo.DefaultView.Count > 0 Then
                If CType(dgIndic.CurrentRow.DataBoundItem.row, AQTData.AQTDataSet.IndicAlarmaRow).tipoElemento = 20 Then
                    If MsgBox(My.Resources.msgIndicadorBorrarElementos, MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                        Try
                            For i As Integer = m_ElementosCalculo.DefaultView.Count - 1 To 0 Step -1
                                m_ElementosCalculo.DefaultView.Item(i).Row.Delete()
                            Next
                        Catch ex As Exception
                            MsgBox(ex.Message)
                        End Try

                    Else
                        rbElemento2.Checked = True
                    End If
                End If

            End If
        End If
    End Sub

    Private Sub listMeses_ItemCheck(sender As Object, e As ItemCheckEventArgs) Handles listMeses.ItemCheck
        ' ItemCheck reports the state the item is about to take, so NewValue decides. Ticking any
        ' month enables the curve editor and unticking disables it.
        If e.NewValue = CheckState.Checked Then
            Panel1.Enabled = True
        Else
            Panel1.Enabled = False
        End If

    End Sub
    Private Sub listMeses_SelectedIndexChanged(sender As Object, e As EventArgs) Handles listMeses.SelectedIndexChanged
        ' With no selection the index gives gtMes=0, which matches no rows since months are stored
        ' from 1. Index 2 filters to gtMes=3.
        m_Curvas.DefaultView.RowFilter = "gtMes=" & listMeses.SelectedIndex + 1 & " and CodElemento=" & CType(dgIndic.CurrentRow.DataBoundItem.row, AQTData.AQTDataSet.IndicAlarmaRow).CodElemento
        TAuxIAVolCoefBindingSource.DataSource = m_Curvas.DefaultView
        If listMeses.SelectedIndex = -1 Then
            Panel1.Enabled = False
        Else
            ' Editing is allowed only for a ticked month.
            If listMeses.GetItemChecked(listMeses.SelectedIndex) Then
                Panel1.Enabled = True
            Else
                Panel1.Enabled = False
            End If

        End If

    End Sub

    Private Sub dgIndic_UserDeletedRow(sender As Object, e As DataGridViewRowEventArgs) Handles dgIndic.UserDeletedRow
        ' Removes the child rows of the deleted indicator, whose code UserDeletingRow stored.
        m_ElementosCalculo.DefaultView.RowFilter = "CodElemento=" & m_CodBorrado
        m_Curvas.DefaultView.RowFilter = "CodElemento=" & m_CodBorrado
        ' Deletes backwards so the indices stay valid. Both filters stay on the deleted code until
        ' MostrarDatos resets them for a remaining row.
        For j As Integer = m_ElementosCalculo.DefaultView.Count - 1 To 0 Step -1
            m_ElementosCalculo.DefaultView.Item(j).Row.Delete()
        Next
        For j As Integer = m_Curvas.DefaultView.Count - 1 To 0 Step -1
            m_Curvas.DefaultView.Item(j).Row.Delete()
        Next

        ' The grid has already deleted the bound row, which stays marked so the deletion can be
        ' saved. The grid is then rebound to the table.
        dgIndic.DataSource = m_Indic
        ' Reloads the details for whichever row is current after the deletion, or disables them.
        dgIndic_SelectionChanged(dgIndic, EventArgs.Empty)

    End Sub

    Private Sub dgIndic_UserDeletingRow(sender As Object, e As DataGridViewRowCancelEventArgs) Handles dgIndic.UserDeletingRow
        ' The code is captured here because UserDeletedRow can no longer read it. It is stored
        ' even if the user cancels, and the next deletion overwrites it.
        m_CodBorrado = CType(e.Row.DataBoundItem.row, AQTData.AQTDataSet.IndicAlarmaRow).CodElemento
        If MsgBox(My.Resources.msgEliminarIndicadorAlarma, MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            e.Cancel = False
        Else
            e.Cancel = True
        End If
    End Sub

    Private Sub dgCurva_Layout(sender As Object, e As LayoutEventArgs) Handles dgCurva.Layout
        ' Runs on each layout pass of the curve grid, so the indicator-code column stays hidden
        ' whenever the grid lays out again.
        CodElementoC.Visible = False
    End Sub
End Class
