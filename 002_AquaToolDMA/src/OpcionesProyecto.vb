''' <summary>
''' Edits a scenario's project options: which model type drives the project (three mutually
''' exclusive radio buttons), whether quality and risk simulation are added, whether inflows come
''' from the database or a file, and the names of three EvalHid input files. Callers fill the form
''' through the Escenario, DatosGeneralesGesCal and ArchivosEvalHid setters and, once the dialog
''' closes, read the same properties back, because each getter copies control values into its held
''' row or table before returning it. The bCargando flag stays true until the Escenario setter
''' finishes, so the model-type handler skips its prompts and data conversions while controls are
''' being loaded. A change of model type can run inflow conversions through the DraveZa helpers
''' against the current database and scenario held by Main.
''' </summary>
Public Class OpcionesProyecto

    ''' <summary>
    ''' Set from the scenario when it is loaded and compared with the newly chosen type in the radio
    ''' handler to detect a switch away from EvalHid; the handler never reassigns it.
    ''' </summary>
    Public TipoProyecto As eTipoProyecto ' Para saber si ha cambiado
    ''' <summary>
    ''' True from construction until the end of the Escenario setter, so radio events raised while
    ''' the form is filled return early.
    ''' </summary>
    Private bCargando = True
    Private _ArchivosEvalHid As AQTData.AqtEvalHidDataSet.ArchivosDataTable

    Public Property ArchivosEvalHid() As AQTData.AqtEvalHidDataSet.ArchivosDataTable
        Get
            Dim Nombre As String = ""
            ' Reading this copies the text boxes into rows 3, 4 and 5, and the other rows are
            ' skipped. A row is written only when its name differs.
            For Each r As AQTData.AqtEvalHidDataSet.ArchivosRow In _ArchivosEvalHid

                Select Case r.CodArchivo
                    Case 3
                        Nombre = txtArchPrecipitacion.Text
                    Case 4
                        Nombre = txtArchTemp.Text
                    Case 5
                        Nombre = txtArchETP.Text
                    Case Else
                        Continue For
                End Select
                If Nombre <> r.Nombre Then
                    r.Nombre = Nombre
                End If
            Next
            Return _ArchivosEvalHid
        End Get
        Set(value As AQTData.AqtEvalHidDataSet.ArchivosDataTable)
            _ArchivosEvalHid = value
            ' Only rows with codes 3, 4 and 5 fill a text box; if one of those codes has no row,
            ' its text box keeps whatever text it already held.
            For Each r As AQTData.AqtEvalHidDataSet.ArchivosRow In _ArchivosEvalHid


                Select Case r.CodArchivo
                    Case 3
                        txtArchPrecipitacion.Text = r.Nombre
                    Case 4
                        txtArchTemp.Text = r.Nombre
                    Case 5
                        txtArchETP.Text = r.Nombre
                End Select

            Next
        End Set
    End Property
    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        ' Setting DialogResult closes the modal form, and OK tells the caller to read the
        ' properties back.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private mEscenario As AQTData.AQTDataSet.EscenarioRow
    ''' <summary>
    ''' Reading this property writes the current control states into the held row each time, so the
    ''' row changes on every read.
    ''' </summary>
    Public Property Escenario() As AQTData.AQTDataSet.EscenarioRow
        Get
            mEscenario.SimulaGescal = SimulaGesCal.Checked
            mEscenario.SimulaSimRisk = SimulaSimRisk.Checked

            ' Code 3 means inflows from a file and 2 from the database, matching the radio mapping
            ' the setter uses.
            If rbSimGesArchivo.Checked Then
                mEscenario.DatosAportacionesSimGes = 3
            Else
                mEscenario.DatosAportacionesSimGes = 2
            End If
            If rbGesCalArchivo.Checked Then
                mEscenario.DatosAportacionesGesCal = 3
            Else
                mEscenario.DatosAportacionesGesCal = 2
            End If
            mEscenario.ArchAport = txtArchAportaciones.Text

            mEscenario.SimulaOptiges = SimulaOptiGes.Checked
            mEscenario.SimulaEvalHid = SimulaEvalHid.Checked
            ' The type is derived from the flags written just above: with the OptiGes radio
            ' checked it gives Optiges, with EvalHid checked it gives EvalHid, and with neither
            ' checked it falls back to SimGes.
            mEscenario.TipoModelo = DameTipoProyecto(mEscenario)
            Return mEscenario
        End Get
        Set(ByVal value As AQTData.AQTDataSet.EscenarioRow)
            bCargando = True
            mEscenario = value
            If Not mEscenario.IsSimulaGescalNull Then SimulaGesCal.Checked = mEscenario.SimulaGescal
            If Not mEscenario.IsSimulaSimRiskNull Then SimulaSimRisk.Checked = mEscenario.SimulaSimRisk
            TipoProyecto = DameTipoProyecto(value)
            Select Case TipoProyecto
                Case eTipoProyecto.Optiges
                    SimulaOptiGes.Checked = True
                Case eTipoProyecto.SimGes
                    SimulaSimGes.Checked = True
                Case eTipoProyecto.EvalHid
                    SimulaEvalHid.Checked = True
            End Select
            ' With OptiGes as the type the SimGes source radios are left as they are; a stored
            ' value other than 2 or 3 also leaves both radios unchanged.
            If Not SimulaOptiGes.Checked Then
                Select Case mEscenario.DatosAportacionesSimGes
                    Case 2
                        rbSimGesDB.Checked = True
                    Case 3
                        rbSimGesArchivo.Checked = True
                End Select
            End If
            Select Case mEscenario.DatosAportacionesGesCal
                Case 2
                    rbGesCalBD.Checked = True
                Case 3
                    rbGesCalArchivo.Checked = True
            End Select
            ' Enabled states are set explicitly because CheckedChanged does not fire when a radio
            ' already had the loaded state, so the handlers alone could leave the file box out of
            ' step.
            If rbSimGesArchivo.Checked Then
                txtArchAportaciones.Enabled = True
                btnExaminarAport.Enabled = True
            Else
                txtArchAportaciones.Enabled = False
                btnExaminarAport.Enabled = False
            End If
            If rbGesCalArchivo.Checked Then
                txtArchGesCal.Enabled = True
                btnArchGesCal.Enabled = True
            Else
                txtArchGesCal.Enabled = False
                btnArchGesCal.Enabled = False
            End If
            If SimulaGesCal.Checked Then
                grpGesCal.Enabled = True
            Else
                grpGesCal.Enabled = False
            End If

            If mEscenario.IsArchAportNull Then
                txtArchAportaciones.Text = ""
            Else
                txtArchAportaciones.Text = mEscenario.ArchAport
            End If
            PanelEvalHid.Enabled = mEscenario.SimulaEvalHid
            ' From here on, user changes to the model-type radios run the full handler below.
            bCargando = False
        End Set
    End Property
    Private mDatosGeneralesGesCal As AQTData.AQTDataSet.MC_DatosGeneralesRow
    Public Property DatosGeneralesGesCal() As AQTData.AQTDataSet.MC_DatosGeneralesRow
        Get
            ' A name without the extension gets it appended, so "presas" is returned as
            ' "presas.apo", and the text box is updated too.
            If Not txtArchGesCal.Text.EndsWith(".apo") Then
                txtArchGesCal.Text &= ".apo"
            End If

            mDatosGeneralesGesCal.ArchAport = txtArchGesCal.Text
            Return mDatosGeneralesGesCal
        End Get
        Set(value As AQTData.AQTDataSet.MC_DatosGeneralesRow)
            mDatosGeneralesGesCal = value
            ' A null ArchAport is shown as an empty box rather than read, since reading a null
            ' typed column would fail.
            If mDatosGeneralesGesCal.IsArchAportNull Then
                txtArchGesCal.Text = ""
            Else
                txtArchGesCal.Text = mDatosGeneralesGesCal.ArchAport
            End If
        End Set
    End Property

    Private Sub btnExaminarAport_Click(sender As Object, e As EventArgs) Handles btnExaminarAport.Click
        If ArchivoAportaciones.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Only the file name is kept and the chosen folder is dropped; both browse buttons
            ' share this same dialog.
            txtArchAportaciones.Text = IO.Path.GetFileName(ArchivoAportaciones.FileName)
        End If
    End Sub

    Private Sub rbSimGesArchivo_CheckedChanged(sender As Object, e As EventArgs) Handles rbSimGesArchivo.CheckedChanged
        If rbSimGesArchivo.Checked Then
            txtArchAportaciones.Enabled = True
            btnExaminarAport.Enabled = True
        Else
            txtArchAportaciones.Enabled = False
            btnExaminarAport.Enabled = False
        End If
    End Sub

    Private Sub btnArchGesCal_Click(sender As Object, e As EventArgs) Handles btnArchGesCal.Click
        If ArchivoAportaciones.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtArchGesCal.Text = IO.Path.GetFileName(ArchivoAportaciones.FileName)
        End If

    End Sub

    Private Sub rbGesCalArchivo_CheckedChanged(sender As Object, e As EventArgs) Handles rbGesCalArchivo.CheckedChanged
        If rbGesCalArchivo.Checked Then
            txtArchGesCal.Enabled = True
            btnArchGesCal.Enabled = True
        Else
            txtArchGesCal.Enabled = False
            btnArchGesCal.Enabled = False
        End If
    End Sub

    Private Sub SimulaGesCal_CheckedChanged(sender As Object, e As EventArgs) Handles SimulaGesCal.CheckedChanged
        If SimulaGesCal.Checked Then
            ' The first time quality simulation is turned on with no quality row loaded, the model
            ' is set up through Main and the first row of the quality general-data table is loaded
            ' through the property setter, which also fills txtArchGesCal; this expects that table
            ' to hold a row afterwards.
            If mDatosGeneralesGesCal Is Nothing Then
                Main.ModelarGesCal(True)
                Me.DatosGeneralesGesCal = Main.AqtData.DameDatosGeneralesCalidad.Rows(0)
            End If
            grpGesCal.Enabled = True
        Else
            grpGesCal.Enabled = False
        End If
    End Sub

    Private Sub SimulaSimGes_CheckedChanged(sender As Object, e As EventArgs) Handles SimulaSimGes.CheckedChanged, SimulaOptiGes.CheckedChanged, SimulaEvalHid.CheckedChanged
        ' Switching radios raises CheckedChanged on both the button being cleared and the one
        ' being set, so only the newly checked button's event goes on.
        If Not DirectCast(sender, RadioButton).Checked Or bCargando Then Exit Sub
        Dim NewTipoProyecto As eTipoProyecto
        If SimulaSimGes.Checked Then
            NewTipoProyecto = eTipoProyecto.SimGes
        ElseIf SimulaOptiGes.Checked Then
            NewTipoProyecto = eTipoProyecto.Optiges
        Else
            NewTipoProyecto = eTipoProyecto.EvalHid
        End If
        ' The EvalHid panel is disabled first and only the EvalHid branch turns it back on.
        PanelEvalHid.Enabled = False
        Select Case NewTipoProyecto
            Case eTipoProyecto.SimGes
                SimulaGesCal.Enabled = True
                SimulaSimRisk.Enabled = True
                ' With risk simulation on, the SimGes source group stays locked, matching
                ' SimulaSimRisk_CheckedChanged.
                If SimulaSimRisk.Checked Then
                    grpSimGes.Enabled = False
                Else
                    grpSimGes.Enabled = True
                End If
                ' Goes on to the EvalHid inflow update only for an existing project whose loaded
                ' type was EvalHid; for a new project or any other previous type the handler ends
                ' here.
                If Main.ProyectoNuevo OrElse (TipoProyecto <> NewTipoProyecto And TipoProyecto = eTipoProyecto.EvalHid) = False Then Exit Sub
                Dim h As New DraveZa.HerramientasEvalHid
                ' The update is offered only when EvalHid.info exists in the scenario folder and
                ' the user answers Yes.
                If IO.File.Exists(IO.Path.Combine(Main.AqtData.praPathBaseDatos, Main.AqtData.praPathEscenario, "EvalHid.info")) = False OrElse
                        MsgBox(String.Format(My.Resources.msgActualizarConEvalHid, "SIMGES"), vbQuestion + vbYesNo) <> MsgBoxResult.Yes Then Exit Sub
                ' The previous cursor is kept so it can be restored once the update returns its
                ' success flag.
                Dim ctr As Cursor = Me.Cursor
                Me.Cursor = Cursors.WaitCursor
                Dim b As Boolean = h.ActualizaAportacionesEvalHidASimges(Main.AqtData.praBaseDatos,
                                                                      Main.AqtData.praCodEscenario, False)
                Me.Cursor = ctr

                If b Then
                    MsgBox(My.Resources.msgFinalizadoCorrecto, vbInformation)
                Else
                    MsgBox(My.Resources.msgFinalizadoErrores, vbCritical)
                End If

            Case eTipoProyecto.Optiges
                SimulaGesCal.Enabled = False
                SimulaSimRisk.Enabled = False
                ' OptiGes works from database inflows, so its source code is set to 2 and the
                ' database radio is selected.
                mEscenario.DatosAportacionesOptiGes = 2
                rbSimGesDB.Checked = True
                grpSimGes.Enabled = False
                If Main.ProyectoNuevo Then Exit Sub
                MsgBox(My.Resources.msgOptiGes, MsgBoxStyle.Information)
                Dim cls As New DraveZa.ClaseLectura(Main.AqtData.praBaseDatos, mEscenario.CodEscenario)
                Dim msg As String = ""
                ' Copies inflow files into the database for model value 2; on failure the message
                ' is shown and SimGes is reselected, which raises this handler again and runs the
                ' SimGes branch.
                If Not cls.CopiaApoArchivosaBD(msg, mensaje, CType(2, DraveZa.ClaseLectura.eModelos)) Then
                    MsgBox(msg, vbExclamation)
                    SimulaSimGes.Checked = True
                    Exit Sub
                End If
                Dim ha As New DraveZa.HerramientasEvalHid
                ' The same EvalHid inflow update as in the SimGes branch, reached only after a
                ' successful copy; short-circuiting means the question is asked only when the
                ' previous type was EvalHid and the info file exists.
                If (TipoProyecto <> NewTipoProyecto And TipoProyecto = eTipoProyecto.EvalHid) AndAlso
                IO.File.Exists(IO.Path.Combine(Main.AqtData.praPathBaseDatos, Main.AqtData.praPathEscenario, "EvalHid.info")) AndAlso
                MsgBox(String.Format(My.Resources.msgActualizarConEvalHid, "OPTIGES"), vbQuestion + vbYesNo) = MsgBoxResult.Yes Then
                    Dim cc As Cursor = Me.Cursor
                    Me.Cursor = Cursors.WaitCursor
                    Dim b As Boolean = ha.ActualizaAportacionesEvalHidASimges(Main.AqtData.praBaseDatos,
                                                      Main.AqtData.praCodEscenario, False)
                    Me.Cursor = cc
                    If b Then
                        MsgBox(My.Resources.msgFinalizadoCorrecto, vbInformation)
                    Else
                        MsgBox(My.Resources.msgFinalizadoErrores, vbCritical)
                    End If
                End If
            ' EvalHid turns off the quality, risk and SimGes source options and enables its own
            ' file panel, with no data conversion.
            Case eTipoProyecto.EvalHid
                SimulaGesCal.Enabled = False
                SimulaSimRisk.Enabled = False
                grpSimGes.Enabled = False
                PanelEvalHid.Enabled = True

        End Select
    End Sub


    ''' <summary>
    ''' Turning risk on forces database inflows, which through rbSimGesArchivo_CheckedChanged also
    ''' disables the file box; turning it off re-enables the group whatever the model type.
    ''' </summary>
    Private Sub SimulaSimRisk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimulaSimRisk.CheckedChanged
        If SimulaSimRisk.Checked Then
            rbSimGesDB.Checked = True
            grpSimGes.Enabled = False
        Else
            grpSimGes.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' OptiGes takes precedence over EvalHid, so a row with both flags set gives Optiges, and
    ''' SimGes is the default when neither is set.
    ''' </summary>
    Private Function DameTipoProyecto(value As AQTData.AQTDataSet.EscenarioRow) As eTipoProyecto
        Dim Tipo As eTipoProyecto
        If value.SimulaOptiges Then
            Tipo = eTipoProyecto.Optiges
        ElseIf value.SimulaEvalHid Then
            Tipo = eTipoProyecto.EvalHid
        Else
            Tipo = eTipoProyecto.SimGes
        End If
        Return Tipo
    End Function

End Class
