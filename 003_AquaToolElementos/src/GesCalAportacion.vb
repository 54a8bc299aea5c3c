' Connects a GesCalAportacionDatos object to a form's controls so that the user can choose where
' water-quality data comes from and view it per pollutant, with one set of controls for
' conventional pollutants and one for toxic pollutants. Setting Valores checks the matching radio
' buttons and binds the two pollutant combo boxes. Radio-button and combo events then call
' ActualizaGridCalidad or ActualizaGridCalidadToxicos. These write the chosen source back into the
' data object and assign its monthly-mean or historical table to a pivot property, whose setter
' filters the rows by pollutant and formats the grid. Reading Valores copies the radio-button
' state into the object again before returning it.
Imports AquaTool.Elementos.Aportacion
Imports AQTData.AQTDataSet

''' <summary>
''' Clase para gestionar la entrada de datos de un Objeto APORTACION
''' </summary>
''' <remarks></remarks>
Public Class GesCalAportacion

#Region " Propiedades"
    ''' <summary>
    ''' Holds the bound data object. Both the Valores getter and the two update methods write the
    ''' selected data source into it.
    ''' </summary>
    Private _Valores As GesCalAportacionDatos
    Public Property Valores() As GesCalAportacionDatos
        Get
            ' The radio buttons are checked in priority order. File wins, then historical, and
            ' anything else counts as Mensual, so no state of the buttons leaves
            ' FuenteDatosCalidad unset.
            If rbCalArchivo.Checked Then
                _Valores.FuenteDatosCalidad = eFuenteDatos.Archivo
            ElseIf rbCalMensualHistorico.Checked Then
                _Valores.FuenteDatosCalidad = eFuenteDatos.Historico
            Else
                _Valores.FuenteDatosCalidad = eFuenteDatos.Mensual
            End If

            ' Toxic data has only two choices, so any state other than historical is stored as
            ' Mensual.
            If rbCalToxicosMensualHistorico.Checked Then
                _Valores.FuenteDatosCalidadToxicos = eFuenteDatos.Historico
            Else
                _Valores.FuenteDatosCalidadToxicos = eFuenteDatos.Mensual
            End If
            Return _Valores
        End Get
        Set(ByVal Value As GesCalAportacionDatos)
            ' The field is assigned before any radio button is checked. Checking a button raises
            ' its CheckedChanged handler, which calls ActualizaGridCalidad, and that method must
            ' already see the new object.
            _Valores = Value


            ' For Mensual and Historico, checking the radio button triggers the grid refresh
            ' through its handler. For Archivo, the grid, combo and label are hidden because file
            ' data is not shown per pollutant.
            Select Case _Valores.FuenteDatosCalidad
                Case eFuenteDatos.Mensual
                    PanelDataCalidad.Visible = True
                    rbCalMensualMedio.Checked = True
                Case eFuenteDatos.Historico
                    PanelDataCalidad.Visible = True
                    rbCalMensualHistorico.Checked = True
                Case eFuenteDatos.Archivo
                    DataCalidad.Visible = False
                    cmbContaminantes.Visible = False
                    lblContaminantes.Visible = False
                    rbCalArchivo.Checked = True
            End Select

            ' Only Mensual and Historico are handled here. Any other value leaves the toxic radio
            ' buttons as they were.
            Select Case _Valores.FuenteDatosCalidadToxicos
                Case eFuenteDatos.Mensual
                    rbCalToxicosMensualMedio.Checked = True
                Case eFuenteDatos.Historico
                    rbCalToxicosMensualHistorico.Checked = True
            End Select

            ' The combos are bound last. Until then they may have no selected value, so the
            ' refreshes set off above stop early. Binding a combo can change its selected value
            ' and raise SelectedValueChanged, which refreshes the grid with the new pollutant list
            ' in place.
            Me.Contaminantes = _Valores.Contaminantes
            Me.ContaminantesToxicos = _Valores.ContaminantesToxicos
        End Set
    End Property

    Private mContaminantes As AQTData.AQTDataSet.MCDatosGeneralesContaminantesDataTable
    Public Property Contaminantes() As AQTData.AQTDataSet.MCDatosGeneralesContaminantesDataTable
        Get
            Return mContaminantes
        End Get
        Set(ByVal Value As AQTData.AQTDataSet.MCDatosGeneralesContaminantesDataTable)
            mContaminantes = Value
            ' DisplayMember and ValueMember are set before DataSource so that the list shows
            ' NombreContaminante and SelectedValue returns idCont. The pivot setters turn idCont
            ' into a TipoDato code.
            cmbContaminantes.DisplayMember = "NombreContaminante"
            cmbContaminantes.ValueMember = "idCont"
            cmbContaminantes.DataSource = mContaminantes
        End Set
    End Property
    Private mContaminantesToxicos As AQTData.AQTDataSet.MCTX_DatosGeneralesDataTable
    Public Property ContaminantesToxicos() As AQTData.AQTDataSet.MCTX_DatosGeneralesDataTable
        Get
            Return mContaminantesToxicos
        End Get
        Set(ByVal Value As AQTData.AQTDataSet.MCTX_DatosGeneralesDataTable)
            mContaminantesToxicos = Value
            ' Uses the same column names as the conventional list. The toxic offset applied to
            ' idCont is 2000 instead of 1000.
            cmbContaminantesToxicos.DisplayMember = "NombreContaminante"
            cmbContaminantesToxicos.ValueMember = "idCont"
            cmbContaminantesToxicos.DataSource = mContaminantesToxicos
        End Set
    End Property

    ''' <summary>
    ''' Monthly-mean table for conventional pollutants. The setter rebinds and reformats DataCalidad
    ''' each time a table is assigned.
    ''' </summary>
    Private mApoMedioPivotCal As AQTData.AQTDataSet.AportacionMediaDataTable
    Public Property ApoMediaPivotCal() As AQTData.AQTDataSet.AportacionMediaDataTable
        Get
            Return mApoMedioPivotCal
        End Get
        Set(ByVal Value As AQTData.AQTDataSet.AportacionMediaDataTable)
            mApoMedioPivotCal = Value
            If Not mApoMedioPivotCal Is Nothing Then

                Dim dv = mApoMedioPivotCal.AsDataView
                ' The precedence of + over & means the offset is added before concatenation. For
                ' example, idCont 3 gives the filter "TipoDato=1003". Conventional pollutants use
                ' codes from 1000 and toxic pollutants from 2000 within the same TipoDato column.
                dv.RowFilter = "TipoDato=" & cmbContaminantes.SelectedValue + 1000

                DataCalidad.DataSource = dv
                ' The first six columns of the view are hidden and the rest stay visible as
                ' values. This relies on the column order of the mean table.
                DataCalidad.Columns.Item(0).Visible = False
                DataCalidad.Columns.Item(1).Visible = False
                DataCalidad.Columns.Item(2).Visible = False
                DataCalidad.Columns.Item(3).Visible = False
                DataCalidad.Columns.Item(4).Visible = False
                DataCalidad.Columns.Item(5).Visible = False
                ' Every column is made unsortable, formatted with up to five significant digits
                ' and right-aligned. For example, 123.456789 is shown as 123.46.
                For lIndex = 0 To DataCalidad.Columns.Count - 1
                    DataCalidad.Columns.Item(lIndex).SortMode = DataGridViewColumnSortMode.NotSortable
                    DataCalidad.Columns.Item(lIndex).DefaultCellStyle.Format = "G5"
                    DataCalidad.Columns.Item(lIndex).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                Next
                DataCalidad.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.[False]
                DataCalidad.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
            End If
        End Set
    End Property

    Private mApoMedioPivotCalToxicos As AQTData.AQTDataSet.AportacionMediaDataTable
    Public Property ApoMediaPivotCalToxicos() As AQTData.AQTDataSet.AportacionMediaDataTable
        Get
            Return mApoMedioPivotCalToxicos
        End Get
        Set(ByVal Value As AQTData.AQTDataSet.AportacionMediaDataTable)
            mApoMedioPivotCalToxicos = Value
            If Not mApoMedioPivotCalToxicos Is Nothing Then

                ' For example, a toxic pollutant with idCont 3 filters to "TipoDato=2003".
                Dim dv = mApoMedioPivotCalToxicos.AsDataView
                dv.RowFilter = "TipoDato=" & cmbContaminantesToxicos.SelectedValue + 2000

                DataCalidadToxicos.DataSource = dv
                DataCalidadToxicos.Columns.Item(0).Visible = False
                DataCalidadToxicos.Columns.Item(1).Visible = False
                DataCalidadToxicos.Columns.Item(2).Visible = False
                DataCalidadToxicos.Columns.Item(3).Visible = False
                DataCalidadToxicos.Columns.Item(4).Visible = False
                DataCalidadToxicos.Columns.Item(5).Visible = False
                For lIndex = 0 To DataCalidadToxicos.Columns.Count - 1
                    DataCalidadToxicos.Columns.Item(lIndex).SortMode = DataGridViewColumnSortMode.NotSortable
                    DataCalidadToxicos.Columns.Item(lIndex).DefaultCellStyle.Format = "G5"
                    DataCalidadToxicos.Columns.Item(lIndex).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                Next
                DataCalidadToxicos.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.[False]
                DataCalidadToxicos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
            End If
        End Set
    End Property
    ''' <summary>
    ''' Historical table for toxic pollutants. Its layout has one more leading column to hide than
    ''' the mean table.
    ''' </summary>
    Private mApoHistoPivotCalToxicos As AQTData.AQTDataSet.AportacionHistoricaDataTable
    Public Property ApoHistoPivotCalToxicos() As AQTData.AQTDataSet.AportacionHistoricaDataTable
        Get
            Return mApoHistoPivotCalToxicos
        End Get
        Set(ByVal Value As AQTData.AQTDataSet.AportacionHistoricaDataTable)
            mApoHistoPivotCalToxicos = Value
            ' The existing grid columns are removed before the new view is bound. Columns left
            ' from an earlier mean or historical binding would otherwise mix with the new layout.
            DataCalidadToxicos.Columns.Clear()
            If Not mApoHistoPivotCalToxicos Is Nothing Then
                Dim dv = mApoHistoPivotCalToxicos.AsDataView
                dv.RowFilter = "TipoDato=" & cmbContaminantesToxicos.SelectedValue + 2000

                DataCalidadToxicos.DataSource = dv
                ' Formatting depends on the row count of the whole table, not the filtered view.
                ' With an empty table the grid is bound but the index-based hiding is skipped.
                If mApoHistoPivotCalToxicos.Rows.Count > 0 Then
                    DataCalidadToxicos.Columns.Item(0).Visible = False
                    DataCalidadToxicos.Columns.Item(1).Visible = False
                    DataCalidadToxicos.Columns.Item(2).Visible = False
                    DataCalidadToxicos.Columns.Item(3).Visible = False
                    DataCalidadToxicos.Columns.Item(4).Visible = False
                    DataCalidadToxicos.Columns.Item(5).Visible = False
                    DataCalidadToxicos.Columns.Item(6).Visible = False

                    For lIndex = 0 To DataCalidadToxicos.Columns.Count - 1
                        DataCalidadToxicos.Columns.Item(lIndex).SortMode = DataGridViewColumnSortMode.NotSortable
                        DataCalidadToxicos.Columns.Item(lIndex).DefaultCellStyle.Format = "G5"
                        DataCalidadToxicos.Columns.Item(lIndex).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    Next
                    DataCalidadToxicos.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.[False]
                    DataCalidadToxicos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
                End If
            End If

        End Set
    End Property
    ''' <summary>
    ''' Historical table for conventional pollutants. The first seven columns are hidden here,
    ''' against six for the mean table.
    ''' </summary>
    Private mApoHistoPivotCal As AQTData.AQTDataSet.AportacionHistoricaDataTable
    Public Property ApoHistoPivotCal() As AQTData.AQTDataSet.AportacionHistoricaDataTable
        Get
            Return mApoHistoPivotCal
        End Get
        Set(ByVal Value As AQTData.AQTDataSet.AportacionHistoricaDataTable)
            mApoHistoPivotCal = Value
            ' The old columns are cleared so that switching from the mean layout to the historical
            ' one starts with a fresh column set.
            DataCalidad.Columns.Clear()
            If Not mApoHistoPivotCal Is Nothing Then
                Dim dv = mApoHistoPivotCal.AsDataView
                dv.RowFilter = "TipoDato=" & cmbContaminantes.SelectedValue + 1000

                DataCalidad.DataSource = dv
                DataCalidad.Columns.Item(0).Visible = False
                DataCalidad.Columns.Item(1).Visible = False
                DataCalidad.Columns.Item(2).Visible = False
                DataCalidad.Columns.Item(3).Visible = False
                DataCalidad.Columns.Item(4).Visible = False
                DataCalidad.Columns.Item(5).Visible = False
                DataCalidad.Columns.Item(6).Visible = False

                For lIndex = 0 To DataCalidad.Columns.Count - 1
                    DataCalidad.Columns.Item(lIndex).SortMode = DataGridViewColumnSortMode.NotSortable
                    DataCalidad.Columns.Item(lIndex).DefaultCellStyle.Format = "G5"
                    DataCalidad.Columns.Item(lIndex).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                Next
                DataCalidad.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.[False]
                DataCalidad.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
            End If

        End Set
    End Property
