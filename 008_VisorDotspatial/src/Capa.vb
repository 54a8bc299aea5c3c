' Implements a dialog that registers a shapefile as a new GIS layer row for the current scenario.
' The caller sets AqtData, Shapefile, DatosCapa and Grupos before showing it, because Load reads
' the layer table and the attribute columns. Load prepares an unsaved row and fills the field
' pickers. Accept validates the input, assigns the next order, saves the row, and exposes
' IdCapaCreada and CodFuncion to the caller after a DialogResult of OK.
Imports DotSpatial.Data
Imports DotSpatial.Topology

Public Class Capa

    ''' <summary>
    ''' Existing layers, loaded in Load and used for the duplicate-name check and the order
    ''' calculation; it is reloaded after saving.
    ''' </summary>
    Private _gisCapas As AQTData.AQTDataSet.GisCapasDataTable

    Private _grupo As String = "Visualización"

    ''' <summary>
    ''' A new row is created in Load but only added to the table when Accept passes validation.
    ''' </summary>
    Private _gisCapa As AQTData.AQTDataSet.GisCapasRow

    Private _aqtData As AQTData.Data

    Private _shapefile As String
    Private _datosCapa As DataTable
    Private _grupos As List(Of String)
    ''' <summary>
    ''' IdCapaCreada and CodFuncion are results that the caller reads once the dialog returns OK.
    ''' </summary>
    Private _IdCapaCreada As Integer
    Private _CodFuncion As Integer


    ''' <summary>
    ''' Load fails unless AqtData and DatosCapa are set first. The final call sets which pickers are
    ''' enabled and overwrites the group text set just before it with the selected type's text.
    ''' </summary>
    Private Sub Capa_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim columnas As List(Of String) = (From col1 As DataColumn In _datosCapa.Columns.Cast(Of Object)() Select col1.Caption).ToList()

        'Cargamops las capas existentes
        'Carga source de capas
        _gisCapas = _aqtData.DameGisCapas
        _gisCapa = _gisCapas.NewGisCapasRow()
        _gisCapa.CodEscenario = _aqtData.praCodEscenario
        _gisCapa.Shapefile = _shapefile
        _gisCapa.Capa = System.IO.Path.GetFileName(_shapefile)
        _gisCapa.Grupo = _grupo


        ' Each combo gets its own copy of the list, so the combos do not share one binding
        ' position and each keeps its own selection.
        CampoID.DataSource = columnas.ToList()
        CampoEtiqueta.DataSource = columnas.ToList()
        CampoArea.DataSource = columnas.ToList()

        TAuxFuncionesCapaBindingSource.DataSource = _aqtData.DameGisFuncionesCapa

        CapaTextBox.Text = _gisCapa.Capa
        cmbGrupo.DataSource = _grupos
        cmbGrupo.Text = _grupo
        TipoMasaAgua_SelectedValueChanged(New Object, New EventArgs)


    End Sub

    Public WriteOnly Property AqtData() As AQTData.Data
        Set(ByVal Value As AQTData.Data)
            _aqtData = Value
        End Set
    End Property

    Public WriteOnly Property Shapefile() As String
        Set(ByVal Value As String)
            _shapefile = Value
            LB_ShapefilePath.Text = _shapefile
        End Set
    End Property

    Public Property Grupos() As List(Of String)
        Get
            Return _grupos
        End Get
        Set(value As List(Of String))
            _grupos = value
            cmbGrupo.DataSource = _grupos
        End Set
    End Property

    Public ReadOnly Property Grupo() As String
        Get
            Return _grupo
        End Get
    End Property

    Public WriteOnly Property DatosCapa() As DataTable
        Set(ByVal Value As DataTable)
            _datosCapa = Value
        End Set
    End Property

    Public Property IdCapaCreada() As Integer
        Get
            Return _IdCapaCreada
        End Get
        Set(Value As Integer)
            _IdCapaCreada = Value
        End Set
    End Property

    Public Property CodFuncion() As Integer
        Get
            Return _CodFuncion
        End Get
        Set(Value As Integer)
            _CodFuncion = Value
        End Set
    End Property


    Private Sub BtnVerDatos_Click(sender As Object, e As EventArgs) Handles btnVerDatos.Click
        Dim form = New TablaAtributos()
        form.DataTable = _datosCapa
        form.ShowDialog()
    End Sub

    ''' <summary>
    ''' Checks run in order, and the first failure shows a message and leaves the dialog open with
    ''' nothing saved.
    ''' </summary>
    Private Sub BtnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click


        'Comprobación del nombre
        If CapaTextBox.Text.Equals(String.Empty) Then
            MsgBox("El nombre de la capa no puede estar en blanco")
            Exit Sub
        End If

        'Comprobación de corrición con otra capa
        Dim capaCu = (From o In _gisCapas
              Where o.Capa = CapaTextBox.Text
              Select o).FirstOrDefault()


        If capaCu IsNot Nothing Then
            MsgBox("El nombre de capa definido ya existe, indique otro.")
            Exit Sub
        End If

        ' Any type code above zero requires ID and label columns, and code 4 also requires an area
        ' column.
        If TipoMasaAgua.SelectedValue > 0 Then

            If CampoID.Text = "" Then
                MsgBox("Falta indicar la columna del ID.")
                Exit Sub
            End If


            If CompruebaId(CampoID.Text) = False Then
                MsgBox("El campo seleccionado para el ID no es contiene identificadores únicos.")
                Exit Sub
            End If

            If CampoEtiqueta.Text = "" Then
                MsgBox("Falta indicar la columna de la etiqueta.")
                Exit Sub
            End If
            If TipoMasaAgua.SelectedValue = 4 Then
                If CampoArea.Text.Equals(String.Empty) Then
                    MsgBox("Falta indicar la columna del área.")
                    Exit Sub
                ElseIf CompruevaArea(CampoArea.Text) = False Then
                    MsgBox("El campo seleccionado para el Área no es válido.")
                    Exit Sub
                End If
            End If
        End If


        _gisCapa.Capa = CapaTextBox.Text

        ' With no rows for this scenario, Compute returns DBNull and the order becomes 1. If the
        ' highest existing order is 3, the new layer gets 4.
        If IsDBNull(_gisCapas.Compute("max(orden)", "CodEscenario='" & _gisCapa.CodEscenario & "'")) Then
            'la capa se pone al principio
            _gisCapa.Orden = 1
        Else
            'la capa se pone la ultima
            _gisCapa.Orden = _gisCapas.Compute("max(orden)", "CodEscenario='" & _gisCapa.CodEscenario & "'") + 1
        End If

        _gisCapa.CodTipoMasa = TipoMasaAgua.SelectedValue

        'SOLO PARA CAPAS TIPO MASAS DE AGUA
        If _gisCapa.CodTipoMasa > 0 Then
            _gisCapa.CampoEtiqueta = CampoEtiqueta.Text
            _gisCapa.CampoID = CampoID.Text
            'TIPO_MASA_EMBALSE
            If _gisCapa.CodTipoMasa = 4 Then
                _gisCapa.CodArea = CampoArea.Text
            End If
        End If
        ' An empty group falls back to the default group name.
        If cmbGrupo.Text.Equals(String.Empty) Then
            _gisCapa.Grupo = _grupo
        Else
            _gisCapa.Grupo = cmbGrupo.Text
        End If

        ' The row is added, persisted, and the data is flagged as changed.
        _gisCapas.AddGisCapasRow(_gisCapa)
        _aqtData.UpdateGisCapas(_gisCapas)
        _aqtData.SinCambios = False

        ' The table is reloaded to obtain the Id assigned on save, and the new row is found by its
        ' order within the scenario.
        _gisCapas = _aqtData.DameGisCapas()
        IdCapaCreada = (From o In _gisCapas
                Where o.Orden = _gisCapa.Orden AndAlso o.CodEscenario = _gisCapa.CodEscenario
                Select o).FirstOrDefault().Id
        CodFuncion = _gisCapa.CodTipoMasa
        DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    ''' <summary>
    ''' Returns False when the column holds repeated values, by comparing the count with the
    ''' distinct count. For example, values 1, 2, 2 give 3 against 2, so the result is False. An
    ''' empty table passes.
    ''' </summary>
    Private Function CompruebaId(ByVal namColumn As String) As Boolean

        Dim listId As List(Of Object) = (From rr As DataRow In _datosCapa.Rows Select (rr(namColumn))).ToList()
        Dim listValidaId As List(Of Object) = listId.Distinct().ToList()

        If listId.Count <> listValidaId.Count Then
            Return False
        End If

        Return True

    End Function


    ''' <summary>
    ''' Every value is turned into a string and converted with the current culture. Any conversion
    ''' exception, such as an empty string from a null cell, returns False.
    ''' </summary>
    Private Function CompruevaArea(ByVal nameColumn As String) As Boolean
        Dim listaAreas As New List(Of String)
        For Each s As DataRow In _datosCapa.Rows
            listaAreas.Add(s(nameColumn).ToString())
        Next

        For Each i In listaAreas
            Try
                Dim j As Double = Convert.ToDouble(i)
                If j.[GetType]() <> Type.[GetType]("System.Double") Then
                    Return False
                End If
            Catch ex As Exception
                Return False
            End Try
        Next
        Return True
    End Function

    ''' <summary>
    ''' Closes the dialog without adding or saving the row.
    ''' </summary>
    Private Sub BtnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Disables every picker, then re-enables them by type code. A code of zero or less leaves only
    ''' the name and group editable.
    ''' </summary>
    Private Sub TipoMasaAgua_SelectedValueChanged(sender As Object, e As EventArgs) Handles TipoMasaAgua.SelectedValueChanged

        CampoID.Enabled = False
        CampoEtiqueta.Enabled = False
        CampoArea.Enabled = False
        btnVerDatos.Enabled = False


        If TipoMasaAgua.SelectedValue > 0 Then
            CampoID.Enabled = True
            CampoEtiqueta.Enabled = True
            btnVerDatos.Enabled = True
            If TipoMasaAgua.SelectedValue = 4 Then
                CampoArea.Enabled = True

            End If
        End If


        ' The group follows the selected type's display text whenever the type changes.
        cmbGrupo.Text = TipoMasaAgua.Text

    End Sub
End Class
