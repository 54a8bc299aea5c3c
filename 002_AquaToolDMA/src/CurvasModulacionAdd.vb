''' <summary>
''' Alta de una curva de modulación del escenario abierto, desde CurvasModulacion.btnNuevo. Al
''' aceptar guarda la curva y deja en la fila actual de MCcurvasModulacionBindingSource su id en
''' la base de datos, que es lo que lee el que la llama.
''' </summary>
Public Class CurvasModulacionAdd

    Private Sub CurvasModulacionAdd_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Cada apertura empieza con una curva nueva: nombre vacío y los doce meses a 1 (la
        ' curva unidad).
        AQTDataSet.MC_curvasModulacion.Clear()
        Dim fila As AQTData.AQTDataSet.MC_curvasModulacionRow = AQTDataSet.MC_curvasModulacion.NewMC_curvasModulacionRow()
        fila.CodEscenario = Main.AqtData.praCodEscenario
        fila.NomCurva = ""
        For Each mes As String In {"ene", "feb", "mar", "abr", "may", "jun", "jul", "ago", "sep", "oct", "nov", "dic"}
            fila(mes) = 1
        Next
        AQTDataSet.MC_curvasModulacion.Rows.Add(fila)
        MCcurvasModulacionBindingSource.Position = 0
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.Validate()
        MCcurvasModulacionBindingSource.EndEdit()
        Dim fila As AQTData.AQTDataSet.MC_curvasModulacionRow = CType(CType(MCcurvasModulacionBindingSource.Current, DataRowView).Row, AQTData.AQTDataSet.MC_curvasModulacionRow)
        If fila.IsNomCurvaNull OrElse fila.NomCurva.Trim = "" Then
            MsgBox(My.Resources.msgNombreCurva, MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Not Main.AqtData.UpdateCurvaModulacion(AQTDataSet.MC_curvasModulacion) Then Exit Sub
        ' El id lo da la base de datos al insertar: es el mayor de las curvas del escenario.
        Dim curvas As AQTData.AQTDataSet.MC_curvasModulacionDataTable = Main.AqtData.DameCurvasEscenario()
        If curvas.Rows.Count > 0 Then
            fila.id = curvas.Max(Function(c) c.id)
            fila.AcceptChanges()
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dwCurva_DataError(ByVal sender As Object, ByVal e As DataGridViewDataErrorEventArgs) Handles dwCurva.DataError
        If (e.Context And DataGridViewDataErrorContexts.Commit) = DataGridViewDataErrorContexts.Commit Then
            MsgBox(My.Resources.msgValorNoValido, MsgBoxStyle.Critical)
        End If
    End Sub

End Class
