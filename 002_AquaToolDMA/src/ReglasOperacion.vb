' Lists operating rules held as rows of an alarm-indicator table by their names, and lets the user
' add, edit or delete them. Setting Indicadores fills the list box, and each list entry is matched
' back to its row by name. Editing passes the shared tables and the selected row to the
' ReglasOperacionEditar dialog and copies the row's values back on OK. Deleting removes the rule's
' rows from the calculation-element and curve tables, then the rule itself. ElementosCalculo,
' Curvas and ListaElementos must be set before editing or deleting.
Imports AQTData.AQTDataSet

Public Class ReglasOperacion
    Dim m_Indic As IndicAlarmaDataTable
    Dim m_ElementosCalculo As AQTData.AQTDataSet.TAuxIAEmbalsesDataTable
    Dim m_Curvas As AQTData.AQTDataSet.TAuxIAVolCoefDataTable
    Dim m_ListaElemento As TAuxEscElemDataTable

    Public Property Indicadores() As IndicAlarmaDataTable
        Get
            Return m_Indic
        End Get
        Set(ByVal value As IndicAlarmaDataTable)
            ' Replaces the whole list, so list positions follow the table's row order at the
            ' moment of assignment.
            m_Indic = value
            lstIndicadores.Items.Clear()
            Dim indicador As IndicAlarmaRow
            For Each indicador In m_Indic
                lstIndicadores.Items.Add(indicador.gtNombre)
            Next
        End Set
    End Property
    Private Sub btnEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditar.Click
        If lstIndicadores.SelectedIndex >= 0 Then
            ' Filters the default view by name, doubling single quotes as the DataColumn
            ' expression syntax requires. Item(0) takes the first match, so rule names are treated
            ' as unique.
            m_Indic.DefaultView.RowFilter = "gtNombre='" & Replace(CStr(lstIndicadores.SelectedItem), "'", "''") & "'"
            ReglasOperacionEditar.ListaElementos = Me.ListaElementos
            ReglasOperacionEditar.ElementosCalculo = Me.ElementosCalculo
            ReglasOperacionEditar.Curvas = Me.Curvas
            ' The editor gets the row itself. On OK its ItemArray is copied back, and the list
            ' entry takes the name typed in the dialog, so list and table stay in step.
            ReglasOperacionEditar.Indicador = m_Indic.DefaultView.Item(0).Row

            If ReglasOperacionEditar.ShowDialog = Windows.Forms.DialogResult.OK Then
                m_Indic.DefaultView.Item(0).Row.ItemArray = ReglasOperacionEditar.Indicador.ItemArray
                lstIndicadores.Items.Item(lstIndicadores.SelectedIndex) = ReglasOperacionEditar.txtNombre.Text
            End If
            ' The editor is used through its default form instance, so disposing it makes the next
            ' access create a fresh dialog.
            ReglasOperacionEditar.Dispose()
        Else
            MsgBox(My.Resources.msgSeleccionarReglaOperacion, MsgBoxStyle.Critical)
        End If

    End Sub

    Public Property ElementosCalculo() As AQTData.AQTDataSet.TAuxIAEmbalsesDataTable
        Get
            Return m_ElementosCalculo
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
        End Set
    End Property


    Private Sub lstIndicadores_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstIndicadores.DoubleClick
        btnEditar_Click(sender, e)
    End Sub


    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Dim row As IndicAlarmaRow
        row = m_Indic.NewIndicAlarmaRow
        ' The new code is one past the highest CodElemento in the current scenario. Compute
        ' returns DBNull when no row matches, which gives 1. For example, existing codes 1 and 3
        ' give 4.
        If IsDBNull(m_Indic.Compute("max(CodElemento)", "CodEscenario=" & Main.AqtData.praCodEscenario)) Then
            row.CodElemento = 1
        Else
            row.CodElemento = m_Indic.Compute("max(CodElemento)", "CodEscenario=" & Main.AqtData.praCodEscenario) + 1
        End If
        row.CodEscenario = Main.AqtData.praCodEscenario
        row.tipoCurva = 1
        row.tipoElemento = 12
        row.tipoAccion = 1
        row.mesesAportacion = 12
        ' Builds the default name from the resource text plus the code, then selects it so the
        ' editor opens on the new row at once.
        row.gtNombre = My.Resources.tbt_ReglaOperacion & row.CodElemento
        m_Indic.AddIndicAlarmaRow(row)
        lstIndicadores.Items.Add(row.gtNombre)
        lstIndicadores.SelectedItem = row.gtNombre
        btnEditar_Click(sender, e)
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Dim i As Integer
        If lstIndicadores.SelectedIndex >= 0 Then
            m_Indic.DefaultView.RowFilter = "gtNombre='" & Replace(CStr(lstIndicadores.SelectedItem), "'", "''") & "'"
            m_ElementosCalculo.DefaultView.RowFilter = "CodElemento=" & CType(m_Indic.DefaultView.Item(0).Row, IndicAlarmaRow).CodElemento
            ' Loops backwards because deleting a row drops it from the filtered view and shifts
            ' the indices of the rows after it.
            For i = m_ElementosCalculo.DefaultView.Count - 1 To 0 Step -1
                m_ElementosCalculo.DefaultView(i).Row.Delete()
            Next

            m_Curvas.DefaultView.RowFilter = "CodElemento=" & CType(m_Indic.DefaultView.Item(0).Row, IndicAlarmaRow).CodElemento
            For i = m_Curvas.DefaultView.Count - 1 To 0 Step -1
                m_Curvas.DefaultView(i).Row.Delete()
            Next

            ' The rule row is deleted last, because the two filters above read its CodElemento.
            m_Indic.DefaultView.Item(0).Row.Delete()
            lstIndicadores.Items.RemoveAt(lstIndicadores.SelectedIndex)
        Else
            MsgBox(My.Resources.msgSeleccionarReglaOperacion, MsgBoxStyle.Critical)
        End If
    End Sub



End Class
