' A dialog for choosing one element from a table the caller supplies, filtered by a name substring
' and by element type, which then exposes the chosen element's code. The caller assigns Elementos
' and TiposElem to bind the grid and the type combo, and can set Renumerar to make the grid
' editable. Searching rebuilds the view's row filter, and accepting reads the code of the row at
' the binding position into CodElem.
Imports AQTData.AQTDataSet
Imports AqtData

Public Class BuscarElemento
    Dim m_Elem As TAuxEscElemDataTable
    Public Property Elementos() As TAuxEscElemDataTable
        Get
            Return m_Elem
        End Get
        Set(ByVal value As TAuxEscElemDataTable)
            m_Elem = value
            TAuxEscElemBindingSource.DataSource = m_Elem
            CodElementoDataGridViewTextBoxColumn.Visible = False
            CodEscenario.Visible = False
        End Set
    End Property
    Dim mTipos As TAuxElemTipoDataTable
    Public Property TiposElem() As TAuxElemTipoDataTable
        Get
            Return mTipos

        End Get
        Set(ByVal value As TAuxElemTipoDataTable)
            mTipos = value
            TAuxElemTipoBindingSource.DataSource = mTipos
        End Set
    End Property
    Private Sub BuscarElemento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Wraps bracket and wildcard characters in brackets so the LIKE filter matches them literally,
    ''' and doubles single quotes so they cannot end the literal; for example "50%" becomes "50[%]".
    ''' </summary>
    Private Shared Function EscaparFiltroLike(ByVal texto As String) As String
        Dim sb As New System.Text.StringBuilder()
        For Each c As Char In texto
            If c = "["c OrElse c = "]"c OrElse c = "*"c OrElse c = "%"c Then
                sb.Append("[").Append(c).Append("]")
            ElseIf c = "'"c Then
                sb.Append("''")
            Else
                sb.Append(c)
            End If
        Next
        Return sb.ToString()
    End Function

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        ' La vista va a la fuente antes del filtro: asignarla después lo borra (Mono).
        TAuxEscElemBindingSource.DataSource = m_Elem.DefaultView
        If txtBuscar.Text <> "" Then
            ' The asterisks on both sides make the name match anywhere in NomElem.
            m_Elem.DefaultView.RowFilter = "NomElem like '*" & EscaparFiltroLike(txtBuscar.Text) & "*'"
            If cmbTipoElemento.SelectedValue IsNot Nothing Then
                ' The type condition is ANDed onto the name filter, so both must hold.
                m_Elem.DefaultView.RowFilter = m_Elem.DefaultView.RowFilter + " and CodTipoElem=" & cmbTipoElemento.SelectedValue
            End If
        Else
            If cmbTipoElemento.SelectedValue IsNot Nothing Then
                m_Elem.DefaultView.RowFilter = "CodTipoElem=" & cmbTipoElemento.SelectedValue
            Else
                ' With no text and no type selected, the empty filter shows every row.
                m_Elem.DefaultView.RowFilter = ""
            End If
        End If
        ' The code columns are hidden again after the data source is reassigned, as the Elementos
        ' setter does.
        CodElementoDataGridViewTextBoxColumn.Visible = False
        CodEscenario.Visible = False
    End Sub
    Dim m_Cod As Long
    Public ReadOnly Property CodElem() As Long
        Get
            Return m_Cod
        End Get
    End Property
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Try
            ' The binding position follows the filtered view, so it indexes the visible grid row;
            ' any failure, such as an empty grid, leaves CodElem at 0.
            m_Cod = dwElem.Rows(TAuxEscElemBindingSource.Position).Cells("CodElementoDataGridViewTextBoxColumn").Value
        Catch ex As Exception
            m_Cod = 0
        End Try
    End Sub
    Private Sub dwElem_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dwElem.CellDoubleClick
        ' In renumbering mode a double-click is left for cell editing instead of closing the
        ' dialog.
        If Not mRenumerar Then
            DialogResult = Windows.Forms.DialogResult.OK
            btnAceptar_Click(sender, e)
        End If
    End Sub
    Dim mRenumerar As Boolean
    Public Property Renumerar() As Boolean
        Get
            Return mRenumerar
        End Get
        Set(ByVal value As Boolean)
            mRenumerar = value
            ' Renumbering mode changes the title, shows the NumUser column and lets cells be
            ' edited by keystroke or F2.
            If mRenumerar Then
                Me.Text = My.Resources.win_Renumerar
                NumUser.Visible = True
                dwElem.EditMode = Windows.Forms.DataGridViewEditMode.EditOnKeystrokeOrF2
            Else
                Me.Text = My.Resources.winBuscar
                NumUser.Visible = False
                dwElem.EditMode = Windows.Forms.DataGridViewEditMode.EditProgrammatically
            End If
        End Set
    End Property
End Class