#End Region

    ''' <summary>
    ''' Runs only for the button that becomes checked. It refreshes the grid and shows the
    ''' per-pollutant controls that Archivo hides.
    ''' </summary>
    Private Sub rbCalMensualHistorico_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    rbCalMensualHistorico.CheckedChanged
        If rbCalMensualHistorico.Checked Then
            ActualizaGridCalidad()
            DataCalidad.Visible = True
            cmbContaminantes.Visible = True
            lblContaminantes.Visible = True
        End If
    End Sub

    Private Sub rbCalMensualMedio_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    rbCalMensualMedio.CheckedChanged
        If rbCalMensualMedio.Checked Then
            ActualizaGridCalidad()
            DataCalidad.Visible = True
            cmbContaminantes.Visible = True
            lblContaminantes.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Does nothing until Valores has been set, so events raised while the form is still being
    ''' built are ignored. The source is written back before the selection check, so
    ''' FuenteDatosCalidad is updated even when no pollutant is selected.
    ''' </summary>
    Public Sub ActualizaGridCalidad()
        If Not _Valores Is Nothing Then
            If rbCalArchivo.Checked Then
                _Valores.FuenteDatosCalidad = eFuenteDatos.Archivo
            ElseIf rbCalMensualHistorico.Checked Then
                _Valores.FuenteDatosCalidad = eFuenteDatos.Historico
            Else
                _Valores.FuenteDatosCalidad = eFuenteDatos.Mensual
            End If
            ' With no pollutant selected there is no TipoDato to filter on, so the grid is left
            ' unchanged.
            If cmbContaminantes.SelectedValue Is Nothing Then Exit Sub
            ' For Archivo neither branch runs, and the grid keeps whatever it showed last; the
            ' caller hides it instead.
            Select Case _Valores.FuenteDatosCalidad
                Case eFuenteDatos.Mensual
                    Me.ApoMediaPivotCal = _Valores.MensualMedio
                Case eFuenteDatos.Historico
                    Me.ApoHistoPivotCal = _Valores.MensualHistorico
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Reads and writes _Valores with no Nothing check, so it expects Valores to have been assigned
    ''' before any toxic control event fires.
    ''' </summary>
    Public Sub ActualizaGridCalidadToxicos()

        If rbCalToxicosMensualHistorico.Checked Then
            _Valores.FuenteDatosCalidadToxicos = eFuenteDatos.Historico
        Else
            _Valores.FuenteDatosCalidadToxicos = eFuenteDatos.Mensual
        End If
        ' Stops before binding when the toxic combo has no selection, for the same reason as the
        ' conventional grid.
        If cmbContaminantesToxicos.SelectedValue Is Nothing Then Exit Sub
        Select Case _Valores.FuenteDatosCalidadToxicos
            Case eFuenteDatos.Mensual
                Me.ApoMediaPivotCalToxicos = _Valores.MensualMedio
            Case eFuenteDatos.Historico
                Me.ApoHistoPivotCalToxicos = _Valores.MensualHistorico
        End Select

    End Sub

    ''' <summary>
    ''' A change of pollutant rebuilds the grid, because the TipoDato filter is computed only in the
    ''' pivot setters.
    ''' </summary>
    Private Sub cmbContaminantes_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cmbContaminantes.SelectedValueChanged
        ActualizaGridCalidad()
    End Sub

    Private Sub cmbContaminantesToxicos_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cmbContaminantesToxicos.SelectedValueChanged
        ActualizaGridCalidadToxicos()
    End Sub

    ''' <summary>
    ''' The update is called first so that the stored source becomes Archivo, and then the
    ''' per-pollutant controls are hidden.
    ''' </summary>
    Private Sub rbCalArchivo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    rbCalArchivo.CheckedChanged
        If rbCalArchivo.Checked Then
            ActualizaGridCalidad()
            DataCalidad.Visible = False
            cmbContaminantes.Visible = False
            lblContaminantes.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' One handler serves both toxic radio buttons and runs on both uncheck and check. A single
    ''' switch can therefore refresh the grid twice, and each run reads the current button state.
    ''' </summary>
    Private Sub rbCalToxicosMensualHistorico_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
     rbCalToxicosMensualMedio.CheckedChanged, rbCalToxicosMensualHistorico.CheckedChanged
        ActualizaGridCalidadToxicos()

    End Sub


End Class
