' Edits one alarm-indicator rule row together with its calculation elements, its month-by-month
' curve rows and the list of selectable elements. The three tables must be assigned through
' ElementosCalculo, Curvas and ListaElementos before Indicador is set, because the Indicador
' setter and MostrarDatos filter and bind those tables immediately. MostrarDatos pushes the row
' into the controls, the CheckedChanged handlers write radio choices straight back into the row,
' and reading Indicador copies text and radio state into the row again. listMeses picks the month
' whose curve rows the curve grid shows, and Panel1 is enabled only when that month is checked.
Option Explicit On

Public Class ReglasOperacionEditar

    Private m_Indicador As AQTData.AQTDataSet.IndicAlarmaRow
    Private m_ElementosCalculo As AQTData.AQTDataSet.TAuxIAEmbalsesDataTable
    Private m_Curvas As AQTData.AQTDataSet.TAuxIAVolCoefDataTable
    Private m_ListaElemento As AQTData.AQTDataSet.TAuxEscElemDataTable

    ''' <summary>
    ''' Reading this property writes the current control values back into the row every time, so
    ''' each Get changes m_Indicador. Non-numeric text in txtMesesAportacion keeps the stored months.
    ''' </summary>
    Public Property Indicador() As AQTData.AQTDataSet.IndicAlarmaRow
        Get
            m_Indicador.gtNombre = txtNombre.Text
            If txtMesesAportacion.Text = "" Then
                ' An empty box stores 12 months; text that is neither empty nor numeric leaves the
                ' stored value untouched.
                m_Indicador.mesesAportacion = CInt("12") 'Grupo DMA
            ElseIf IsNumeric(txtMesesAportacion.Text) Then
                m_Indicador.mesesAportacion = CInt(txtMesesAportacion.Text)
            End If
            'Tipo de acción
            If rbTipo1.Checked = True Then
                m_Indicador.tipoAccion = 1
            ElseIf rbTipo2.Checked = True Then
                m_Indicador.tipoAccion = 2
            Else
                ' With neither action button checked the row still gets action 1, so tipoAccion is
                ' never left null by this getter.
                m_Indicador.tipoAccion = 1
            End If
            'Tipo de curva
            If rbCriterio1.Checked = True Then
                m_Indicador.tipoCurva = 1
            ElseIf rbCriterio2.Checked = True Then
                m_Indicador.tipoCurva = 2
            ElseIf rbCriterio3.Checked = True Then
                m_Indicador.tipoCurva = 3
            ElseIf rbCriterio4.Checked = True Then
                m_Indicador.tipoCurva = 4
            ElseIf rbCriterio5.Checked = True Then
                m_Indicador.tipoCurva = 5
            Else
                ' No criterion checked clears tipoCurva to null rather than keeping an earlier
                ' value.
                m_Indicador.SettipoCurvaNull()
            End If
            If rbElemento1.Checked = True Then
                m_Indicador.tipoElemento = 12
            ElseIf rbElemento2.Checked = True Then
                m_Indicador.tipoElemento = 20
            Else
                m_Indicador.SettipoElementoNull()
            End If

            Return m_Indicador
        End Get
        Set(ByVal value As AQTData.AQTDataSet.IndicAlarmaRow)
            m_Indicador = value
            ' Las filas nuevas de las rejillas toman las claves de la regla en la tabla: Mono no lanza DefaultValuesNeeded.
            m_ElementosCalculo.CodElementoColumn.DefaultValue = value.CodElemento
            m_ElementosCalculo.CodEscenarioColumn.DefaultValue = value.CodEscenario
            m_Curvas.CodElementoColumn.DefaultValue = value.CodElemento
            m_Curvas.CodEscenarioColumn.DefaultValue = value.CodEscenario
            ' Runs only after the defaults are set, so any row the grids create while rebinding
            ' already carries this rule's keys.
            MostrarDatos()
        End Set
    End Property

    ''' <summary>
    ''' Copies the current rule into the controls and filters the element and curve views to its
    ''' CodElemento. Setting radio buttons and month checks here raises their own handlers, which is
    ''' why Panel1 is set again at the end.
    ''' </summary>
    Private Sub MostrarDatos()

        With m_Indicador
            Me.txtNombre.Text = m_Indicador.gtNombre
            If m_Indicador.IsmesesAportacionNull Then
                Me.txtMesesAportacion.Text = ""
            Else
                Me.txtMesesAportacion.Text = CStr(m_Indicador.mesesAportacion)
            End If

            If Not .IstipoCurvaNull Then
                Select Case .tipoCurva
                    Case 1
                        ' Checking a criterion button raises rbCriterio1_CheckedChanged, which
                        ' writes the same tipoCurva back and changes listMeses visibility.
                        Me.rbCriterio1.Checked = True
                        Me.Panel1.Enabled = True
                    Case 2
                        Me.rbCriterio2.Checked = True
                        Me.Panel1.Enabled = False
                    Case 3
                        Me.rbCriterio3.Checked = True
                        Me.Panel1.Enabled = False
                    Case 4
                        Me.rbCriterio4.Checked = True
                        Me.Panel1.Enabled = True
                    Case 5
                        Me.rbCriterio5.Checked = True
                        Me.Panel1.Enabled = False
                End Select
                Me.listMeses.Enabled = True
            Else
                ' With no stored criterion every button is cleared, so the getter will report
                ' tipoCurva as null again.
                Me.rbCriterio1.Checked = False
                Me.rbCriterio2.Checked = False
                Me.rbCriterio3.Checked = False
                Me.rbCriterio4.Checked = False
                Me.rbCriterio5.Checked = False
                Me.Panel1.Enabled = False
                Me.listMeses.Enabled = False
            End If

            If Not .IstipoAccionNull Then
                Select Case .tipoAccion
                    Case 1
                        Me.rbTipo1.Checked = True
                    Case 2
                        Me.rbTipo2.Checked = True
                End Select
            End If

            If Not .IstipoElementoNull Then
                Me.dgElementos.Enabled = True
                Select Case .tipoElemento
                    Case 12 'Lago o bomba
                        ' Because m_Indicador.tipoElemento already holds 12 here, the unchecked
                        ' branch of rbElemento2 that this raises finds no match on 20 and shows no
                        ' prompt.
                        Me.rbElemento1.Checked = True
                        lblMesesAcumulados.Enabled = False
                        txtMesesAportacion.Enabled = False
                        ' Limits the GtCodEmbalse column's choices to list entries whose
                        ' CodTipoElem equals the rule's element type.
                        Me.m_ListaElemento.DefaultView.RowFilter = "CodTipoElem=12"
                        Me.GtCodEmbalse.DataSource = Me.m_ListaElemento.DefaultView
                    Case 20 'Acumulado
                        Me.rbElemento2.Checked = True
                        lblMesesAcumulados.Enabled = True
                        txtMesesAportacion.Enabled = True
                        Me.m_ListaElemento.DefaultView.RowFilter = "CodTipoElem=20"
                        Me.GtCodEmbalse.DataSource = Me.m_ListaElemento.DefaultView
                    Case Else
                        Me.lblMesesAcumulados.Enabled = False
                        Me.txtMesesAportacion.Enabled = False
                        Me.dgElementos.Enabled = False
                End Select
            Else
                lblMesesAcumulados.Enabled = False
                txtMesesAportacion.Enabled = False
                Me.dgElementos.Enabled = False
            End If

            ' Only calculation rows of this rule are shown, e.g. CodElemento 7 gives the filter
            ' "CodElemento=7".
            Me.m_ElementosCalculo.DefaultView.RowFilter = "CodElemento=" + CStr(.CodElemento)
            Me.TAuxIAEmbalsesBindingSource.DataSource = Me.m_ElementosCalculo.DefaultView

            Me.m_Curvas.DefaultView.RowFilter = "CodElemento=" + CStr(.CodElemento)
            Dim i As Integer
            ' Unchecking every month raises ItemCheck with Unchecked each time, which disables
            ' Panel1.
            For i = 0 To Me.listMeses.Items.Count - 1
                Me.listMeses.SetItemChecked(i, False)
            Next
            Me.listMeses.SelectedIndex = -1

            ' Filtering on the element alone lets the loop below see curve rows of every month.
            Me.m_Curvas.DefaultView.RowFilter = "CodElemento=" + CStr(.CodElemento)
            Dim row As DataRowView
            For Each row In Me.m_Curvas.DefaultView
                ' Each curve row checks its month, mapping gtMes 1 to 12 onto indexes 0 to 11;
                ' gtMes 3 checks index 2. gtMes must lie inside the list's range or SetItemChecked
                ' throws.
                Me.listMeses.SetItemChecked(CInt(row.Item("gtMes") - 1), True)
            Next

            If Not .IstipoCurvaNull Then
                Select Case .tipoCurva
                    Case 1
                        ' Criteria 1 and 4 work on one curve: month 1 is selected and the grid is
                        ' narrowed to it, e.g. "CodElemento=7 and gtMes=1".
                        Me.listMeses.SelectedIndex = 0
                        Me.m_Curvas.DefaultView.RowFilter = "CodElemento=" + CStr(.CodElemento) + " and gtMes=1"
                        Me.TAuxIAVolCoefBindingSource.DataSource = Me.m_Curvas.DefaultView
                        ' Set after the selection and check changes above, whose handlers may have
                        ' disabled the panel.
                        Me.Panel1.Enabled = True
                    Case 2
                        Me.Panel1.Enabled = False
                    Case 3
                        Me.Panel1.Enabled = False
                    Case 4
                        Me.listMeses.SelectedIndex = 0
                        Me.m_Curvas.DefaultView.RowFilter = "CodElemento=" + CStr(.CodElemento) + " and gtMes=1"
                        Me.TAuxIAVolCoefBindingSource.DataSource = Me.m_Curvas.DefaultView
                        Me.Panel1.Enabled = True
                    Case 5
                        Me.Panel1.Enabled = False
                End Select
            Else
                Me.Panel1.Enabled = False
            End If

            ' The curve grid's element key is filled by defaults, so its column stays hidden.
            Me.CodElementoC.Visible = False

        End With

    End Sub

    Public Property ElementosCalculo() As AQTData.AQTDataSet.TAuxIAEmbalsesDataTable
        Get
            Return Me.m_ElementosCalculo
        End Get
        Set(ByVal value As AQTData.AQTDataSet.TAuxIAEmbalsesDataTable)
            m_ElementosCalculo = value
        End Set
    End Property

    Public Property Curvas() As AQTData.AQTDataSet.TAuxIAVolCoefDataTable
        Get
            Return m_Curvas
        End Get
        Set(ByVal value As AQTData.AQTDataSet.TAuxIAVolCoefDataTable)
            m_Curvas = value
        End Set
    End Property

    Public Property ListaElementos() As AQTData.AQTDataSet.TAuxEscElemDataTable
        Get
            Return m_ListaElemento
        End Get
        Set(ByVal value As AQTData.AQTDataSet.TAuxEscElemDataTable)
            m_ListaElemento = value
            ' The element list starts on type 12, matching the first element radio button.
            Me.m_ListaElemento.DefaultView.RowFilter = "CodTipoElem=12"
            Me.TAuxEscElemBindingSource.DataSource = Me.m_ListaElemento.DefaultView
        End Set
    End Property

    ''' <summary>
    ''' Shared by all five criterion buttons; each button's Tag holds its criterion number 1 to 5,
    ''' and only the button becoming checked acts.
    ''' </summary>
    Private Sub rbCriterio1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbCriterio2.CheckedChanged, rbCriterio1.CheckedChanged, rbCriterio3.CheckedChanged, rbCriterio4.CheckedChanged, rbCriterio5.CheckedChanged
        If CBool(sender.Checked) Then
            m_Indicador.tipoCurva = CInt(sender.tag)
            'Deshabilitar curva
            Dim r As Object = sender.tag
            If r = 1 Then
                ' Criteria 1 and 4 hide the month list and select the first month, so the curve
                ' grid edits a single curve; criteria 2, 3 and 5 show the list with nothing
                ' selected and the panel disabled.
                Me.listMeses.Visible = False
                Me.listMeses.SelectedIndex = 0
                Me.Panel1.Enabled = True
            ElseIf r = 2 Then
                Me.listMeses.Visible = True
                Me.listMeses.SelectedIndex = -1
                Me.Panel1.Enabled = False
            ElseIf r = 3 Then
                Me.listMeses.Visible = True
                Me.listMeses.SelectedIndex = -1
                Me.Panel1.Enabled = False
            ElseIf r = 4 Then
                Me.listMeses.Visible = False
                Me.listMeses.SelectedIndex = 0
                Me.Panel1.Enabled = True
            ElseIf r = 5 Then
                Me.listMeses.Visible = True
                Me.listMeses.SelectedIndex = -1
                Me.Panel1.Enabled = False
            End If
            Dim row As DataRowView
            ' The view filter here is whatever listMeses_SelectedIndexChanged last set, which the
            ' SelectedIndex assignment above may have just replaced, so only months present in
            ' that filtered view get checked.
            For Each row In Me.m_Curvas.DefaultView
                Me.listMeses.SetItemChecked(CInt(row.Item("gtMes") - 1), True)
            Next
        End If

    End Sub

    Private Sub rbTipo1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbTipo1.CheckedChanged, rbTipo2.CheckedChanged
        If CBool(sender.Checked) Then
            ' The button's Tag carries the action number, 1 or 2.
            m_Indicador.tipoAccion = CInt(sender.tag)
        End If
    End Sub


    Private Sub dgElementos_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgElementos.DataError

        ' Handling DataError replaces the grid's default error dialog with the resource message.
        MsgBox(My.Resources.msgValorNoValido, MsgBoxStyle.Information)

    End Sub

    Private Sub dgElementos_DefaultValuesNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dgElementos.DefaultValuesNeeded
        If e.Row.IsNewRow Then
            ' Fills the new row's keys from the current rule on platforms that raise this event;
            ' the column defaults set in the Indicador setter cover the rest.
            e.Row.Cells("CodElementoE").Value = Me.m_Indicador.CodElemento
            e.Row.Cells("codEscenarioE").Value = Me.m_Indicador.CodEscenario
        End If
    End Sub

    Private Sub dgCurva_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgCurva.DataError

        MsgBox(My.Resources.msgValorNoValido, MsgBoxStyle.Information)

    End Sub

    Private Sub dgCurva_DefaultValuesNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dgCurva.DefaultValuesNeeded
        If e.Row.IsNewRow Then
            e.Row.Cells("CodElementoC").Value = Me.m_Indicador.CodElemento
            e.Row.Cells("codEscenarioC").Value = Me.m_Indicador.CodEscenario
            If listMeses.SelectedIndex >= 0 Then
                ' A new curve row takes the selected month, index 4 giving gtMes 5, or month 1
                ' when nothing is selected.
                e.Row.Cells("gtMes").Value = listMeses.SelectedIndex + 1
            Else
                e.Row.Cells("gtMes").Value = 1
            End If
            'Ordeno
            If Me.dgCurva.Rows.Count - 1 = 0 Then
                'Primera fila
                e.Row.Cells("orden").Value = 1
            Else
                'Segunda o subsiguientes, busco el máximo orden
                '------------------------------------------------------------------------
                Dim mayor As Integer = 0
                ' Rows.Count includes the pending new row, so a count of 1 means this is the first
                ' real row. Otherwise the highest existing orden plus one is used, e.g. orders 1,
                ' 3 and 2 give 4.
                Dim row As DataGridViewRow
                For Each row In Me.dgCurva.Rows
                    If mayor < row.Cells("Orden").Value Then mayor = CInt(row.Cells("Orden").Value)
                Next
                e.Row.Cells("orden").Value = mayor + 1
            End If

        End If
    End Sub

    Private Sub rbElemento1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbElemento1.CheckedChanged
        ' Choosing element type 12 records it, disables the months-of-inflow box and restricts the
        ' element choices to type 12.
        If CBool(sender.Checked) Then 'Si pasa a estado chequeado
            m_Indicador.tipoElemento = 12
            Me.lblMesesAcumulados.Enabled = False
            Me.txtMesesAportacion.Enabled = False
            Me.m_ListaElemento.DefaultView.RowFilter = "CodTipoElem=12"
            Me.GtCodEmbalse.DataSource = Me.m_ListaElemento.DefaultView
        Else ' Si pasa a estado no chequeado
            ' On uncheck, the prompt appears only when the rule still has calculation rows and its
            ' stored type is still 12.
            If Me.m_ElementosCalculo.DefaultView.Count > 0 AndAlso m_Indicador.tipoElemento = 12 Then
                If MsgBox(My.Resources.msgIndicadorBorrarElementos, MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                    'Borra fila por fila las existentes en elementos cálculo
                    Try
                        Dim i As Integer
                        ' Deleted rows drop out of the view, so deleting from the last index down
                        ' keeps the remaining indexes valid.
                        For i = Me.m_ElementosCalculo.DefaultView.Count - 1 To 0 Step -1
                            Me.m_ElementosCalculo.DefaultView.Item(i).Row.Delete()
                        Next
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try

                Else
                    ' Declining re-checks this button, which unchecks rbElemento2 and runs the
                    ' checked branch again, restoring type 12 and the filtered list.
                    Me.rbElemento1.Checked = True
                End If
            End If
        End If
    End Sub

    Private Sub rbElemento2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbElemento2.CheckedChanged
        If CBool(sender.Checked) Then
            ' Type 20 enables the months-of-inflow box, the only case in which that value is
            ' edited.
            m_Indicador.tipoElemento = 20
            Me.lblMesesAcumulados.Enabled = True
            Me.txtMesesAportacion.Enabled = True
            Me.m_ListaElemento.DefaultView.RowFilter = "CodTipoElem=20"
            Me.GtCodEmbalse.DataSource = Me.m_ListaElemento.DefaultView
        Else
            ' Same rule as for type 12: prompt only when rows exist and the stored type is still
            ' 20.
            If Me.m_ElementosCalculo.DefaultView.Count > 0 AndAlso m_Indicador.tipoElemento = 20 Then
                'Hay elementos en la tabla
                If MsgBox(My.Resources.msgIndicadorBorrarElementos, MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                    'Borra fila por fila las existentes en elementos cálculo
                    Try
                        Dim i As Integer
                        For i = Me.m_ElementosCalculo.DefaultView.Count - 1 To 0 Step -1
                            Me.m_ElementosCalculo.DefaultView.Item(i).Row.Delete()
                        Next
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                Else
                    ' Declining restores type 20 through this handler's checked branch.
                    Me.rbElemento2.Checked = True
                End If
            End If
        End If
    End Sub

    Private Sub listMeses_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles listMeses.ItemCheck
        ' e.NewValue is the state about to be applied, so the panel follows the month's new check
        ' state, including checks made from code.
        If e.NewValue = CheckState.Checked Then
            Me.Panel1.Enabled = True
        Else
            Me.Panel1.Enabled = False
        End If

    End Sub

    Private Sub listMeses_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles listMeses.SelectedIndexChanged
        ' Shows the curve rows of the selected month for this rule, e.g. index 2 and CodElemento 7
        ' give "gtMes=3 and CodElemento=7"; index -1 yields gtMes=0.
        Me.m_Curvas.DefaultView.RowFilter = "gtMes=" + CStr(Me.listMeses.SelectedIndex + 1) + " and " + _
                                            "CodElemento=" + CStr(m_Indicador.CodElemento)
        Me.TAuxIAVolCoefBindingSource.DataSource = Me.m_Curvas.DefaultView

        ' The curve panel can be edited only when a month is selected and that month is checked.
        If Me.listMeses.SelectedIndex = -1 Then
            Me.Panel1.Enabled = False
        ElseIf Me.listMeses.GetItemChecked(Me.listMeses.SelectedIndex) = True Then
            Me.Panel1.Enabled = True
        Else
            Me.Panel1.Enabled = False
        End If

    End Sub

End Class
