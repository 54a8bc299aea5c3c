' A dialog for editing one scenario's model options, laid out as four data tables. The caller
' assigns each table through its property. Each setter binds the table to its binding source, and
' the DatosGenerales setter also copies row 0 into the check boxes and radio buttons. Reading
' DatosGenerales does the reverse: it writes the control state back into row 0 before returning
' the table. EsBinding becomes True only at the end of the DatosGenerales setter, and it gates the
' OD/nitrogen/phyto cascades. Reading DatosGenerales with the toxics box checked uses the toxics
' table, so DatosGeneralesToxicos must be assigned first.
Option Explicit On
Imports AQTData


Public Class OpcionesCalidad
#Region "Constructores"
    'Inicio
    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub
#End Region

#Region "Aceptar Cancelar"
    ''' <summary>
    ''' Gates the OD and nitrogen CheckedChanged cascades. It stays False until the DatosGenerales
    ''' setter has loaded every control, and both close buttons reset it.
    ''' </summary>
    Private EsBinding As Boolean = False

    'Aceptar
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' With OK the caller is expected to read the properties back, including the DatosGenerales
        ' getter that writes the control values into the row.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        EsBinding = False
        Me.Close()
    End Sub

    'Cancelar
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        EsBinding = False
        Me.Close()
    End Sub
#End Region

