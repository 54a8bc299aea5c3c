' Dialog form that edits the input series of an Aportacion element in three groups (SimGes, Cal
' and CalToxicos), each with a radio choice of source and a grid for the data. Assigning ey stores
' the element and sets the SimGes and Cal radios through DatosAportacionSimGes and
' DatosAportacionGesCal. Those radios, their handlers and the ActualizaGrid methods write the
' chosen source into the element and load pivoted tables from Main.AqtData into DataSimGes,
' DataCalidad and DataCalidadToxicos. Stored series are keyed by element and a data-type code: 202
' for SimGes, the contaminant id plus 1000 for Cal, and plus 2000 for CalToxicos. The edit buttons
' open AportacionSeries on the stored series and replace it on OK, and reading ey copies the radio
' state and the SimGes grid values back into the element.
Imports AquaTool.Elementos
Imports AQTData.AQTDataSet
Imports System.Windows.Forms

Public Class Aportacion
    ''' <summary>
    ''' Row for the file source, kept in step with cmbColumnas by ElementoArchivo: Columna is the
    ''' 1-based position of the chosen file column and Titulo is its text.
    ''' </summary>
    Dim m_ElementoArchivo As AportacionArchivoRow
    ''' <summary>
    ''' Pivoted monthly mean tables, one per grid (SimGes, Cal, CalToxicos); each is assigned
    ''' through its property, whose setter also binds and formats the grid.
    ''' </summary>
    Dim mApoMedioPivot, mApoMedioPivotCal, mApoMedioPivotCalToxicos As AportacionMediaDataTable
    ''' <summary>
    ''' Pivoted monthly historical tables for the same three grids, with a wider column layout than
    ''' the mean tables.
    ''' </summary>
    Dim mApoHistoPivot, mApoHistoPivotCal, mApoHistoPivotCalToxicos As AportacionHistoricaDataTable
    ''' <summary>
    ''' Scenario element row whose NomElem is shown and edited in txtNombre.
    ''' </summary>
    Dim m_Escenario As TAuxEscElemRow
    Dim _EsOptiGes As Boolean

#Region " Propiedades "

#Region " Data "
    ''' <summary>
    ''' Read and write map between the row's 1-based Columna and the combo's 0-based SelectedIndex,
    ''' so the row matches the combo when it is read.
    ''' </summary>
    Public Property ElementoArchivo() As AportacionArchivoRow
        Get
            ' With no column selected, SelectedIndex is -1, so Columna is written as 0.
            m_ElementoArchivo.Columna = cmbColumnas.SelectedIndex + 1
            m_ElementoArchivo.Titulo = cmbColumnas.Text
            Return m_ElementoArchivo
        End Get
        Set(ByVal value As AportacionArchivoRow)
            m_ElementoArchivo = value
            ' The combo must already hold the file's columns (see Columnas). For example, Columna
            ' 3 with five items selects index 2. Columna 6 with five items clears the selection,
            ' and so does Columna 0, which gives -1.
            If m_ElementoArchivo.Columna > cmbColumnas.Items.Count Then
                cmbColumnas.SelectedIndex = -1
            Else
                cmbColumnas.SelectedIndex = m_ElementoArchivo.Columna - 1
            End If
        End Set
    End Property

    ''' <summary>
    ''' Binds the mean pivot to DataSimGes. The table is expected to have at least seven columns:
    ''' the first six are hidden, the seventh is headed as the total, and every later column is a
    ''' month value that ey reads back. All columns are made unsortable, right-aligned and shown
    ''' with "G5", five significant digits.
    ''' </summary>
    Public Property ApoMediaPivot() As AportacionMediaDataTable
        Get
            Return mApoMedioPivot
        End Get
        Set(ByVal value As AportacionMediaDataTable)
            mApoMedioPivot = value
            Me.DataSimGes.DataSource = mApoMedioPivot
            DataSimGes.Columns(0).Visible = False
            DataSimGes.Columns(1).Visible = False
            DataSimGes.Columns(2).Visible = False
            DataSimGes.Columns(3).Visible = False
            DataSimGes.Columns(4).Visible = False
            DataSimGes.Columns(5).Visible = False
            DataSimGes.Columns(6).HeaderText = My.Resources.headerTotal
            For i As Integer = 0 To DataSimGes.Columns.Count - 1
                DataSimGes.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
                DataSimGes.Columns(i).DefaultCellStyle.Format = "G5"
                DataSimGes.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Next
            DataSimGes.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.False
            DataSimGes.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        End Set
    End Property

    ''' <summary>
    ''' Same layout and formatting as ApoMediaPivot, applied to DataCalidad.
    ''' </summary>
    Public Property ApoMediaPivotCal() As AportacionMediaDataTable
        Get
            Return mApoMedioPivotCal
        End Get
        Set(ByVal value As AportacionMediaDataTable)
            mApoMedioPivotCal = value
            Me.DataCalidad.DataSource = mApoMedioPivotCal
            DataCalidad.Columns(0).Visible = False
            DataCalidad.Columns(1).Visible = False
            DataCalidad.Columns(2).Visible = False
            DataCalidad.Columns(3).Visible = False
            DataCalidad.Columns(4).Visible = False
            DataCalidad.Columns(5).Visible = False
            DataCalidad.Columns(6).HeaderText = My.Resources.headerTotal
            For i As Integer = 0 To DataCalidad.Columns.Count - 1
                DataCalidad.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
                DataCalidad.Columns(i).DefaultCellStyle.Format = "G5"
                DataCalidad.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Next
            DataCalidad.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.False
            DataCalidad.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        End Set
    End Property

    ''' <summary>
    ''' Same layout and formatting as ApoMediaPivot, applied to DataCalidadToxicos.
    ''' </summary>
    Public Property ApoMediaPivotCalToxicos() As AportacionMediaDataTable
        Get
            Return mApoMedioPivotCalToxicos
        End Get
        Set(ByVal value As AportacionMediaDataTable)
            mApoMedioPivotCalToxicos = value
            Me.DataCalidadToxicos.DataSource = mApoMedioPivotCalToxicos
            DataCalidadToxicos.Columns(0).Visible = False
            DataCalidadToxicos.Columns(1).Visible = False
            DataCalidadToxicos.Columns(2).Visible = False
            DataCalidadToxicos.Columns(3).Visible = False
            DataCalidadToxicos.Columns(4).Visible = False
            DataCalidadToxicos.Columns(5).Visible = False
            DataCalidadToxicos.Columns(6).HeaderText = My.Resources.headerTotal
            For i As Integer = 0 To DataCalidadToxicos.Columns.Count - 1
                DataCalidadToxicos.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
                DataCalidadToxicos.Columns(i).DefaultCellStyle.Format = "G5"
                DataCalidadToxicos.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Next
            DataCalidadToxicos.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.False
            DataCalidadToxicos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        End Set
    End Property

    ''' <summary>
    ''' Binds the historical pivot to DataSimGes. This table needs at least nine columns: the first
    ''' seven are hidden, the eighth is headed as the year and the ninth as the total, and every
    ''' later column is a month value for that year.
    ''' </summary>
    Public Property ApoHistoPivot() As AportacionHistoricaDataTable
        Get
            Return mApoHistoPivot
        End Get
        Set(ByVal value As AportacionHistoricaDataTable)
            mApoHistoPivot = value
            ' DataSimGes shows either the mean or the historical layout. Its old columns are
            ' cleared before binding, so the hide and header steps below index this table's
            ' columns and not ones left over from the previous table.
            Me.DataSimGes.Columns.Clear()
            Me.DataSimGes.DataSource = mApoHistoPivot
            DataSimGes.Columns(0).Visible = False
            DataSimGes.Columns(1).Visible = False
            DataSimGes.Columns(2).Visible = False
            DataSimGes.Columns(3).Visible = False
            DataSimGes.Columns(4).Visible = False
            DataSimGes.Columns(5).Visible = False
            DataSimGes.Columns(6).Visible = False
            DataSimGes.Columns(7).HeaderText = My.Resources.headerAnyo
            DataSimGes.Columns(8).HeaderText = My.Resources.headerTotal
            For i As Integer = 0 To DataSimGes.Columns.Count - 1
                DataSimGes.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
                DataSimGes.Columns(i).DefaultCellStyle.Format = "G5"
                DataSimGes.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Next
            DataSimGes.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.False
            DataSimGes.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        End Set
    End Property

    ''' <summary>
    ''' Historical layout of ApoHistoPivot, applied to DataCalidad after its old columns are
    ''' cleared.
    ''' </summary>
    Public Property ApoHistoPivotCal() As AportacionHistoricaDataTable
        Get
            Return mApoHistoPivotCal
        End Get
        Set(ByVal value As AportacionHistoricaDataTable)
            mApoHistoPivotCal = value
            Me.DataCalidad.Columns.Clear()
            Me.DataCalidad.DataSource = mApoHistoPivotCal
            DataCalidad.Columns(0).Visible = False
            DataCalidad.Columns(1).Visible = False
            DataCalidad.Columns(2).Visible = False
            DataCalidad.Columns(3).Visible = False
            DataCalidad.Columns(4).Visible = False
            DataCalidad.Columns(5).Visible = False
            DataCalidad.Columns(6).Visible = False
            DataCalidad.Columns(7).HeaderText = My.Resources.headerAnyo
            DataCalidad.Columns(8).HeaderText = My.Resources.headerTotal
            For i As Integer = 0 To DataCalidad.Columns.Count - 1
                DataCalidad.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
                DataCalidad.Columns(i).DefaultCellStyle.Format = "G5"
                DataCalidad.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Next
            DataCalidad.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.False
            DataCalidad.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        End Set
    End Property

    ''' <summary>
    ''' Historical layout of ApoHistoPivot, applied to DataCalidadToxicos after its old columns are
    ''' cleared.
    ''' </summary>
    Public Property ApoHistoPivotCalToxicos() As AportacionHistoricaDataTable
        Get
            Return mApoHistoPivotCalToxicos
        End Get
        Set(ByVal value As AportacionHistoricaDataTable)
            mApoHistoPivotCalToxicos = value
            Me.DataCalidadToxicos.Columns.Clear()
            Me.DataCalidadToxicos.DataSource = mApoHistoPivotCalToxicos
            DataCalidadToxicos.Columns(0).Visible = False
            DataCalidadToxicos.Columns(1).Visible = False
            DataCalidadToxicos.Columns(2).Visible = False
            DataCalidadToxicos.Columns(3).Visible = False
            DataCalidadToxicos.Columns(4).Visible = False
            DataCalidadToxicos.Columns(5).Visible = False
            DataCalidadToxicos.Columns(6).Visible = False
            DataCalidadToxicos.Columns(7).HeaderText = My.Resources.headerAnyo
            DataCalidadToxicos.Columns(8).HeaderText = My.Resources.headerTotal
            For i As Integer = 0 To DataCalidadToxicos.Columns.Count - 1
                DataCalidadToxicos.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
                DataCalidadToxicos.Columns(i).DefaultCellStyle.Format = "G5"
                DataCalidadToxicos.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Next
            DataCalidadToxicos.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.False
            DataCalidadToxicos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        End Set
    End Property

