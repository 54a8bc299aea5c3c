' Windows Forms dialog that edits one aquifer element of a scenario, modelled either as a
' multi-cell table or as an eigenvalue model chosen through Tipo. The caller passes in typed
' DataTables through the properties: eigenvalues, initial state, elemental actions, control
' parameters and two transfer matrices that share one row type. The grids edit these tables in
' place, so changes show up in the caller's tables. NumCeldas is the shared dimension: each
' eigenvalue index needs an initial-state row and one matrix row per action and per parameter, and
' the new-row handlers, the delete handlers and NumCeldas_ValueChanged keep these tables in step.
' Tipo should be set before ParamControl, and ParamControl before Elemento, because those setters
' read what the earlier ones stored, while btnLeerAquival replaces every table with a text file
' parsed by CargaArchivo, LeeVector and SigValor.
Imports AQTData.Data
Imports AQTData.AQTDataSet
Imports AQTData.Data.C_AcuifMatrizDePaso
Imports AQTData.Data.C_AcuifAutovalores
Imports AQTData.Data.C_AcuifEstadoInicial
Imports AQTData.Data.C_MC_CondInicial

Public Class Acuifero7

    ''' <summary>
    ''' Setting the flag also switches the tdSimGes caption between the two mode names.
    ''' </summary>
    Public Property EsOptiGes() As Boolean
        Get
            Return _EsOptiGes
        End Get
        Set(ByVal value As Boolean)
            _EsOptiGes = value
            If _EsOptiGes Then
                tdSimGes.Text = "OptiGes"
            Else
                tdSimGes.Text = "SimGes"
            End If
        End Set
    End Property

    ''' <summary>
    ''' SelectedValue is compared late-bound: a selected parameter code of zero or less disables the
    ''' threshold box, and any positive code enables it.
    ''' </summary>
    Private Sub cmbParamControl_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbParamControl.SelectedIndexChanged
        If CType(sender, ComboBox).SelectedValue <= 0 Then
            txtgtValUmbPC.Enabled = False
        Else
            txtgtValUmbPC.Enabled = True
        End If
    End Sub

    Private _EsOptiGes As Boolean

    ''' <summary>
    ''' Aquifer object whose Nombre is bound to txtNombre by the Acuifero setter.
    ''' </summary>
    Private _Acuifero As AquaTool.Elementos.Acuifero7
    ''' <summary>
    ''' Aquifer row being edited; its CodElemento and CodEscenario are stamped on every row this
    ''' form creates.
    ''' </summary>
    Private m_Elemento As AcuiferosRow
    Private m_Escenario As TAuxEscElemRow
    'Parámetros de control
    Private m_ParamControl As TAuxParContDataTable
    Private m_AccElem As TAuxAccElemDataTable
    ''' <summary>
    ''' One row per eigenvalue index; its row count is read as the current dimension by
    ''' NumCeldas_ValueChanged.
    ''' </summary>
    Private m_Autovalores As AcuifAutovaloresDataTable

    Private m_EstadoInicial As AcuifEstadoInicialDataTable
    ''' <summary>
    ''' Action transfer matrix: one row per pair of action code (CODAcElem) and eigenvalue index,
    ''' and rows created here carry Indice2 = 0.
    ''' </summary>
    Private m_MatrizPaso As AcuifMatrizdePasoDataTable
    ''' <summary>
    ''' Same row type for control parameters: CODAcElem holds the parameter's CodParCont and Indice2
    ''' is 1.
    ''' </summary>
    Private m_MatrizPasoParam As AcuifMatrizdePasoDataTable
    ''' <summary>
    ''' Model kind; it decides whether the parameter grids are shown and bound, and whether
    ''' NumCeldas_ValueChanged resizes the parameter matrix.
    ''' </summary>
    Private m_Tipo As TipoElemento

    ''' <summary>
    ''' Runs when the user starts a new parameter row. The new code is one more than the largest
    ''' CodParCont, so codes 1 and 3 give 4, and an empty table, where Compute returns DBNull, gives
    ''' 1. A blank parameter matrix column of NumCeldas rows is then built for that code.
    ''' </summary>
    Private Sub dwParametros_DefaultValuesNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dwParametros.DefaultValuesNeeded
        If e.Row.IsNewRow Then
            e.Row.Cells("codEscenario").Value = m_Elemento.CodEscenario
            e.Row.Cells("CodAcu").Value = m_Elemento.CodElemento

            Dim lCODAcElem As Integer
            If IsDBNull(m_ParamControl.Compute("max(CodParCont)", "1=1")) Then
                lCODAcElem = 1
            Else
                lCODAcElem = m_ParamControl.Compute("max(CodParCont)", "1=1") + 1
            End If
            e.Row.Cells("CodParCont").Value = lCODAcElem

            'Añadir en la matriz de paso para el parámetro un autovector con ceros para el nuevo parámetro añadido
            Dim lrowNewMDP As AcuifMatrizdePasoRow
            With m_MatrizPasoParam
                Dim x As Integer
                ' Rows already holding this code for the element are removed first, so raising the
                ' event again for the same code does not leave duplicate rows.
                For Each lrowOld As DataRow In m_MatrizPasoParam.Select("CODAcElem=" & lCODAcElem & " and CodElemento=" & m_Elemento.CodElemento & " and CodEscenario=" & m_Elemento.CodEscenario)
                    lrowOld.Delete()
                Next
                ' Adds one null-valued row per eigenvalue index 1..NumCeldas; for example,
                ' NumCeldas = 3 gives indices 1, 2 and 3.
                For x = 1 To System.Convert.ToInt32(NumCeldas.Value)
                    lrowNewMDP = m_MatrizPasoParam.NewRow
                    lrowNewMDP.CodEscenario = m_Elemento.CodEscenario
                    lrowNewMDP.CodElemento = m_Elemento.CodElemento
                    lrowNewMDP.CODAcElem = lCODAcElem
                    lrowNewMDP.IndiceAutoValor = x
                    lrowNewMDP.Indice2 = 1  'Los valores 1 se reservan para las matrices de paso de los parámetros
                    lrowNewMDP.SetValorNull()
                    m_MatrizPasoParam.AddAcuifMatrizdePasoRow(lrowNewMDP)
                Next
            End With

            'Asignar el rowfilter para que sólo muestre los coeficientes de la acción elemental seleccionada
            m_MatrizPasoParam.DefaultView.RowFilter = "CODAcElem=" & lCODAcElem
            ' Only the new parameter's rows are shown, and the combo is rebound to the parameter
            ' view so that it lists the new entry.
            dwMatrizPasoParam.DataSource = m_MatrizPasoParam.DefaultView
            cmbParamControl.DataSource = m_ParamControl.DefaultView
        End If
    End Sub

    'Selección diferente de fila en el control de parámetros
    Private Sub dwParametros_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dwParametros.SelectionChanged
        ' With no current row there is no code to filter by.
        If sender.currentrow Is Nothing Then Exit Sub

        ' The placeholder new row has no code yet, so the filter is left as it was.
        If Not CType(sender, Windows.Forms.DataGridView).CurrentRow.IsNewRow Then
            'Asignar el rowfilter para que sólo muestre los coeficientes del parámetro seleccionado
            m_MatrizPasoParam.DefaultView.RowFilter = "CODAcElem=" & Me.dwParametros.CurrentRow.Cells("CodParCont").Value
            dwMatrizPasoParam.DataSource = m_MatrizPasoParam.DefaultView
        End If
    End Sub

    ''' <summary>
    ''' Removes the deleted parameter's matrix rows so that no column outlives its parameter.
    ''' </summary>
    Private Sub dwParametros_UserDeletingRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowCancelEventArgs) Handles dwParametros.UserDeletingRow
        Dim lRow As Integer
        Dim lCODAcElem As Integer = e.Row.Cells("CodParCont").Value
        Try
            ' The loop runs backwards because Delete on a row still in the Added state removes it
            ' from Rows at once, which would shift later indexes. Rows already marked Deleted are
            ' skipped because reading their fields throws. Errors are swallowed and the grid
            ' deletion goes ahead.
            For lRow = m_MatrizPasoParam.Rows.Count - 1 To 0 Step -1
                If m_MatrizPasoParam.Rows(lRow).RowState <> DataRowState.Deleted AndAlso m_MatrizPasoParam.Rows(lRow).Item("CODAcElem") = lCODAcElem Then
                    m_MatrizPasoParam.Rows(lRow).Delete()
                End If
            Next

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' A new eigenvalue row gets the next free index: indexes 1..4 give 5, and an empty table gives
    ''' 1. No matching initial-state or matrix rows are added here; only NumCeldas_ValueChanged
    ''' creates those.
    ''' </summary>
    Private Sub dwAutovalores_DefaultValuesNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dwAutovalores.DefaultValuesNeeded
        If e.Row.IsNewRow Then
            e.Row.Cells("codEscenario").Value = m_Elemento.CodEscenario
            e.Row.Cells("CodElemento").Value = m_Elemento.CodElemento
            Dim maximo As Object = m_Autovalores.Compute("max(IndiceAutovalor)", "1=1")
            e.Row.Cells("IndiceAutovalor").Value = If(IsDBNull(maximo), 1, maximo + 1)
        End If
    End Sub

    ''' <summary>
    ''' Numbers new actions the same way as parameters, but on CodAcElem of m_AccElem. The new
    ''' action's matrix rows use Indice2 = 0, and no earlier rows are cleared.
    ''' </summary>
    Private Sub dwAcciones_DefaultValuesNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dwAcciones.DefaultValuesNeeded
        If e.Row.IsNewRow Then
            e.Row.Cells("codEscenario").Value = m_Elemento.CodEscenario
            e.Row.Cells("CodAcu").Value = m_Elemento.CodElemento
            Dim lCODAcElem As Integer
            If IsDBNull(m_AccElem.Compute("max(CodAcElem)", "1=1")) Then
                lCODAcElem = 1
            Else
                lCODAcElem = m_AccElem.Compute("max(CodAcElem)", "1=1") + 1
            End If
            e.Row.Cells("CODAcElem").Value = lCODAcElem

            'Añadir en la matriz de paso un autovector con ceros para la nueva acción
            Dim lrowNewMDP As AcuifMatrizdePasoRow
            With m_MatrizPaso
                Dim x As Integer
                For x = 1 To System.Convert.ToInt32(NumCeldas.Value)
                    lrowNewMDP = m_MatrizPaso.NewRow
                    lrowNewMDP.CodEscenario = m_Elemento.CodEscenario
                    lrowNewMDP.CodElemento = m_Elemento.CodElemento
                    lrowNewMDP.CODAcElem = lCODAcElem
                    lrowNewMDP.IndiceAutoValor = x
                    lrowNewMDP.Indice2 = 0
                    lrowNewMDP.SetValorNull()
                    m_MatrizPaso.AddAcuifMatrizdePasoRow(lrowNewMDP)
                Next
            End With

            'Asignar el rowfilter para que sólo muestre los coeficientes de la acción elemental seleccionada
            m_MatrizPaso.DefaultView.RowFilter = "CODAcElem=" & lCODAcElem
            ' Binding the table itself shows its DefaultView, so the row filter set just above
            ' still applies.
            dwMatrizPaso.DataSource = m_MatrizPaso
        End If
    End Sub

    ''' <summary>
    ''' Does for the action matrix what dwParametros_UserDeletingRow does for the parameter matrix,
    ''' with the same backward loop and the same skip of Deleted rows.
    ''' </summary>
    Private Sub dwAcciones_UserDeletingRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowCancelEventArgs) Handles dwAcciones.UserDeletingRow
        Dim lRow As Integer
        Dim lCODAcElem As Integer = e.Row.Cells("CODAcElem").Value
        Try
            For lRow = m_MatrizPaso.Rows.Count - 1 To 0 Step -1
                If m_MatrizPaso.Rows(lRow).RowState <> DataRowState.Deleted AndAlso m_MatrizPaso.Rows(lRow).Item("CODAcElem") = lCODAcElem Then
                    m_MatrizPaso.Rows(lRow).Delete()
                End If
            Next

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A fresh DataView is built here, sorted by IndiceAutoValor and limited to current rows, so
    ''' the table's DefaultView filter is left untouched.
    ''' </summary>
    Private Sub dwAcciones_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dwAcciones.SelectionChanged
        If sender.currentrow Is Nothing Then Exit Sub

        If Not CType(sender, Windows.Forms.DataGridView).CurrentRow.IsNewRow Then
            Dim lView As DataView = New DataView(m_MatrizPaso, "CODAcElem=" & dwAcciones.CurrentRow.Cells("CodAcElem").Value, "IndiceAutoValor", DataViewRowState.CurrentRows)
            dwMatrizPaso.DataSource = lView
        End If
    End Sub

    ''' <summary>
    ''' Shared by five grids. A message appears only when a bad value fails on commit; in other
    ''' contexts the error is dropped without a dialog.
    ''' </summary>
    Private Sub dwGrid_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dwEstadoInicial.DataError, dwMatrizPaso.DataError, dwAcciones.DataError, dwAutovalores.DataError, dwCondIniciales.DataError
        If (e.Context And DataGridViewDataErrorContexts.Commit) = DataGridViewDataErrorContexts.Commit Then
            MsgBox(My.Resources.msgValorNoValido, MsgBoxStyle.Critical)
        End If
    End Sub

    ''' <summary>
    ''' A new initial-condition row starts with cargaHipo 0 and is tied to this element and
    ''' scenario.
    ''' </summary>
    Private Sub dwCondIniciales_DefaultValuesNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dwCondIniciales.DefaultValuesNeeded
        If e.Row.IsNewRow Then
            e.Row.Cells("cargaHipo").Value = 0
            e.Row.Cells("codOrigen").Value = m_Elemento.CodElemento
            e.Row.Cells("codEscenario").Value = m_Elemento.CodEscenario
        End If
    End Sub

    ''' <summary>
    ''' Resizes every dimension-dependent table to NumCeldas, taking the eigenvalue row count as the
    ''' current size.
    ''' </summary>
    Private Sub NumCeldas_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumCeldas.ValueChanged
        Dim lDimOrig As Integer = m_Autovalores.Rows.Count
        Dim x As Integer
        Dim lrowAutovalores As AcuifAutovaloresRow
        Dim lrowEstadoInicial As AcuifEstadoInicialRow
        Dim lrowNewMDP As AcuifMatrizdePasoRow

        ' Going from 3 to 5 with two live actions adds indexes 4 and 5: two eigenvalue rows, two
        ' initial-state rows and four action matrix rows. In the eigenvalue model it also adds one
        ' parameter matrix row per parameter and index.
        If Me.NumCeldas.Value > lDimOrig Then
            'Aumentamos el tamaño del valor alfa
            For x = lDimOrig + 1 To System.Convert.ToInt32(NumCeldas.Value)


                lrowAutovalores = m_Autovalores.NewRow

                lrowAutovalores.CodEscenario = m_Elemento.CodEscenario
                lrowAutovalores.CodElemento = m_Elemento.CodElemento
                lrowAutovalores.IndiceAutovalor = x


                lrowAutovalores.SetValorNull()
                m_Autovalores.AddAcuifAutovaloresRow(lrowAutovalores)

                lrowEstadoInicial = m_EstadoInicial.NewRow

                lrowEstadoInicial.CodEscenario = m_Elemento.CodEscenario
                lrowEstadoInicial.CodElemento = m_Elemento.CodElemento
                lrowEstadoInicial.IndiceAutovalor = x


                lrowEstadoInicial.SetValorNull()
                m_EstadoInicial.AddAcuifEstadoInicialRow(lrowEstadoInicial)


                ' Actions marked Deleted are skipped so that they get no new matrix rows.
                For Each rowAcciones As TAuxAccElemRow In m_AccElem
                    If rowAcciones.RowState = DataRowState.Deleted Then Continue For
                    lrowNewMDP = m_MatrizPaso.NewRow
                    lrowNewMDP.CodEscenario = m_Elemento.CodEscenario
                    lrowNewMDP.CodElemento = m_Elemento.CodElemento
                    lrowNewMDP.CODAcElem = rowAcciones.CODAcElem
                    lrowNewMDP.IndiceAutoValor = x
                    lrowNewMDP.Indice2 = 0
                    lrowNewMDP.SetValorNull()
                    m_MatrizPaso.AddAcuifMatrizdePasoRow(lrowNewMDP)
                Next

                If m_Tipo = TipoElemento.AcuiferoAutovalores Then
                    For Each rowParametros As TAuxParContRow In m_ParamControl
                        If rowParametros.RowState = DataRowState.Deleted Then Continue For
                        lrowNewMDP = m_MatrizPasoParam.NewRow
                        lrowNewMDP.CodEscenario = m_Elemento.CodEscenario
                        lrowNewMDP.CodElemento = m_Elemento.CodElemento
                        lrowNewMDP.CODAcElem = rowParametros.CodParCont
                        lrowNewMDP.IndiceAutoValor = x
                        lrowNewMDP.Indice2 = 1
                        lrowNewMDP.SetValorNull()
                        m_MatrizPasoParam.AddAcuifMatrizdePasoRow(lrowNewMDP)
                    Next
                End If
            Next
        ElseIf Me.NumCeldas.Value < lDimOrig Then
            ' Shrinking asks for confirmation first. The loop runs from the last position
            ' downwards, deleting eigenvalue and initial-state rows by position x, which relies on
            ' those rows being stored in index order, along with the matrix rows whose index is x
            ' + 1. Going from 5 to 3 handles x = 4 and 3, that is, indexes 5 and 4.
            If MsgBox(My.Resources.errEliminarCeldasAcuifero, MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                'Reducimos el tamaño del valor alfa
                For x = lDimOrig - 1 To System.Convert.ToInt32(NumCeldas.Value) Step -1
                    'Quitamos una fila a la DataTable Autovalores
                    m_Autovalores.Rows(x).Delete()
                    'Quitamosuna fila a la DataTable EstadoInicial
                    m_EstadoInicial.Rows(x).Delete()
                    'Eliminamos una fila de la MatrizDePaso para cada Acción
                    Dim lrows() As DataRow = m_MatrizPaso.Select("CodEscenario=" & m_Elemento.CodEscenario & " and CodElemento=" & m_Elemento.CodElemento & " and IndiceAutovalor=" & x + 1)
                    Dim y As Integer
                    For y = 0 To lrows.Length - 1
                        lrows(y).Delete()
                    Next
                    ' The parameter matrix is touched only if it was assigned.
                    If Not m_MatrizPasoParam Is Nothing Then
                        Dim lrows2() As DataRow = m_MatrizPasoParam.Select("CodEscenario=" & m_Elemento.CodEscenario & " and CodElemento=" & m_Elemento.CodElemento & " and IndiceAutovalor=" & x + 1)

                        For y = 0 To lrows2.Length - 1
                            lrows2(y).Delete()
                        Next
                    End If
                Next
                ' Committing the deletions drops the rows from Rows, so the next size change reads
                ' the new count. It also clears the pending-change state of every row in these
                ' tables.
                m_Autovalores.AcceptChanges()
                m_EstadoInicial.AcceptChanges()
                m_MatrizPaso.AcceptChanges()
                If Not m_MatrizPasoParam Is Nothing Then m_MatrizPasoParam.AcceptChanges()
            Else
                ' Restoring the old value raises ValueChanged again, but the value now equals the
                ' row count, so neither branch runs.
                NumCeldas.Value = lDimOrig
            End If
        End If
    End Sub

#Region " Propiedades "
    ''' <summary>
    ''' Rebinds txtNombre to the new object's Nombre, replacing any earlier binding.
    ''' </summary>
    Public Property Acuifero() As AquaTool.Elementos.Acuifero7
        Get
            Return _Acuifero
        End Get
        Set(ByVal Value As AquaTool.Elementos.Acuifero7)
            _Acuifero = Value
            txtNombre.DataBindings.Clear()
            txtNombre.DataBindings.Add("text", _Acuifero, "Nombre")
        End Set
    End Property

    ''' <summary>
    ''' Requires m_ParamControl to be set already. The combo lists parameters whose CodAcu is -1 or
    ''' this aquifer's code, and its SelectedValue is bound to gtContBombeos, so picking a parameter
    ''' writes that column of the element row.
    ''' </summary>
    Property Elemento() As AcuiferosRow
        Get
            Return m_Elemento
        End Get
        Set(ByVal Value As AcuiferosRow)
            m_Elemento = Value

            txtgtValUmbPC.DataBindings.Clear()
            txtgtValUmbPC.DataBindings.Add("text", m_Elemento, "gtValUmbPC")
            Me.m_ParamControl.DefaultView.RowFilter = "CodAcu=-1 or CodAcu=" & m_Elemento.CodElemento
            cmbParamControl.DataBindings.Clear()
            cmbParamControl.ValueMember = "CodParCont"
            cmbParamControl.DisplayMember = "Nombre"
            cmbParamControl.DataBindings.Add("selectedvalue", m_Elemento, "gtContBombeos")
            cmbParamControl.DataSource = m_ParamControl.DefaultView
        End Set
    End Property
    ''' <summary>
    ''' Reading the property first copies the current name text into NomElem, so the getter changes
    ''' the row it returns.
    ''' </summary>
    Property Escenario() As TAuxEscElemRow
        Get
            m_Escenario.NomElem = txtNombre.Text
            Return m_Escenario
        End Get
        Set(ByVal Value As TAuxEscElemRow)
            m_Escenario = Value
            txtNombre.Text = m_Escenario.NomElem
        End Set
    End Property

    ''' <summary>
    ''' The grid is bound only when Tipo was already set to the eigenvalue model; otherwise the
    ''' table is only stored.
    ''' </summary>
    Property ParamControl() As TAuxParContDataTable
        Get
            Return m_ParamControl
        End Get
        Set(ByVal Value As TAuxParContDataTable)
            m_ParamControl = Value

            If m_Tipo = TipoElemento.AcuiferoAutovalores Then
                dwParametros.DataSource = m_ParamControl
                dwParametros.Columns("CodAcu").Visible = False
                dwParametros.Columns("CodEscenario").Visible = False
                dwParametros.Columns("CodParCont").Visible = False
            End If
        End Set
    End Property

    ''' <summary>
    ''' The listed columns are hidden after the grid generates its columns, so the table must
    ''' contain every one of them.
    ''' </summary>
    Property AccionesElementales() As TAuxAccElemDataTable
        Get
            Return m_AccElem
        End Get
        Set(ByVal Value As TAuxAccElemDataTable)
            m_AccElem = Value

            dwAcciones.DataSource = m_AccElem
            dwAcciones.Columns("CodAcu").Visible = False
            dwAcciones.Columns("CodEscenario").Visible = False
            dwAcciones.Columns("CODAcElem").Visible = False
            dwAcciones.Columns("TipoAE").Visible = False
            dwAcciones.Columns("XG").Visible = False
            dwAcciones.Columns("YG").Visible = False
            dwAcciones.Columns("Lx").Visible = False
            dwAcciones.Columns("Ly").Visible = False
        End Set
    End Property

    Property Autovalores() As AcuifAutovaloresDataTable
        Get
            Return m_Autovalores
        End Get
        Set(ByVal Value As AcuifAutovaloresDataTable)
            m_Autovalores = Value
            dwAutovalores.DataSource = m_Autovalores
            dwAutovalores.Columns("CodElemento").Visible = False
            dwAutovalores.Columns("CodEscenario").Visible = False
            ' Setting NumCeldas to the row count raises ValueChanged with equal sizes, so no rows
            ' are added or removed.
            NumCeldas.Value = m_Autovalores.Rows.Count
        End Set
    End Property

    Property EstadoInicial() As AcuifEstadoInicialDataTable
        Get
            Return m_EstadoInicial
        End Get
        Set(ByVal Value As AcuifEstadoInicialDataTable)
            m_EstadoInicial = Value
            dwEstadoInicial.AutoGenerateColumns = False
            dwEstadoInicial.DataSource = m_EstadoInicial
        End Set
    End Property

    ''' <summary>
    ''' The action matrix grid gets its data source only from the action grid's new-row and
    ''' selection handlers.
    ''' </summary>
    Property MatrizPaso() As AcuifMatrizdePasoDataTable
        Get
            Return m_MatrizPaso
        End Get
        Set(ByVal Value As AcuifMatrizdePasoDataTable)
            m_MatrizPaso = Value
            dwMatrizPaso.AutoGenerateColumns = False
        End Set
    End Property

    ''' <summary>
    ''' The parameter matrix grid is likewise bound only by the parameter grid's handlers.
    ''' </summary>
    Property MatrizPasoParam() As AcuifMatrizdePasoDataTable
        Get
            Return m_MatrizPasoParam
        End Get
        Set(ByVal Value As AcuifMatrizdePasoDataTable)
            m_MatrizPasoParam = Value
            dwMatrizPasoParam.AutoGenerateColumns = False
        End Set
    End Property

    ''' <summary>
    ''' Switches the captions between cell wording and eigenvalue wording; the parameter grids
    ''' appear only for AcuiferoAutovalores, and any other value changes nothing.
    ''' </summary>
    WriteOnly Property Tipo() As TipoElemento
        Set(ByVal Value As TipoElemento)
            m_Tipo = Value
            Select Case m_Tipo
                Case TipoElemento.AcuiferoTablas
                    Me.Text = My.Resources.lblAcuifPluri
                    Me.lblNumCeldas.Text = My.Resources.lblCeldas
                    Me.lblAlfa.Text = My.Resources.lblAlfa
                    Me.lblVolumenInicial.Text = My.Resources.lblVolIni
                    Me.lblParametro.Visible = False
                    Me.lblParametroReparto.Visible = False
                    Me.dwParametros.Visible = False
                    Me.dwMatrizPasoParam.Visible = False

                Case TipoElemento.AcuiferoAutovalores
                    Me.Text = My.Resources.lblAcuifAutovalores
                    Me.lblNumCeldas.Text = My.Resources.lblNumAutovalores
                    Me.lblAlfa.Text = My.Resources.lblAutovalores
                    Me.lblVolumenInicial.Text = My.Resources.lblVectorEstadoIni
                    Me.lblParametro.Visible = True
                    Me.lblParametroReparto.Visible = True
                    Me.dwParametros.Visible = True
                    Me.dwMatrizPasoParam.Visible = True
            End Select
        End Set
    End Property

    ''' <summary>
    ''' The getter returns whatever the grid is bound to, converted to the typed table.
    ''' </summary>
    Property MCCondIniciales() As MC_CondInicialDataTable
        Get
            Return dwCondIniciales.DataSource
        End Get
        Set(ByVal value As MC_CondInicialDataTable)
            dwCondIniciales.AutoGenerateColumns = False
            dwCondIniciales.DataSource = value
        End Set
    End Property

    WriteOnly Property Contaminantes() As MCDatosGeneralesContaminantesDataTable
        Set(ByVal value As MCDatosGeneralesContaminantesDataTable)
            m_Contaminantes = value
        End Set
    End Property

    Private m_Contaminantes As MCDatosGeneralesContaminantesDataTable
    Private _Toxicos As MCTX_ConcentracionesDataTable

    Property Toxicos() As MCTX_ConcentracionesDataTable
        Get
            Return _Toxicos
        End Get
        Set(ByVal value As MCTX_ConcentracionesDataTable)
            _Toxicos = value
            dwToxicos.AutoGenerateColumns = False
            ' The toxics grid reaches the table through MCTXConcentracionesBindingSource rather
            ' than being bound directly.
            MCTXConcentracionesBindingSource.DataSource = _Toxicos
        End Set
    End Property

#End Region
    ''' <summary>
    ''' Shows the same commit-only message as dwGrid_DataError, for the toxics grid.
    ''' </summary>
    Private Sub dwToxicos_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dwToxicos.DataError
        If (e.Context And DataGridViewDataErrorContexts.Commit) = DataGridViewDataErrorContexts.Commit Then
            MsgBox(My.Resources.msgValorNoValido, MsgBoxStyle.Critical)
        End If
    End Sub
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnLeerAquival_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLeerAquival.Click
        Dim cadErrores As String = ""
        ' The stored data and all six tables are cleared once the user confirms and chooses a
        ' file, so cancelling the file dialog leaves them as they were.
        If MsgBox(My.Resources.msgCargarAqiVal, MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

            If Me.FileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                Main.AqtData.BorrarAquival(m_Elemento.CodElemento)
                m_AccElem.Clear()
                m_Autovalores.Clear()
                m_EstadoInicial.Clear()
                m_MatrizPaso.Clear()
                m_ParamControl.Clear()
                m_MatrizPasoParam.Clear()

                ' Load problems come back through cadErrores and are shown if there are any; rows
                ' read before a failure stay in the tables.
                CargaArchivo(Main.AqtData.praBaseDatos, m_Elemento.CodEscenario, m_Elemento.CodElemento, FileDialog.FileName, cadErrores)
                If cadErrores <> "" Then
                    MsgBox(cadErrores, MsgBoxStyle.Critical)
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Reads a text file with one item per line: an ignored legend, the model type, "NumAutoval
    ''' NumAccs NumPars", "ElC ElT", the eigenvalue vector and the initial-state vector. Then each
    ''' action has a name line followed by a vector, and each parameter likewise. On any failure it
    ''' returns False and sets aErrs.
    ''' </summary>
    Function CargaArchivo(ByVal aBD As String, ByVal aEsc As Integer, ByVal aCodAcu As Integer, ByVal aFich As String, ByRef aErrs As String) As Boolean
        ' lee datos del dominio de un fichero y crea el elemento

        Dim lLeido As String, lnL As Integer
        Dim lTipo As Integer

        ' lnL tracks the file line that the error message reports.
        lnL = 0

        Try
            Dim lNumAutoval As Integer, lNumAccs As Integer, lNumPars As Integer
            Dim lElC As Integer, lElT As Integer

            Using fr As IO.StreamReader = New IO.StreamReader(aFich)
            With fr
                'Primera línea: Leyenda
                lLeido = .ReadLine()

                'Segunda linea:TipoAcuif, Impermeable
                lTipo = .ReadLine()

                ' Only type codes 1 and 101 are accepted; a non-numeric line fails in the Integer
                ' conversion and is reported by the Catch block.
                If lTipo <> 1 And lTipo <> 101 Then
                    aErrs = My.Resources.msgTipoAcuifErroneo
                    Return False
                End If
                '1: Libre, 2: Confinado
                lnL = 3

                'Tercera línea: NumAutoval, NumAccs, NumPars
                lLeido = .ReadLine()
                ' Each SigValor call takes the next token off lLeido; Val turns it into a number
                ' and gives 0 for text that does not start with one.
                lNumAutoval = Val(SigValor(lLeido))
                lNumAccs = Val(SigValor(lLeido))
                lNumPars = Val(SigValor(lLeido))
                lnL += 1

                'Cuarta línea: Elc, Elt, Elf
                'ElC: Elemento de Control (Bombeo); ElT: Elemento de Toma; ElF: Elemento de Fuga
                lLeido = .ReadLine()
                lElC = Val(SigValor(lLeido))
                lElT = Val(SigValor(lLeido))

                Dim lValorReal() As Double
                'Línea 5: T. Autovalores
                lValorReal = LeeVector(lNumAutoval, lnL, fr)
                ' Indexes are 1-based: vector element x becomes index x + 1.
                For x As Integer = 0 To lValorReal.Length - 1
                    m_Autovalores.AddAcuifAutovaloresRow(aEsc, aCodAcu, x + 1, lValorReal(x))
                Next

                lValorReal = LeeVector(lNumAutoval, lnL, fr)
                For x As Integer = 0 To lValorReal.Length - 1
                    m_EstadoInicial.AddAcuifEstadoInicialRow(aEsc, aCodAcu, x + 1, lValorReal(x))
                Next

                For cont As Integer = 0 To lNumAccs - 1
                    ' Action codes run 1..NumAccs, names lose any surrounding single quotes, and
                    ' the remaining columns are set to zero.
                    m_AccElem.AddTAuxAccElemRow(aEsc, aCodAcu, cont + 1, .ReadLine().Trim("'"c), 0, 0, 0, 0, 0)
                    lValorReal = LeeVector(lNumAutoval, lnL, fr)
                    For x As Integer = 0 To lValorReal.Length - 1
                        ' Matrix rows take the element code before the scenario code, and the
                        ' trailing 0 marks action rows. With 3 eigenvalues and 2 actions this loop
                        ' adds 6 rows.
                        m_MatrizPaso.AddAcuifMatrizdePasoRow(aCodAcu, aEsc, cont + 1, x + 1, lValorReal(x), 0)
                    Next
                Next

                'Leer los parámetros asociados
                For cont As Integer = 0 To lNumPars - 1
                    ' Parameter codes run 1..NumPars, and their matrix rows end with 1 instead of
                    ' 0.
                    m_ParamControl.AddTAuxParContRow(cont + 1, aCodAcu, .ReadLine().Trim("'"c), aEsc)
                    lValorReal = LeeVector(lNumAutoval, lnL, fr)
                    For x As Integer = 0 To lValorReal.Length - 1
                        m_MatrizPasoParam.AddAcuifMatrizdePasoRow(aCodAcu, aEsc, cont + 1, x + 1, lValorReal(x), 1)
                    Next
                Next

                ' The tables already hold lNumAutoval eigenvalue rows here, so the resulting
                ' ValueChanged adds nothing. ElC selects the control parameter in the combo, and
                ' ElT fills the threshold box.
                NumCeldas.Value = lNumAutoval
                cmbParamControl.SelectedValue = lElC
                txtgtValUmbPC.Text = lElT
            End With
            End Using
            Return True
        Catch ex As Exception
            ' Joins the exception text, any earlier errors and a formatted note carrying the line
            ' counter.
            aErrs = ex.Message & vbCrLf & aErrs & vbCrLf & String.Format(My.Resources.msgErrorLecturaAcuif, lnL)
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Reads one line and returns exactly aDim values, split on spaces, commas or tabs, and
    ''' advances the caller's line counter. Missing fields stay 0, so "1.5, 2" with aDim 3 gives
    ''' 1.5, 2, 0. Extra fields throw, and CargaArchivo reports that, while aDim 0 yields an empty
    ''' array.
    ''' </summary>
    Private Function LeeVector(ByVal aDim As Integer, ByRef lnL As Integer, ByVal sw As IO.StreamReader) As Double()
        Dim lLeido As String
        Dim aValorReal(aDim - 1) As Double
        lnL += 1


        lLeido = sw.ReadLine()
        Dim aSeparador() As String = ({" ", ",", vbTab})
        Dim aCampos() As String = lLeido.Split(aSeparador, StringSplitOptions.RemoveEmptyEntries)

        For x As Integer = 0 To aCampos.Length - 1
            aValorReal(x) = Val(aCampos(x))
        Next

        Return aValorReal
    End Function
    ''' <summary>
    ''' Returns the next token and, through aStr, leaves the text from the separator that ended it.
    ''' Leading separators are skipped because nothing has been collected yet. For "3 2 1" the calls
    ''' return 3, 2 and 1, leaving " 2 1" and then " 1"; when a token runs to the end of the string,
    ''' aStr is left unchanged.
    ''' </summary>
    Private Function SigValor(ByRef aStr As String) As String
        'Utilidad auxiliar para separar los diferentes campos
        'Busca el siguiente elemento en aStr (vacío, Tab, ';')
        'Devuelve lo que resta de cadena a partir de ese elemento
        Dim lValor As String
        Dim i As Integer
        Dim c As Char

        lValor = ""
        For i = 1 To aStr.Length
            c = Mid(aStr, i, 1)
            If c = " " Or c = ";" Or c = vbTab Then
                If Len(lValor) > 0 Then
                    aStr = Mid(aStr, i)
                    Return lValor
                End If
            Else
                lValor = lValor & c
            End If
        Next

        Return lValor

    End Function

End Class
