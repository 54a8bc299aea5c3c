''' <summary>
''' Shows the scenario's modulation curves in a grid where the user can add, edit, delete or pick
''' one, and charts the selected curve. Setting NumCurva loads the table from Main.AqtData and
''' stores the row index of that id in m_index. The grid's binding-complete handler then selects and
''' scrolls to that row, so NumCurva is set before the dialog is shown. OK saves the edits, while
''' Asignar saves and returns the current curve id through NumCurva with DialogResult Yes. Ids of
''' in-use curves the user deletes are collected in CurvasBorradas, which is emptied on each Load.
''' </summary>
Public Class CurvasModulacion
    ''' <summary>
    ''' Table bound to the grid, replaced whenever NumCurva is set or a curve is added.
    ''' </summary>
    Dim mc As AQTData.AQTDataSet.MC_curvasModulacionDataTable
    Private m_NumCurva As Integer
    ''' <summary>
    ''' Row to select after the grid rebinds, updated by NumCurva, adding, clicking or deleting.
    ''' </summary>
    Private m_index As Integer
    Dim m_CurvasBorradas As New ArrayList

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Committing the pending grid edit first makes sure UpdateCurvaModulacion writes the last
        ' typed value.
        Me.GridBindingSource.EndEdit()
        Main.AqtData.UpdateCurvaModulacion(mc)
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel

    End Sub

    Private Sub btnAsignarCurva_Click(sender As Object, e As EventArgs) Handles btnAsignarCurva.Click
        Me.GridBindingSource.EndEdit()
        Main.AqtData.UpdateCurvaModulacion(mc)
        'Recupera el Id de la curva sobre la que se pulsa Asignar
        m_NumCurva = mc.Rows(dwCurva.CurrentRow.Index)("id")
        ' Yes, rather than OK, tells the caller to read NumCurva as the chosen curve.
        Me.DialogResult = Windows.Forms.DialogResult.Yes
        Me.Close()
    End Sub

    Public Property NumCurva() As Integer
        Get
            Return m_NumCurva
        End Get
        Set(ByVal Value As Integer)
            m_NumCurva = Value
            'Carga el datasource del grid, el identificador de la curva MC_EDA.undemCurva 
            'y actualiza el indice de la curva
            mc = Main.AqtData.DameCurvasEscenario
            Me.GridBindingSource.DataSource = mc
            Dim i As Integer
            ' With ids 1, 4, 7 and NumCurva = 4 this sets m_index = 1; if no id matches, m_index
            ' keeps its previous value.
            For i = 0 To mc.Rows.Count - 1
                If mc.Rows(i)("id") = m_NumCurva Then
                    m_index = i
                    Exit For
                End If
            Next
        End Set
    End Property

    Private Sub btnNuevo_Click(sender As System.Object, e As System.EventArgs) Handles btnNuevo.Click
        Me.GridBindingSource.EndEdit()
        ' Asks only when the table holds unsaved rows; answering No cancels the whole add, so the
        ' add dialog never opens over unsaved edits.
        If mc.GetChanges(DataRowState.Added Or DataRowState.Deleted Or DataRowState.Modified) IsNot Nothing Then
            If MsgBox(My.Resources.mgbAceptarCambiosCurvasModulacion, MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
            Me.GridBindingSource.EndEdit()
            Main.AqtData.UpdateCurvaModulacion(mc)
        End If
        'Levanta el formulario de aniadir curva
        If CurvasModulacionAdd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            'recarga el datasource y posiciona en el index
            mc = Main.AqtData.DameCurvasEscenario
            Me.GridBindingSource.DataSource = mc
            ' The new curve's id is read from the add dialog's current item, which must happen
            ' before that dialog is disposed.
            m_NumCurva = CurvasModulacionAdd.MCcurvasModulacionBindingSource.Current.item("id")
            'Libera el dialogo para aniadir curva antes de salir realizando el aniadir
            CurvasModulacionAdd.Dispose()
            Dim i As Integer
            ' The loop runs over the grid's rows but reads ids from mc, relying on both having the
            ' same order.
            For i = 0 To dwCurva.Rows.Count - 1
                If mc.Rows(i)("id") = m_NumCurva Then
                    m_index = i
                    Exit For
                End If
            Next
            ' Clears every selection so only the new curve ends up highlighted.
            For i = 0 To dwCurva.Rows.Count - 1
                dwCurva.Rows(i).Selected = False
            Next
            dwCurva.CurrentCell = dwCurva.Item(0, m_index)
            dwCurva.Rows(m_index).Selected = True
            dwCurva.FirstDisplayedScrollingRowIndex = m_index
        End If
    End Sub

    Private Sub dwCurva_DataBindingComplete(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewBindingCompleteEventArgs) Handles dwCurva.DataBindingComplete
        Dim i As Integer
        For i = 0 To dwCurva.Rows.Count - 1
            dwCurva.Rows(i).Selected = False
        Next
        Try
            ' Fires after each DataSource change, applying the index found by NumCurva or by the
            ' add loop.
            dwCurva.CurrentCell = dwCurva.Item(0, m_index)
            dwCurva.Rows(m_index).Selected = True
            dwCurva.FirstDisplayedScrollingRowIndex = m_index
        Catch ex As Exception
            'puede fallar si no hay puntos en el datasource
            dwCurva.CurrentCell = dwCurva.Item(0, 0)
            dwCurva.Rows(0).Selected = True
            dwCurva.FirstDisplayedScrollingRowIndex = 0
        End Try
    End Sub


    Private Sub dwCurva_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dwCurva.CellContentClick
        Dim i As Integer
        For i = 0 To dwCurva.Rows.Count - 1
            dwCurva.Rows(i).Selected = False
        Next
        ' The clicked row becomes m_index, so a later rebind returns to it.
        m_index = e.RowIndex
        dwCurva.CurrentCell = dwCurva.Item(0, m_index)
        dwCurva.Rows(m_index).Selected = True
        dwCurva.FirstDisplayedScrollingRowIndex = m_index
    End Sub

    Private Sub dwCurva_UserDeletingRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowCancelEventArgs) Handles dwCurva.UserDeletingRow
        Dim idCurva As Integer = e.Row.DataBoundItem("id")

        ' Id 1 is the unit curve and can never be deleted; cancelling keeps the row in the grid.
        If idCurva = 1 Then
            'curva de unidad especial
            MsgBox(My.Resources.msgCurvaUnidad, MsgBoxStyle.Critical)
            e.Cancel = True
            Exit Sub
        End If

        ' Unused curves are deleted without a prompt; used ones are unassigned from the nodes at
        ' once, before OK is pressed.
        If Main.AqtData.CalidadEstaUsadaLaCurvaTemporal(idCurva) Then
            If MsgBox(My.Resources.msgCurvaUsada, MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                'borra las curvas y su asignacion a los nudos
                m_CurvasBorradas.Add(idCurva)
                Main.AqtData.CalidadDesAsignarCurvaTemporal(idCurva)
                e.Cancel = False 'permite borrar la curva si se han borrado todas las asignaciones
            Else
                e.Cancel = True 'no borre la curva si no se desean borrar las asignaciones
                Exit Sub
            End If
        End If
        m_index = e.Row.Index
    End Sub


    Private Sub GridSelectChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dwCurva.SelectionChanged
        Try
            ' Exceptions raised here while a row is being deleted are swallowed so the chart
            ' simply is not redrawn.
            If dwCurva.CurrentRow.DataBoundItem Is Nothing Then Exit Sub
            general.GraficosCalidadConducciones(Chart1, dwCurva.CurrentRow.DataBoundItem.row)
        Catch ex As Exception
            'se esta borrando una curva
        End Try
    End Sub

    ReadOnly Property CurvasBorradas() As ArrayList
        Get
            ' Returns the dialog's own list, so the caller sees every id added during this
            ' showing.
            Return m_CurvasBorradas
        End Get
    End Property

    Private Sub CurvasModulacion_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Cleared on every Load so ids from an earlier showing are not reported again.
        m_CurvasBorradas.Clear()
    End Sub
End Class
