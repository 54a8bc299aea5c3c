''' <summary>
''' Parámetros del modelo SimRisk del escenario (fila de ArchivosSimulacion: archivos, mes y año de
''' inicio, meses y número de simulaciones, probabilidad de excedencia del punteo) y los datos de
''' partida que se editan desde aquí: aportaciones de los meses previos y volúmenes iniciales de
''' embalses y acuíferos. Main la abre para editar (Ejecutar = False) o para ejecutar
''' (Ejecutar = True): entonces Aceptar escribe además los archivos de datos de SimRisk en la
''' carpeta del escenario. Main guarda ArchivosSimulacion al volver con OK.
''' </summary>
Public Class OpcionesSimRisk

    Private _Ejecutar As Boolean
    Private _ArchivosSimulacion As AQTData.AQTDataSet.ArchivosSimulacionDataTable

    Public Property Ejecutar() As Boolean
        Get
            Return _Ejecutar
        End Get
        Set(ByVal value As Boolean)
            _Ejecutar = value
            btnAceptar.Text = If(_Ejecutar, "Ejecutar", "Aceptar")
        End Set
    End Property

    ''' <summary>
    ''' Se edita la primera fila; si el escenario no tiene ninguna se le añade una.
    ''' </summary>
    Public Property ArchivosSimulacion() As AQTData.AQTDataSet.ArchivosSimulacionDataTable
        Get
            Return _ArchivosSimulacion
        End Get
        Set(ByVal value As AQTData.AQTDataSet.ArchivosSimulacionDataTable)
            _ArchivosSimulacion = value
            If _ArchivosSimulacion.Rows.Count = 0 Then
                Dim fila As AQTData.AQTDataSet.ArchivosSimulacionRow = _ArchivosSimulacion.NewArchivosSimulacionRow()
                fila.CodEscenario = Main.AqtData.praCodEscenario
                fila.RKArchSimrisk = "simrisk.fis"
                fila.RKArchGenesis = "genesis.gen"
                _ArchivosSimulacion.Rows.Add(fila)
            End If
            ArchivosSimulacionBindingSource.DataSource = _ArchivosSimulacion
            ArchivosSimulacionBindingSource.Position = 0
        End Set
    End Property

    Private ReadOnly Property Fila() As AQTData.AQTDataSet.ArchivosSimulacionRow
        Get
            Return CType(_ArchivosSimulacion.Rows(0), AQTData.AQTDataSet.ArchivosSimulacionRow)
        End Get
    End Property

    ''' <summary>
    ''' Año y mes de inicio de la simulación, que fijan a qué meses van los datos de partida.
    ''' Falso (con aviso) si faltan.
    ''' </summary>
    Private Function InicioSimulacion(ByRef anio As Integer, ByRef mes As Integer) As Boolean
        Me.Validate()
        ArchivosSimulacionBindingSource.EndEdit()
        If Fila.IsRKAnioInicioSimulacionNull OrElse Fila.IsRKMesInicioSimulacionNull OrElse
                Fila.RKMesInicioSimulacion < 1 OrElse Fila.RKMesInicioSimulacion > 12 Then
            MsgBox(My.Resources.msgValorNoValido, MsgBoxStyle.Exclamation)
            Return False
        End If
        anio = Fila.RKAnioInicioSimulacion
        mes = Fila.RKMesInicioSimulacion
        Return True
    End Function

    Private Sub btnAportPrevias_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAportPrevias.Click
        Dim anio, mes As Integer
        If Not InicioSimulacion(anio, mes) Then Exit Sub
        Using dlg As New SimRiskAportPrevias
            dlg.Año = anio
            dlg.Mes = mes
            dlg.Aportaciones = Main.AqtData.DameListaAportaciones()
            dlg.Volumenes = Main.AqtData.DameSimRiskApo()
            dlg.InicializarValores()
            If dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                dlg.UpdateVolumenesEmbalses()
                Main.AqtData.UpdatetauxMensualHistorico(dlg.Volumenes)
                Main.AqtData.SinCambios = False
            End If
        End Using
    End Sub

    Private Sub btnVolEmbalses_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVolEmbalses.Click
        Dim anio, mes As Integer
        If Not InicioSimulacion(anio, mes) Then Exit Sub
        Using dlg As New SimRiskVolInicialesEmbalses
            dlg.Embalses = Main.AqtData.DameListaEmbalses()
            dlg.Volumenes = Main.AqtData.DameSimRiskEmbalse(anio, mes)
            dlg.InicializarVolumenesEmbalses()
            If dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                dlg.UpdateVolumenesEmbalses(anio, mes)
                Main.AqtData.UpdatetauxMensualHistorico(dlg.Volumenes)
                Main.AqtData.SinCambios = False
            End If
        End Using
    End Sub

    Private Sub btnVolAcuiferos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVolAcuiferos.Click
        Dim anio, mes As Integer
        If Not InicioSimulacion(anio, mes) Then Exit Sub
        Using dlg As New SimRiskVolInicialesAcuiferos
            dlg.Año = anio
            dlg.Mes = mes
            dlg.Embalses = Main.AqtData.DameListaAcuiferos()
            dlg.Volumenes = Main.AqtData.DameSimRiskAcuifero(anio, mes)
            ' Autovalores de los acuíferos por zonas (113, 115, 116 y 117): uno por modo.
            Dim autovalores As New AQTData.AQTDataSet.AcuifAutovaloresDataTable
            For Each fila As AQTData.AQTDataSet.TAuxEscElemRow In dlg.Embalses
                If fila.CodElemento > 0 AndAlso {113, 115, 116, 117}.Contains(CInt(fila.CodTipoElem)) Then
                    autovalores.Merge(Main.AqtData.DameAcuifAutovalores(fila.CodElemento))
                End If
            Next
            dlg.AutoValores = autovalores
            dlg.InicializarVolumenesAcuiferos()
            ' Su botón Cerrar pasa los valores a Volumenes antes de volver con OK.
            If dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Main.AqtData.UpdatetauxMensualHistorico(dlg.Volumenes)
                Main.AqtData.SinCambios = False
            End If
        End Using
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Me.Validate()
        ArchivosSimulacionBindingSource.EndEdit()
        If Ejecutar Then
            Dim anio, mes As Integer
            If Not InicioSimulacion(anio, mes) Then Exit Sub
            Dim meses As Integer = If(Fila.IsRKMesesSimulacionNull, 12, Fila.RKMesesSimulacion)
            Dim prob As Double = If(Fila.IsRKProbExcedenciaPunteoNull, -1, Fila.RKProbExcedenciaPunteo)
            ' Los escritores leen de la base de datos el inicio de la simulación: se guarda antes.
            Main.AqtData.UpdateArchivosSimulacion(_ArchivosSimulacion)
            Dim ctr As Cursor = Me.Cursor
            Me.Cursor = Cursors.WaitCursor
            Dim msg As String
            Dim nSeries As Integer
            Using srk As New DraveZa.Simrisk
                msg = srk.EscribeSimrisk(Main.AqtData.praBaseDatos, Main.AqtData.praCodEscenario)
            End Using
            Using srk As New DraveZa.Simrisk
                msg &= srk.EscribeGenesis(Main.AqtData.praBaseDatos, Main.AqtData.praCodEscenario, anio, mes, meses, nSeries)
            End Using
            Using srk As New DraveZa.Simrisk
                msg &= srk.EscribePunteo(Main.AqtData.praBaseDatos, Main.AqtData.praCodEscenario, anio, mes, meses, prob)
            End Using
            Me.Cursor = ctr
            If msg.Trim <> "" Then
                MsgBox(msg, MsgBoxStyle.Exclamation)
            Else
                MsgBox(My.Resources.msgFinalizadoCorrecto, MsgBoxStyle.Information)
            End If
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ArchivosSimulacionBindingSource.CancelEdit()
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