#Region "Tabla MC_DatosGenerales"
    Private m_DatosGenerales As AQTData.AQTDataSet.MC_DatosGeneralesDataTable
    ''' <summary>
    ''' Only row 0 of the table is read or written, so the table must hold at least one row.
    ''' </summary>
    Public Property DatosGenerales() As AQTData.AQTDataSet.MC_DatosGeneralesDataTable
        Get
            Try
                m_DatosGenerales.Rows(0).Item("ModFito") = ModFitoCheckBox.Checked
                m_DatosGenerales.Rows(0).Item("ModNitrogeno") = ModNitrogenoCheckBox.Checked
                m_DatosGenerales.Rows(0).Item("ModOD") = ModODCheckBox.Checked
                ' Stores the number of rows the contaminants binding source exposes, not a check
                ' box value.
                m_DatosGenerales.Rows(0).Item("ModContArbitrarios") = MCDatosGeneralesContaminantesBindingSource.Count

                ' Lineal maps to 1 and anything else, including neither button checked, maps to 2.
                If rbMetLineal.Checked = True Then
                    m_DatosGenerales.Rows(0).Item("MetodoTemp") = 1
                Else
                    m_DatosGenerales.Rows(0).Item("MetodoTemp") = 2
                End If

                ' ModTemper is read from the row, not from ModTemperCheckBox, and it overrides the
                ' radio buttons. For example, with ModTemper 0 and rbMetLineal checked, MetodoTemp
                ' ends as 0.
                If m_DatosGenerales.Rows(0).Item("ModTemper") = 0 Then
                    m_DatosGenerales.Rows(0).Item("MetodoTemp") = 0
                End If
                'Contaminantes tóxicos
                If Not MODToxicosCheckBox.Checked Then
                    m_DatosGenerales.Rows(0).Item("NumToxicos") = 0
                Else
                    ' An empty filter and sort with CurrentRows counts the toxics rows that are
                    ' not deleted. If the toxics table was never assigned this throws and lands in
                    ' the Catch below.
                    m_DatosGenerales.Rows(0).Item("NumToxicos") = _DatosGeneralesToxicos.Select("", "", System.Data.DataViewRowState.CurrentRows).Length
                End If

            Catch ex As Exception
                ' After an error the table is still returned, holding whatever fields were written
                ' before the failure.
                MessageBox.Show(ex.Message)
            End Try
            Return m_DatosGenerales
        End Get
        Set(ByVal value As AQTData.AQTDataSet.MC_DatosGeneralesDataTable)
            Try

                m_DatosGenerales = value

                Dim row As AQTData.AQTDataSet.MC_DatosGeneralesRow
                ' The cast to the typed row gives field access such as row.ModFito. An empty table
                ' throws here and the message box shows the error.
                row = CType(m_DatosGenerales.Rows(0), AQTData.AQTDataSet.MC_DatosGeneralesRow)
                MC_DatosGeneralesBindingSource.DataSource = row

                ModFitoCheckBox.Checked = row.ModFito
                ModNitrogenoCheckBox.Checked = row.ModNitrogeno
                ModODCheckBox.Checked = row.ModOD

                ' The temperature method can only be chosen when ModTemper is set in the row.
                rbMetBalance.Enabled = row.ModTemper
                rbMetLineal.Enabled = row.ModTemper
                ' A MetodoTemp other than 1 or 2 (such as 0) leaves both radio buttons as the
                ' designer set them.
                Select Case row.MetodoTemp
                    Case 1
                        rbMetLineal.Checked = True
                    Case 2
                        rbMetBalance.Checked = True
                End Select

                'Contaminantes tóxicos
                If row.NumToxicos > 0 Then 'Hay tóxicos 
                    MODToxicosCheckBox.Checked = True
                    grbContaminantesToxicos.Enabled = True
                Else
                    MODToxicosCheckBox.Checked = False
                    grbContaminantesToxicos.Enabled = False
                End If

                ' Set last, so the CheckedChanged events raised by the assignments above do not
                ' cascade. If an exception occurs earlier, it stays False.
                EsBinding = True

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End Set
    End Property
#End Region

#Region "Tabla MCDatosGeneralesContaminantes"
    Private m_Contaminantes As AQTData.AQTDataSet.MCDatosGeneralesContaminantesDataTable
    Public Property Contaminantes() As AQTData.AQTDataSet.MCDatosGeneralesContaminantesDataTable
        Get
            Return m_Contaminantes
        End Get
        Set(ByVal value As AQTData.AQTDataSet.MCDatosGeneralesContaminantesDataTable)
            m_Contaminantes = value
            MCDatosGeneralesContaminantesBindingSource.DataSource = m_Contaminantes
        End Set
    End Property

    ''' <summary>
    ''' A new row gets an idCont one above the current maximum, or 10 when the table has no values.
    ''' A maximum of 12 gives 13.
    ''' </summary>
    Private Sub MCDatosGeneralesContaminantesDataGridView_DefaultValuesNeeded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles MCDatosGeneralesContaminantesDataGridView.DefaultValuesNeeded
        If e.Row.IsNewRow Then
            'idCont=El mayor idCont de la tabla +1
            If IsDBNull(m_Contaminantes.Compute("max(idCont)", "")) = True Then
                e.Row.Cells("idCont").Value = 10
            Else
                e.Row.Cells("idCont").Value = m_Contaminantes.Compute("max(idCont)", "") + 1
            End If

            ' Ties the new row to the current scenario code held by Main.AqtData.
            e.Row.Cells("codEscenario").Value = Main.AqtData.praCodEscenario
            ' New rows default to a coefficient of 1.
            e.Row.Cells("Coeficiente").Value = 1
        End If
    End Sub

    'Habilitar Nitrogeno y Fitoplancton
    Private Sub ModODCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModODCheckBox.CheckedChanged
        ' OD is the top of the chain. Turning it off clears and disables both nitrogen and phyto.
        ' Turning it on enables phyto only while nitrogen is checked.
        If EsBinding = True Then
            If ModODCheckBox.Checked = True Then
                ModNitrogenoCheckBox.Enabled = True
                ModFitoCheckBox.Enabled = True
                If ModNitrogenoCheckBox.Checked = True Then
                    ModFitoCheckBox.Enabled = True
                Else
                    ModFitoCheckBox.Enabled = False
                    ModFitoCheckBox.Checked = False
                End If
            Else
                ModNitrogenoCheckBox.Enabled = False
                ModFitoCheckBox.Enabled = False
                ModNitrogenoCheckBox.Checked = False
                ModFitoCheckBox.Checked = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Phyto depends on nitrogen. Unchecking nitrogen also unchecks and disables phyto.
    ''' </summary>
    Private Sub ModNitrogenoCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModNitrogenoCheckBox.CheckedChanged
        If EsBinding = True Then
            If ModNitrogenoCheckBox.Checked = True Then
                ModFitoCheckBox.Enabled = True
            Else
                ModFitoCheckBox.Enabled = False
                ModFitoCheckBox.Checked = False
            End If
        End If
    End Sub

    Private Sub MCDatosGeneralesContaminantesDataGridView_UserDeletingRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowCancelEventArgs) Handles MCDatosGeneralesContaminantesDataGridView.UserDeletingRow
        ' Answering No cancels the grid's delete, so the row stays in the table.
        If MsgBox(My.Resources.msgBorrarContaminante, MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            e.Cancel = False
        Else
            e.Cancel = True
        End If
    End Sub

#End Region

#Region "Tabla MC_ArchivosSimulacion"
    Private m_ArchivosSimulacion As AQTData.AQTDataSet.MC_ArchivosSimulacionDataTable
    Public Property ArchivosSimulacion() As AQTData.AQTDataSet.MC_ArchivosSimulacionDataTable
        Get
            Return m_ArchivosSimulacion
        End Get
        Set(ByVal value As AQTData.AQTDataSet.MC_ArchivosSimulacionDataTable)
            m_ArchivosSimulacion = value
            ' Only the first row is bound, so the file fields shown are those of row 0.
            MCArchivosSimulacionBindingSource.DataSource = m_ArchivosSimulacion.Rows(0)
        End Set
    End Property

    Private Sub btnVerEmbalses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerEmbalses.Click
        Try
            ' The path joins the base path, the scenario path and the stored file name by plain
            ' concatenation, with no separator added, and opens the result in Notepad.
            System.Diagnostics.Process.Start("notepad.exe", Main.AqtData.praPathBaseDatos & Main.AqtData.praPathEscenario & CType(m_ArchivosSimulacion.Rows(0), AQTData.AQTDataSet.MC_ArchivosSimulacionRow).ArchEmbCalibr)
        Catch ex As Exception
            ' The message shows the full path that was attempted, so a wrong path can be read
            ' directly.
            MsgBox(ex.Message & " " & Main.AqtData.praPathBaseDatos & Main.AqtData.praPathEscenario & CType(m_ArchivosSimulacion.Rows(0), AQTData.AQTDataSet.MC_ArchivosSimulacionRow).ArchEmbCalibr)
        End Try

    End Sub

    Private Sub btnVerConducciones_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerConducciones.Click
        Try
            System.Diagnostics.Process.Start("notepad.exe", Main.AqtData.praPathBaseDatos & Main.AqtData.praPathEscenario & CType(m_ArchivosSimulacion.Rows(0), AQTData.AQTDataSet.MC_ArchivosSimulacionRow).ArchCondCalibr)
        Catch ex As Exception
            MsgBox(ex.Message & " " & Main.AqtData.praPathBaseDatos & Main.AqtData.praPathEscenario & CType(m_ArchivosSimulacion.Rows(0), AQTData.AQTDataSet.MC_ArchivosSimulacionRow).ArchCondCalibr)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' This handler is not gated by EsBinding. Turning temperature on with neither method chosen
    ''' selects linear, which the getter stores as 1.
    ''' </summary>
    Private Sub ModTemperCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModTemperCheckBox.CheckedChanged
        rbMetBalance.Enabled = ModTemperCheckBox.Checked
        rbMetLineal.Enabled = ModTemperCheckBox.Checked
        If ModTemperCheckBox.Checked = True AndAlso (rbMetBalance.Checked = False And _
                                             rbMetLineal.Checked = False) Then
            rbMetLineal.Checked = True
        End If
    End Sub

#Region "Tabla MCTX_DatosGenerales"
    Private _DatosGeneralesToxicos As AQTData.AQTDataSet.MCTX_DatosGeneralesDataTable
    Public Property DatosGeneralesToxicos() As AQTData.AQTDataSet.MCTX_DatosGeneralesDataTable
        Get
            Return _DatosGeneralesToxicos
        End Get
        Set(ByVal value As AQTData.AQTDataSet.MCTX_DatosGeneralesDataTable)
            _DatosGeneralesToxicos = value
            ' Keeps the designer-defined columns, whose names (idContToxico and so on) the
            ' handlers below rely on.
            ToxicosDataGridView.AutoGenerateColumns = False
            MCTXDatosGeneralesBindingSource.DataSource = Me._DatosGeneralesToxicos
        End Set
    End Property

    ''' <summary>
    ''' Only toggles the group. The NumToxicos count is derived when DatosGenerales is read: 0 while
    ''' the box is unchecked.
    ''' </summary>
    Private Sub MODToxicosCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MODToxicosCheckBox.CheckedChanged
        If Me.MODToxicosCheckBox.Checked = True Then
            grbContaminantesToxicos.Enabled = True
        Else
            grbContaminantesToxicos.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same numbering rule as the contaminants grid: max of idCont in the toxics table plus 1, or
    ''' 10 when it has no values. The cells carry the Toxico suffix.
    ''' </summary>
    Private Sub DataGridView1_DefaultValuesNeeded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles ToxicosDataGridView.DefaultValuesNeeded
        If e.Row.IsNewRow Then
            'idCont=El mayor idCont de la tabla +1
            If IsDBNull(_DatosGeneralesToxicos.Compute("max(idCont)", "")) = True Then
                e.Row.Cells("idContToxico").Value = 10
            Else
                e.Row.Cells("idContToxico").Value = _DatosGeneralesToxicos.Compute("max(idCont)", "") + 1
            End If

            e.Row.Cells("codEscenarioToxico").Value = Main.AqtData.praCodEscenario
            e.Row.Cells("CoeficienteToxico").Value = 1
        End If
    End Sub

    Private Sub DataGridView1_UserDeletingRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowCancelEventArgs) Handles ToxicosDataGridView.UserDeletingRow


        ' The first grid row can never be deleted. It gets an informational message instead of the
        ' yes/no confirmation that the other rows get.
        If e.Row.Index = 0 Then
            MsgBox(My.Resources.msgBorrarContaminanteSS, MsgBoxStyle.OkOnly)
            e.Cancel = True
        Else
            If MsgBox(My.Resources.msgBorrarContaminante, MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                e.Cancel = False
            Else
                e.Cancel = True
            End If

        End If


    End Sub

#End Region


End Class