#End Region

    ''' <summary>
    ''' The getter copies txtNombre into NomElem, so a rename typed in the form reaches the row only
    ''' when this property is read.
    ''' </summary>
    Public Property Escenario() As TAuxEscElemRow
        Get
            m_Escenario.NomElem = txtNombre.Text
            Return m_Escenario
        End Get
        Set(ByVal value As TAuxEscElemRow)
            m_Escenario = value
            txtNombre.Text = m_Escenario.NomElem
        End Set
    End Property

    ''' <summary>
    ''' Fills cmbColumnas with the file's column names. Set it before ElementoArchivo, because that
    ''' setter checks Columna against the number of items already in the combo.
    ''' </summary>
    WriteOnly Property Columnas() As String()
        Set(ByVal value As String())
            cmbColumnas.DataSource = value
        End Set
    End Property

    Property EsOptiGes() As Boolean
        Get
            Return _EsOptiGes
        End Get
        Set(ByVal Value As Boolean)
            _EsOptiGes = Value
        End Set
    End Property

    ''' <summary>
    ''' True calls Open on tdCalidad and False calls Close on it.
    ''' </summary>
    WriteOnly Property EsGesCal() As Boolean
        Set(ByVal Value As Boolean)
            If Value Then
                tdCalidad.Open()
            Else
                tdCalidad.Close()
            End If
        End Set

    End Property

    ''' <summary>
    ''' The getter returns the element being edited after writing the current radio choices into its
    ''' three source fields and rebuilding its SimGes monthly arrays from the SimGes pivots. The
    ''' setter loads an element into the form and drives the radios and grids from its stored
    ''' sources.
    ''' </summary>
    Public Property ey() As AquaTool.Elementos.Aportacion
        Get
            ' Any radio state other than file or historical counts as mean, so with neither of
            ' those checked the source becomes PorInput. The same rule is used in ActualizaGrid
            ' and ActualizaGridCalidad.
            If rbSimArchivo.Checked Then
                _Aportacion.SimGes.FuenteDatos = AquaTool.Elementos.Aportacion.eFuenteDatos.PorArchivo
            ElseIf rbSimMensualHistorico.Checked Then
                _Aportacion.SimGes.FuenteDatos = AquaTool.Elementos.Aportacion.eFuenteDatos.PorInputHistorico
            Else
                _Aportacion.SimGes.FuenteDatos = AquaTool.Elementos.Aportacion.eFuenteDatos.PorInput
            End If
            If rbCalArchivo.Checked Then
                _Aportacion.GesCal.Datos.FuenteDatosCalidad = AquaTool.Elementos.Aportacion.eFuenteDatos.PorArchivo
            ElseIf rbCalMensualHistorico.Checked Then
                _Aportacion.GesCal.Datos.FuenteDatosCalidad = AquaTool.Elementos.Aportacion.eFuenteDatos.PorInputHistorico
            Else
                _Aportacion.GesCal.Datos.FuenteDatosCalidad = AquaTool.Elementos.Aportacion.eFuenteDatos.PorInput
            End If
            If rbCalToxicosMensualHistorico.Checked Then
                _Aportacion.GesCal.Datos.FuenteDatosCalidadToxicos = AquaTool.Elementos.Aportacion.eFuenteDatos.PorInputHistorico
            Else
                _Aportacion.GesCal.Datos.FuenteDatosCalidadToxicos = AquaTool.Elementos.Aportacion.eFuenteDatos.PorInput
            End If

            'Simulación Gestión
            If Not ApoMediaPivot Is Nothing Then
                Dim MesMedio As AquaTool.Elementos.MensualMedio
                Dim ListaAportaciones As New List(Of AquaTool.Elementos.MensualMedio)
                ' Flattens the mean pivot into one MensualMedio per row and month column, starting
                ' at column 7, just after the hidden columns and the total. Each array is rebuilt
                ' whenever its pivot has been loaded, whichever source is selected.
                For Each row As AportacionMediaRow In ApoMediaPivot.Rows
                    For i As Integer = 7 To ApoMediaPivot.Columns.Count - 1
                        MesMedio = New MensualMedio
                        MesMedio.Mes = ApoMediaPivot.Columns(i).ColumnName
                        ' NumMes is the pivot column index, not a month number counted from 1. The
                        ' first month column gives 7, the next 8, and so on.
                        MesMedio.NumMes = i
                        MesMedio.Valor = row(i)
                        ListaAportaciones.Add(MesMedio)
                    Next
                Next

                _Aportacion.SimGes.MensualMedio = ListaAportaciones.ToArray()
            End If
            ' Flattens the historical pivot the same way, from column 9 onward, giving one
            ' MensualHistorico per row and non-empty month cell.
            If Not ApoHistoPivot Is Nothing Then
                Dim MesHisto As AquaTool.Elementos.MensualHistorico
                Dim ListaAportaciones As New List(Of AquaTool.Elementos.MensualHistorico)
                For Each row As AportacionHistoricaRow In ApoHistoPivot.Rows
                    For i As Integer = 9 To ApoHistoPivot.Columns.Count - 1
                        ' Empty cells are left out, so a year with missing months adds fewer
                        ' entries and the array holds no placeholder values.
                        If Not IsDBNull(row(i)) Then
                            MesHisto = New MensualHistorico
                            ' Column 7 holds the year; Mes is again the column index, so the first
                            ' month column gives 9.
                            MesHisto.Año = row(7)
                            MesHisto.Mes = i
                            MesHisto.NombreMes = ApoHistoPivot.Columns(i).ColumnName
                            MesHisto.Valor = row(i)
                            ListaAportaciones.Add(MesHisto)
                        End If
                    Next
                Next

                _Aportacion.SimGes.MensualHistorico = ListaAportaciones.ToArray()
            End If
            Return _Aportacion
        End Get

        Set(ByVal Value As AquaTool.Elementos.Aportacion)
            ' The element must be stored first. DatosAportacionSimGes and DatosAportacionGesCal
            ' end in ActualizaGrid and ActualizaGridCalidad, which do nothing while _Aportacion is
            ' Nothing, and ActualizaGridCalidadToxicos dereferences it directly.
            _Aportacion = Value
            SimGesAportacionBindingSource.DataSource = _Aportacion.SimGes

            ' The stored source enum is passed as an Integer. Those setters treat 1 as mean, 2 as
            ' historical and 3 as file.
            DatosAportacionSimGes = _Aportacion.SimGes.FuenteDatos
            DatosAportacionGesCal = _Aportacion.GesCal.Datos.FuenteDatosCalidad
            ' A CalToxicos source other than these two leaves the radios as they are. The refresh
            ' that follows then writes the radios' state back into the element.
            Select Case _Aportacion.GesCal.Datos.FuenteDatosCalidadToxicos
                Case AquaTool.Elementos.Aportacion.eFuenteDatos.PorInput
                    rbCalToxicosMensualMedio.Checked = True
                Case AquaTool.Elementos.Aportacion.eFuenteDatos.PorInputHistorico
                    rbCalToxicosMensualHistorico.Checked = True
            End Select
            ActualizaGridCalidadToxicos()
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Element being edited. The radio handlers and refresh methods write the chosen sources into
    ''' it, and ey returns it.
    ''' </summary>
    Private _Aportacion As AquaTool.Elementos.Aportacion
    ''' <summary>
    ''' Historical and mean tables last taken from AportacionSeries in btnEditar_Click, also exposed
    ''' through DatosHisto and DatosMedio.
    ''' </summary>
    Private mdatosHisto As TAuxMensualHistorDataTable
    Private mdatosMedio As TAuxMensualMedioDataTable
    ''' <summary>
    ''' Contaminant lists bound to cmbContaminantes and cmbContaminantesToxicos. Their idCont values
    ''' make up the Cal and CalToxicos data-type codes.
    ''' </summary>
    Private mContaminantes As MCDatosGeneralesContaminantesDataTable
    Private mContaminantesToxicos As MCTX_DatosGeneralesDataTable

    ''' <summary>
    ''' Closes the form with an OK result; the caller then reads ey and the other properties.
    ''' </summary>
    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' The file source shows the column picker in place of the data panel. ActualizaGrid then
    ''' records PorArchivo in the element and reads the file's columns.
    ''' </summary>
    Private Sub rbSimArchivo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbSimArchivo.CheckedChanged
        If rbSimArchivo.Checked Then
            Me.PanelDataSimGes.Visible = False
            Me.cmbColumnas.Visible = True
            Me.lblColumnaAportacion.Visible = True
            ActualizaGrid()
        End If
    End Sub

    ''' <summary>
    ''' The mean and historical sources both show the data panel and hide the column picker.
    ''' ActualizaGrid then loads the matching pivot for code 202.
    ''' </summary>
    Private Sub rbSimMensualMedio_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbSimMensualMedio.CheckedChanged
        If rbSimMensualMedio.Checked Then
            Me.PanelDataSimGes.Visible = True
            Me.cmbColumnas.Visible = False
            Me.lblColumnaAportacion.Visible = False
            ActualizaGrid()
        End If
    End Sub

    Private Sub rbSimMensualHistorico_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbSimMensualHistorico.CheckedChanged
        If rbSimMensualHistorico.Checked Then
            PanelDataSimGes.Visible = True
            cmbColumnas.Visible = False
            lblColumnaAportacion.Visible = False
            ActualizaGrid()
        End If
    End Sub

    ''' <summary>
    ''' Shared by the three edit buttons, told apart by Name. It works out the source and data-type
    ''' code for the pressed button, hands the stored series to AportacionSeries, and on OK replaces
    ''' the stored rows and reloads that button's grid. CodElem and CodEscenario are read from
    ''' _Aportacion, so ey must be assigned first.
    ''' </summary>
    Private Sub btnEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditar.Click, btnCalEditar.Click, btnCalToxicosEditar.Click
        Dim tipoDatoCont As Integer = 0
        Dim boton As Button = CType(sender, Button)
        Dim TipoDatos As Integer = 0
        AportacionSeries.CodElem = _Aportacion.CodElemento
        AportacionSeries.CodEscenario = _Aportacion.CodEscenario

        ' The source is read from the element, which the radio handlers keep in step with the
        ' radios. The code is 202 for SimGes, or the selected contaminant id plus 1000 for Cal and
        ' plus 2000 for CalToxicos; id 7, for example, gives 1007 or 2007.
        Select Case boton.Name
            Case "btnEditar"
                TipoDatos = _Aportacion.SimGes.FuenteDatos
                tipoDatoCont = 202
            Case "btnCalEditar"
                TipoDatos = _Aportacion.GesCal.Datos.FuenteDatosCalidad
                ' With no contaminant selected the message is shown and the method returns before
                ' any dialog opens or any data changes.
                If cmbContaminantes.SelectedValue Is Nothing Then
                    MsgBox(My.Resources.msgDebeSeleccionarUnContaminanteDeLaLista, MsgBoxStyle.Critical)
                    Exit Sub
                End If
                tipoDatoCont = cmbContaminantes.SelectedValue + 1000

            Case "btnCalToxicosEditar"
                TipoDatos = _Aportacion.GesCal.Datos.FuenteDatosCalidadToxicos
                If cmbContaminantesToxicos.SelectedValue Is Nothing Then
                    MsgBox(My.Resources.msgDebeSeleccionarUnContaminanteDeLaLista, MsgBoxStyle.Critical)
                    Exit Sub
                End If
                tipoDatoCont = cmbContaminantesToxicos.SelectedValue + 2000
        End Select

        ' A file source matches neither case, so no table is handed to the editor. The radio
        ' handlers hide the SimGes and Cal edit buttons when the file source is chosen.
        Select Case TipoDatos
            Case AquaTool.Elementos.Aportacion.eFuenteDatos.PorInput
                AportacionSeries.DatosMedio = Main.AqtData.DameAportacionMedio(_Aportacion.CodElemento, tipoDatoCont)
            Case AquaTool.Elementos.Aportacion.eFuenteDatos.PorInputHistorico
                AportacionSeries.DatosHisto = Main.AqtData.DameAportacionHisto(_Aportacion.CodElemento, tipoDatoCont)
        End Select
        AportacionSeries.TipoDato = tipoDatoCont
        ' On Cancel nothing is saved and no grid is reloaded.
        If AportacionSeries.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Select Case TipoDatos
                Case AquaTool.Elementos.Aportacion.eFuenteDatos.PorInput
                    mdatosMedio = AportacionSeries.DatosMedio
                    If Not mdatosMedio Is Nothing Then
                        ' The edited series replaces the stored one rather than merging with it.
                        ' Every stored row for this element and code is deleted, then the edited
                        ' rows are written as new rows.
                        Main.AqtData.DeleteByCodElemMensualMedio(_Aportacion.CodElemento, tipoDatoCont)
                        Dim datosNuevos As New TAuxMensualMedioDataTable
                        Dim nRow As TAuxMensualMedioRow
                        For Each oldrow As DataRow In mdatosMedio.Rows
                            ' Deleted rows are skipped because their field values can no longer be
                            ' read through the row indexer. Copying the remaining rows column by
                            ' column into a fresh table gives them the Added state, so the update
                            ' inserts them after the delete, even rows that were unchanged in the
                            ' editor.
                            If oldrow.RowState <> DataRowState.Deleted Then
                                nRow = datosNuevos.NewTAuxMensualMedioRow
                                For Each col As DataColumn In mdatosMedio.Columns
                                    nRow(col.ColumnName) = oldrow(col.ColumnName)
                                Next
                                datosNuevos.AddTAuxMensualMedioRow(nRow)
                            End If
                        Next
                        Main.AqtData.UpdateTauxMensualMedio(datosNuevos)
                    End If

                Case AquaTool.Elementos.Aportacion.eFuenteDatos.PorInputHistorico
                    mdatosHisto = AportacionSeries.DatosHisto
                    If Not mdatosHisto Is Nothing Then
                        ' Same replace-then-insert sequence as the mean case, applied to the
                        ' historical table.
                        Main.AqtData.DeleteByCodElemMensualHitorico(_Aportacion.CodElemento, tipoDatoCont)
                        Dim datosNuevos As New TAuxMensualHistorDataTable
                        Dim nRow As TAuxMensualHistorRow
                        For Each oldrow As DataRow In mdatosHisto.Rows
                            If oldrow.RowState <> DataRowState.Deleted Then
                                nRow = datosNuevos.NewTAuxMensualHistorRow
                                For Each col As DataColumn In mdatosHisto.Columns
                                    nRow(col.ColumnName) = oldrow(col.ColumnName)
                                Next
                                datosNuevos.AddTAuxMensualHistorRow(nRow)
                            End If
                        Next
                        Main.AqtData.UpdatetauxMensualHistorico(datosNuevos)
                    End If
            End Select

            ' Reloads the pivot for the grid that belongs to the pressed button, using the same
            ' source and code, so the grid shows what was just stored.
            Select Case boton.Name
                Case "btnEditar"
                    Select Case TipoDatos
                        Case AquaTool.Elementos.Aportacion.eFuenteDatos.PorInput
                            ApoMediaPivot = Main.AqtData.DameAportacionMedioPivot(_Aportacion.CodElemento, tipoDatoCont)
                        Case AquaTool.Elementos.Aportacion.eFuenteDatos.PorInputHistorico
                            ApoHistoPivot = Main.AqtData.DameAportacionHistoPivot(_Aportacion.CodElemento, tipoDatoCont)
                    End Select
                Case "btnCalEditar"
                    Select Case TipoDatos
                        Case AquaTool.Elementos.Aportacion.eFuenteDatos.PorInput
                            ApoMediaPivotCal = Main.AqtData.DameAportacionMedioPivot(_Aportacion.CodElemento, tipoDatoCont)
                        Case AquaTool.Elementos.Aportacion.eFuenteDatos.PorInputHistorico
                            ApoHistoPivotCal = Main.AqtData.DameAportacionHistoPivot(_Aportacion.CodElemento, tipoDatoCont)
                    End Select
                Case "btnCalToxicosEditar"
                    Select Case TipoDatos
                        Case AquaTool.Elementos.Aportacion.eFuenteDatos.PorInput
                            ApoMediaPivotCalToxicos = Main.AqtData.DameAportacionMedioPivot(_Aportacion.CodElemento, tipoDatoCont)
                        Case AquaTool.Elementos.Aportacion.eFuenteDatos.PorInputHistorico
                            ApoHistoPivotCalToxicos = Main.AqtData.DameAportacionHistoPivot(_Aportacion.CodElemento, tipoDatoCont)
                    End Select
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Holds the table last taken from the editor for the historical source, or whatever a caller
    ''' assigns.
    ''' </summary>
    Public Property DatosHisto() As TAuxMensualHistorDataTable
        Get
            Return mdatosHisto
        End Get
        Set(ByVal Value As TAuxMensualHistorDataTable)
            mdatosHisto = Value
        End Set
    End Property

    ''' <summary>
    ''' Holds the table last taken from the editor for the mean source, or whatever a caller
    ''' assigns.
    ''' </summary>
    Public Property DatosMedio() As TAuxMensualMedioDataTable
        Get
            Return mdatosMedio
        End Get
        Set(ByVal Value As TAuxMensualMedioDataTable)
            mdatosMedio = Value
        End Set
    End Property

    ''' <summary>
    ''' Records the SimGes source chosen by the radios in the element and loads the matching view:
    ''' the mean or historical pivot for code 202 into DataSimGes, or the file's column names and
    ''' this element's column row for the file source. Does nothing while no element has been
    ''' assigned.
    ''' </summary>
    Public Sub ActualizaGrid()
        If Not _Aportacion Is Nothing Then
            If rbSimArchivo.Checked Then
                _Aportacion.SimGes.FuenteDatos = AquaTool.Elementos.Aportacion.eFuenteDatos.PorArchivo
            ElseIf rbSimMensualHistorico.Checked Then
                _Aportacion.SimGes.FuenteDatos = AquaTool.Elementos.Aportacion.eFuenteDatos.PorInputHistorico
            Else
                _Aportacion.SimGes.FuenteDatos = AquaTool.Elementos.Aportacion.eFuenteDatos.PorInput
            End If

            Select Case _Aportacion.SimGes.FuenteDatos
                Case AquaTool.Elementos.Aportacion.eFuenteDatos.PorInput
                    ApoMediaPivot = Main.AqtData.DameAportacionMedioPivot(_Aportacion.CodElemento, 202)
                    Me.btnEditar.Visible = True
                Case AquaTool.Elementos.Aportacion.eFuenteDatos.PorInputHistorico
                    ApoHistoPivot = Main.AqtData.DameAportacionHistoPivot(_Aportacion.CodElemento, 202)
                    Me.btnEditar.Visible = True
                Case AquaTool.Elementos.Aportacion.eFuenteDatos.PorArchivo
                    ' With no file name configured nothing is loaded and the combo keeps its
                    ' previous list. The edit button is hidden for the file source in either case.
                    If Main.AqtData.praArchAport <> "" Then
                        ' Un nombre sin carpeta es de la carpeta del escenario; una ruta absoluta queda como está.
                        Columnas = Main.AqtData.LeerColumnasAportacion(IO.Path.Combine(Main.AqtData.praPathBaseDatos & Main.AqtData.praPathEscenario, Main.AqtData.praArchAport))
                        ' Assigned after Columnas so that the setter's bounds check sees the
                        ' file's column list. The stored 1-based Columna then selects the matching
                        ' column.
                        ElementoArchivo = Main.AqtData.DameAportacionArchivoRow(_Aportacion.CodElemento)
                    End If
                    Me.btnEditar.Visible = False
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Refreshes before showing the grid, the contaminant picker and the edit button. The refresh
    ''' also records the historical source in the element.
    ''' </summary>
    Private Sub rbCalMensualHistorico_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbCalMensualHistorico.CheckedChanged
        If rbCalMensualHistorico.Checked Then
            ActualizaGridCalidad()
            Me.DataCalidad.Visible = True
            Me.cmbContaminantes.Visible = True
            Me.lblContaminantes.Visible = True
            Me.btnCalEditar.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Same as the historical handler, but the refresh records the mean source.
    ''' </summary>
    Private Sub rbCalMensualMedio_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbCalMensualMedio.CheckedChanged
        If rbCalMensualMedio.Checked Then
            ActualizaGridCalidad()
            Me.DataCalidad.Visible = True
            Me.cmbContaminantes.Visible = True
            Me.lblContaminantes.Visible = True
            Me.btnCalEditar.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Records the Cal source in the element, then loads the pivot for the selected contaminant
    ''' into DataCalidad. For the file source, or with no contaminant selected, nothing is loaded
    ''' and the grid keeps its last table. Does nothing while no element has been assigned.
    ''' </summary>
    Public Sub ActualizaGridCalidad()
        If Not _Aportacion Is Nothing Then
            If rbCalArchivo.Checked Then
                _Aportacion.GesCal.Datos.FuenteDatosCalidad = AquaTool.Elementos.Aportacion.eFuenteDatos.PorArchivo
            ElseIf rbCalMensualHistorico.Checked Then
                _Aportacion.GesCal.Datos.FuenteDatosCalidad = AquaTool.Elementos.Aportacion.eFuenteDatos.PorInputHistorico
            Else
                _Aportacion.GesCal.Datos.FuenteDatosCalidad = AquaTool.Elementos.Aportacion.eFuenteDatos.PorInput
            End If
            If Not cmbContaminantes.SelectedValue Is Nothing Then
                ' The selected item is a row of the bound contaminant table, read by column name;
                ' IdCont 4 gives code 1004.
                Dim tipoDatoCont As Integer = cmbContaminantes.SelectedItem("IdCont") + 1000
                Select Case _Aportacion.GesCal.Datos.FuenteDatosCalidad
                    Case AquaTool.Elementos.Aportacion.eFuenteDatos.PorInput
                        ApoMediaPivotCal = Main.AqtData.DameAportacionMedioPivot(_Aportacion.CodElemento, tipoDatoCont)
                    Case AquaTool.Elementos.Aportacion.eFuenteDatos.PorInputHistorico
                        ApoHistoPivotCal = Main.AqtData.DameAportacionHistoPivot(_Aportacion.CodElemento, tipoDatoCont)
                End Select
            End If
        End If
    End Sub
    ''' <summary>
    ''' CalToxicos counterpart of ActualizaGridCalidad, with only mean or historical sources and
    ''' codes offset by 2000. It has no Nothing check on _Aportacion, so it expects ey to have been
    ''' assigned.
    ''' </summary>
    Public Sub ActualizaGridCalidadToxicos()

        If rbCalToxicosMensualHistorico.Checked Then
            _Aportacion.GesCal.Datos.FuenteDatosCalidadToxicos = AquaTool.Elementos.Aportacion.eFuenteDatos.PorInputHistorico
        Else
            _Aportacion.GesCal.Datos.FuenteDatosCalidadToxicos = AquaTool.Elementos.Aportacion.eFuenteDatos.PorInput
        End If
        If Not cmbContaminantesToxicos.SelectedValue Is Nothing Then
            ' IdCont 4 gives code 2004, kept apart from the Cal code 1004 for the same id.
            Dim tipoDatoCont As Integer = cmbContaminantesToxicos.SelectedItem("IdCont") + 2000
            Select Case _Aportacion.GesCal.Datos.FuenteDatosCalidadToxicos
                Case AquaTool.Elementos.Aportacion.eFuenteDatos.PorInput
                    ApoMediaPivotCalToxicos = Main.AqtData.DameAportacionMedioPivot(_Aportacion.CodElemento, tipoDatoCont)
                Case AquaTool.Elementos.Aportacion.eFuenteDatos.PorInputHistorico
                    ApoHistoPivotCalToxicos = Main.AqtData.DameAportacionHistoPivot(_Aportacion.CodElemento, tipoDatoCont)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Binds the contaminant list to cmbContaminantes, showing NombreContaminante and using idCont
    ''' as the value. Binding can select a row and raise SelectedValueChanged, which runs
    ''' ActualizaGridCalidad; that call does nothing until ey has been assigned.
    ''' </summary>
    Property Contaminantes() As MCDatosGeneralesContaminantesDataTable
        Get
            Return mContaminantes
        End Get
        Set(ByVal Value As MCDatosGeneralesContaminantesDataTable)
            mContaminantes = Value
            Me.cmbContaminantes.DataSource = mContaminantes
            cmbContaminantes.DisplayMember = "NombreContaminante"
            cmbContaminantes.ValueMember = "idCont"
        End Set
    End Property

    ''' <summary>
    ''' Bound the same way as Contaminantes. Selection changes refresh DataCalidadToxicos through
    ''' ActualizaGridCalidadToxicos.
    ''' </summary>
    Property ContaminantesToxicos() As MCTX_DatosGeneralesDataTable
        Get
            Return mContaminantesToxicos
        End Get
        Set(ByVal Value As MCTX_DatosGeneralesDataTable)
            mContaminantesToxicos = Value
            Me.cmbContaminantesToxicos.DataSource = mContaminantesToxicos
            cmbContaminantesToxicos.DisplayMember = "NombreContaminante"
            cmbContaminantesToxicos.ValueMember = "idCont"
        End Set
    End Property
    ''' <summary>
    ''' Last value given to DatosAportacionSimGes; it is read only within that setter.
    ''' </summary>
    Dim mDatosAportacionSimGes As Integer

    ''' <summary>
    ''' A new contaminant reloads DataCalidad for that contaminant's code.
    ''' </summary>
    Private Sub cmbContaminantes_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbContaminantes.SelectedValueChanged
        ActualizaGridCalidad()
    End Sub

    ''' <summary>
    ''' The file source hides the Cal grid, the contaminant picker and the edit button. It still
    ''' refreshes so that PorArchivo is recorded in the element, although nothing is loaded for it.
    ''' </summary>
    Private Sub rbCalArchivo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbCalArchivo.CheckedChanged
        If rbCalArchivo.Checked Then
            ActualizaGridCalidad()
            Me.DataCalidad.Visible = False
            Me.cmbContaminantes.Visible = False
            Me.lblContaminantes.Visible = False
            Me.btnCalEditar.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Sets up the SimGes radios from a stored source value. 1 and 2 allow only the mean and
    ''' historical choices, and 3 allows only the file choice. The matching radio is checked and the
    ''' panel or column picker shown. Any other value changes neither the radios nor the panels.
    ''' </summary>
    WriteOnly Property DatosAportacionSimGes() As Integer
        Set(ByVal Value As Integer)
            mDatosAportacionSimGes = Value

            Select Case mDatosAportacionSimGes
                Case 1, 2
                    rbSimArchivo.Enabled = False
                    rbSimMensualHistorico.Enabled = True
                    rbSimMensualMedio.Enabled = True
                Case 3
                    rbSimArchivo.Enabled = True
                    rbSimMensualHistorico.Enabled = False
                    rbSimMensualMedio.Enabled = False
            End Select
            Select Case mDatosAportacionSimGes
                Case 1
                    PanelDataSimGes.Visible = True
                    cmbColumnas.Visible = False
                    lblColumnaAportacion.Visible = False
                    rbSimMensualMedio.Checked = True
                Case 2
                    PanelDataSimGes.Visible = True
                    cmbColumnas.Visible = False
                    lblColumnaAportacion.Visible = False
                    rbSimMensualHistorico.Checked = True
                Case 3
                    PanelDataSimGes.Visible = False
                    cmbColumnas.Visible = True
                    lblColumnaAportacion.Visible = True
                    rbSimArchivo.Checked = True
            End Select
            ' Checking a radio that is already checked raises no CheckedChanged, so this explicit
            ' call reloads the grid in every case. When the check does change, the handler has
            ' already called ActualizaGrid once.
            ActualizaGrid()
        End Set
    End Property

    Dim mDatosAportacionGesCal As Integer

    ''' <summary>
    ''' Cal counterpart of DatosAportacionSimGes: 1 and 2 allow mean or historical, and 3 allows
    ''' only file. For 3 the grid, picker and edit button are hidden here, because the file radio's
    ''' handler runs only if its state changes.
    ''' </summary>
    WriteOnly Property DatosAportacionGesCal() As Integer
        Set(ByVal Value As Integer)
            mDatosAportacionGesCal = Value

            Select Case mDatosAportacionGesCal
                Case 1, 2
                    rbCalArchivo.Enabled = False
                    rbCalMensualHistorico.Enabled = True
                    rbCalMensualMedio.Enabled = True
                Case 3
                    rbCalArchivo.Enabled = True
                    rbCalMensualHistorico.Enabled = False
                    rbCalMensualMedio.Enabled = False
            End Select
            Select Case mDatosAportacionGesCal
                Case 1
                    PanelDataCalidad.Visible = True
                    rbCalMensualMedio.Checked = True
                Case 2
                    PanelDataCalidad.Visible = True
                    rbCalMensualHistorico.Checked = True
                Case 3
                    Me.DataCalidad.Visible = False
                    Me.cmbContaminantes.Visible = False
                    Me.lblContaminantes.Visible = False
                    Me.rbCalArchivo.Checked = True
                    Me.btnCalEditar.Visible = False
            End Select
            ' Reloads DataCalidad even when the radio state did not change and no handler ran.
            ActualizaGridCalidad()
        End Set
    End Property

    ''' <summary>
    ''' Shared by both CalToxicos radios and does not test Checked, so one switch can run the
    ''' refresh for each radio. Each run reads the radios' state, not the sender, to pick the
    ''' source.
    ''' </summary>
    Private Sub rbCalToxicosMensualHistorico_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbCalToxicosMensualHistorico.CheckedChanged, rbCalToxicosMensualMedio.CheckedChanged
        ActualizaGridCalidadToxicos()
    End Sub

    ''' <summary>
    ''' A new toxic contaminant reloads DataCalidadToxicos for that contaminant's 2000-based code.
    ''' </summary>
    Private Sub cmbContaminantesToxicos_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbContaminantesToxicos.SelectedValueChanged
        ActualizaGridCalidadToxicos()
    End Sub
End Class
