' Handles the buttons that open the modulation-curve editor (CurvasModulacion) and keeps the
' fourteen curve combos consistent with what happened inside it. Each combo is paired with a
' curve-number field in the current row of one of four binding sources. Before the editor opens,
' every field's value is saved. Afterwards, every combo gets a fresh curve list and the saved
' values are put back. References to curves deleted in the editor become -1, and on a Yes result
' the curve the editor returned is written to the clicked button's combo and field. The editor
' form is disposed at the end of each click.
Imports System.Runtime.InteropServices
Imports AquaTool.Interfaces
Imports System.Windows.Forms.DataVisualization.Charting

Imports AqtData
Imports System.Data.SqlClient

Partial Public Class Embalse
    Inherits System.Windows.Forms.Form

#Region "Curvas de modulación"

    ''' <summary>
    ''' One handler serves all fourteen buttons, and the clicked one is told apart only by its
    ''' control Name. A button whose Name matches no Case in either Select block opens the editor
    ''' with the previous NumCurva and never receives a result.
    ''' </summary>
    Private Sub btnCurva_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnM2VelViento.Click, btnDispersion.Click, _
    btnVarTermo.Click, btnCurvaVMViento.Click, btnCurvaVMRadiacion.Click, btnCurvaVMFoto.Click, btnCurvaTempHipo.Click, _
    btnCurvaTempEpi.Click, btnM2TempAire.Click, btnM2RadSolar.Click, btnM2Nubosidad.Click, btnM2HumRel.Click, _
    btnEntEpi.Click, btnSalEpi.Click


        ' Saves the curve number each field holds before the editor runs, keyed by field name. The
        ' restore below needs these earlier selections because every combo's list is replaced
        ' after the dialog. Each Current.item value is converted to Integer as it is added.
        Dim Combos As New Dictionary(Of String, Integer)
        Combos.Add("ncVariacRadAtm", MCOxigenoDisueltoBindingSource.Current.item("ncVariacRadAtm"))
        Combos.Add("ncVariacFotop", MCOxigenoDisueltoBindingSource.Current.item("ncVariacFotop"))
        Combos.Add("ncVariacVelocVto", MCOxigenoDisueltoBindingSource.Current.item("ncVariacVelocVto"))
        ' The MCTemperaturaEpi and MCTemperaturaHipo rows both use a column named numeroCurva, so
        ' the keys carry Epi and Hipo suffixes. Add throws on a repeated key.
        Combos.Add("numeroCurvaEpi", MCTemperaturaEpiBindingSource.Current.item("numeroCurva"))
        Combos.Add("ncHSW", MCTemperaturaEpiBindingSource.Current.item("ncHSW"))
        Combos.Add("ncTaire", MCTemperaturaEpiBindingSource.Current.item("ncTaire"))
        Combos.Add("ncHumRel", MCTemperaturaEpiBindingSource.Current.item("ncHumRel"))
        Combos.Add("ncNub", MCTemperaturaEpiBindingSource.Current.item("ncNub"))
        Combos.Add("ncVelViento", MCTemperaturaEpiBindingSource.Current.item("ncVelViento"))
        Combos.Add("numeroCurvaHipo", MCTemperaturaHipoBindingSource.Current.item("numeroCurva"))
        Combos.Add("NumCurvaDisp", MC_DGEmbalsesBindingSource.Current.item("NumCurvaDisp"))
        Combos.Add("ncQentEpi", MC_DGEmbalsesBindingSource.Current.item("ncQentEpi"))
        Combos.Add("ncQsalEpi", MC_DGEmbalsesBindingSource.Current.item("ncQsalEpi"))
        Combos.Add("ncTermoclina", MC_DGEmbalsesBindingSource.Current.item("ncTermoclina"))

        ' Hands the editor the curve selected in the combo that belongs to the clicked button.
        Select Case DirectCast(sender, System.Windows.Forms.Control).Name
            Case "btnCurvaVMRadiacion"
                CurvasModulacion.NumCurva = cmbVMRadiacion.SelectedValue
            Case "btnCurvaVMFoto"
                CurvasModulacion.NumCurva = cmbVMFoto.SelectedValue
            Case "btnCurvaVMViento"
                CurvasModulacion.NumCurva = cmbVMViento.SelectedValue
            Case "btnCurvaTempEpi"
                CurvasModulacion.NumCurva = cmbTempEpi.SelectedValue
            Case "btnM2RadSolar"
                CurvasModulacion.NumCurva = cmbM2RadSolar.SelectedValue
            Case "btnM2TempAire"
                CurvasModulacion.NumCurva = cmbM2TempAire.SelectedValue
            Case "btnM2HumRel"
                CurvasModulacion.NumCurva = cmbM2HumRel.SelectedValue
            Case "btnM2Nubosidad"
                CurvasModulacion.NumCurva = cmbM2Nubosidad.SelectedValue
            Case "btnM2VelViento"
                CurvasModulacion.NumCurva = cmbM2VelViento.SelectedValue
            Case "btnCurvaTempHipo"
                CurvasModulacion.NumCurva = cmbTempHipo.SelectedValue
            Case "btnDispersion"
                CurvasModulacion.NumCurva = cmbDispersion.SelectedValue
            Case "btnEntEpi"
                CurvasModulacion.NumCurva = cmbEntEpi.SelectedValue
            Case "btnSalEpi"
                CurvasModulacion.NumCurva = cmbSalEpi.SelectedValue
            Case "btnVarTermo"
                CurvasModulacion.NumCurva = cmbVarTermo.SelectedValue
        End Select
        ' Modal, so everything below runs only after the editor has closed. It then reads
        ' NumCurva, CurvasBorradas and DialogResult from the closed form.
        CurvasModulacion.ShowDialog()


        ' Each combo gets its own new list from a separate DameListaCurvasDeEscenario call, so
        ' curves added or removed in the editor show up. Replacing a DataSource can change a
        ' combo's selection, which is why the saved values are put back right after.
        cmbVMFoto.DataSource = Main.AqtData.DameListaCurvasDeEscenario
        cmbVMRadiacion.DataSource = Main.AqtData.DameListaCurvasDeEscenario
        cmbVMViento.DataSource = Main.AqtData.DameListaCurvasDeEscenario
        cmbTempEpi.DataSource = Main.AqtData.DameListaCurvasDeEscenario
        cmbM2RadSolar.DataSource = Main.AqtData.DameListaCurvasDeEscenario
        cmbM2TempAire.DataSource = Main.AqtData.DameListaCurvasDeEscenario
        cmbM2HumRel.DataSource = Main.AqtData.DameListaCurvasDeEscenario
        cmbM2Nubosidad.DataSource = Main.AqtData.DameListaCurvasDeEscenario
        cmbM2VelViento.DataSource = Main.AqtData.DameListaCurvasDeEscenario
        cmbTempHipo.DataSource = Main.AqtData.DameListaCurvasDeEscenario
        cmbDispersion.DataSource = Main.AqtData.DameListaCurvasDeEscenario
        cmbEntEpi.DataSource = Main.AqtData.DameListaCurvasDeEscenario
        cmbSalEpi.DataSource = Main.AqtData.DameListaCurvasDeEscenario
        cmbVarTermo.DataSource = Main.AqtData.DameListaCurvasDeEscenario

        ' Restores each combo to the id its field held before the dialog, one entry per key saved
        ' above.
        cmbVMRadiacion.SelectedValue = Combos("ncVariacRadAtm")
        cmbVMFoto.SelectedValue = Combos("ncVariacFotop")
        cmbVMViento.SelectedValue = Combos("ncVariacVelocVto")
        cmbTempEpi.SelectedValue = Combos("numeroCurvaEpi")
        cmbM2RadSolar.SelectedValue = Combos("ncHSW")
        cmbM2TempAire.SelectedValue = Combos("ncTaire")
        cmbM2HumRel.SelectedValue = Combos("ncHumRel")
        cmbM2Nubosidad.SelectedValue = Combos("ncNub")
        cmbM2VelViento.SelectedValue = Combos("ncVelViento")
        cmbTempHipo.SelectedValue = Combos("numeroCurvaHipo")
        cmbDispersion.SelectedValue = Combos("NumCurvaDisp")
        cmbEntEpi.SelectedValue = Combos("ncQentEpi")
        cmbSalEpi.SelectedValue = Combos("ncQsalEpi")
        cmbVarTermo.SelectedValue = Combos("ncTermoclina")

        ' For every curve id the editor reports as deleted, all fourteen fields are checked, and
        ' on a match both the field and its combo are set to -1. One deleted id can match several
        ' fields. For example, if curve 7 was deleted while ncTaire and ncHumRel both held 7, both
        ' fields and both combos end up -1 and the rest are untouched. An empty CurvasBorradas
        ' skips the loop.
        For Each idcurva As Integer In CurvasModulacion.CurvasBorradas

            ' The checks read the live row rather than the saved dictionary; nothing in this
            ' handler writes to the rows before this loop.
            If MCOxigenoDisueltoBindingSource.Current.item("ncVariacRadAtm") = idcurva Then
                cmbVMRadiacion.SelectedValue = -1
                MCOxigenoDisueltoBindingSource.Current.item("ncVariacRadAtm") = -1
            End If
            If MCOxigenoDisueltoBindingSource.Current.item("ncVariacFotop") = idcurva Then
                cmbVMFoto.SelectedValue = -1
                MCOxigenoDisueltoBindingSource.Current.item("ncVariacFotop") = -1
            End If
            If MCOxigenoDisueltoBindingSource.Current.item("ncVariacVelocVto") = idcurva Then
                cmbVMViento.SelectedValue = -1
                MCOxigenoDisueltoBindingSource.Current.item("ncVariacVelocVto") = -1
            End If
            ' The MCTemperaturaEpi row carries six curve fields: numeroCurva plus ncHSW, ncTaire,
            ' ncHumRel, ncNub and ncVelViento.
            If MCTemperaturaEpiBindingSource.Current.item("numeroCurva") = idcurva Then
                cmbTempEpi.SelectedValue = -1
                MCTemperaturaEpiBindingSource.Current.item("numeroCurva") = -1
            End If

            If MCTemperaturaEpiBindingSource.Current.item("ncHSW") = idcurva Then
                cmbM2RadSolar.SelectedValue = -1
                MCTemperaturaEpiBindingSource.Current.item("ncHSW") = -1
            End If
            If MCTemperaturaEpiBindingSource.Current.item("ncTaire") = idcurva Then
                cmbM2TempAire.SelectedValue = -1
                MCTemperaturaEpiBindingSource.Current.item("ncTaire") = -1
            End If
            If MCTemperaturaEpiBindingSource.Current.item("ncHumRel") = idcurva Then
                cmbM2HumRel.SelectedValue = -1
                MCTemperaturaEpiBindingSource.Current.item("ncHumRel") = -1
            End If
            If MCTemperaturaEpiBindingSource.Current.item("ncNub") = idcurva Then
                cmbM2Nubosidad.SelectedValue = -1
                MCTemperaturaEpiBindingSource.Current.item("ncNub") = -1
            End If
            If MCTemperaturaEpiBindingSource.Current.item("ncVelViento") = idcurva Then
                cmbM2VelViento.SelectedValue = -1
                MCTemperaturaEpiBindingSource.Current.item("ncVelViento") = -1
            End If

            ' The MCTemperaturaHipo row has a single curve field.
            If MCTemperaturaHipoBindingSource.Current.item("numeroCurva") = idcurva Then
                cmbTempHipo.SelectedValue = -1
                MCTemperaturaHipoBindingSource.Current.item("numeroCurva") = -1
            End If

            ' The remaining four fields live in the MC_DGEmbalses row.
            If MC_DGEmbalsesBindingSource.Current.item("NumCurvaDisp") = idcurva Then
                cmbDispersion.SelectedValue = -1
                MC_DGEmbalsesBindingSource.Current.item("NumCurvaDisp") = -1
            End If
            If MC_DGEmbalsesBindingSource.Current.item("ncQentEpi") = idcurva Then
                cmbEntEpi.SelectedValue = -1
                MC_DGEmbalsesBindingSource.Current.item("ncQentEpi") = -1
            End If
            If MC_DGEmbalsesBindingSource.Current.item("ncQsalEpi") = idcurva Then
                cmbSalEpi.SelectedValue = -1
                MC_DGEmbalsesBindingSource.Current.item("ncQsalEpi") = -1
            End If
            If MC_DGEmbalsesBindingSource.Current.item("ncTermoclina") = idcurva Then
                cmbVarTermo.SelectedValue = -1
                MC_DGEmbalsesBindingSource.Current.item("ncTermoclina") = -1
            End If

        Next


        ' Only a Yes result applies the editor's NumCurva. Any other result leaves the clicked
        ' field as restored above, or -1 if its curve was deleted.
        Dim r As DialogResult = CurvasModulacion.DialogResult
        If r = Windows.Forms.DialogResult.Yes Then

            ' Runs after the deletion cleanup, so it has the last word for the clicked field.
            ' Example: btnM2TempAire was clicked, ncTaire held 7, curve 7 was deleted, and the
            ' editor returned 9 with Yes. The loop first sets ncTaire to -1 and this block then
            ' sets it to 9. Combo and row field are written together so the display and the stored
            ' value agree.
            Select Case DirectCast(sender, System.Windows.Forms.Control).Name
                Case "btnCurvaVMRadiacion"
                    cmbVMRadiacion.SelectedValue = CurvasModulacion.NumCurva
                    MCOxigenoDisueltoBindingSource.Current.item("ncVariacRadAtm") = CurvasModulacion.NumCurva
                Case "btnCurvaVMFoto"
                    cmbVMFoto.SelectedValue = CurvasModulacion.NumCurva
                    MCOxigenoDisueltoBindingSource.Current.item("ncVariacFotop") = CurvasModulacion.NumCurva
                Case "btnCurvaVMViento"
                    cmbVMViento.SelectedValue = CurvasModulacion.NumCurva
                    MCOxigenoDisueltoBindingSource.Current.item("ncVariacVelocVto") = CurvasModulacion.NumCurva
                Case "btnCurvaTempEpi"
                    cmbTempEpi.SelectedValue = CurvasModulacion.NumCurva
                    MCTemperaturaEpiBindingSource.Current.item("numeroCurva") = CurvasModulacion.NumCurva
                Case "btnM2RadSolar"
                    cmbM2RadSolar.SelectedValue = CurvasModulacion.NumCurva
                    MCTemperaturaEpiBindingSource.Current.item("ncHSW") = CurvasModulacion.NumCurva
                Case "btnM2TempAire"
                    cmbM2TempAire.SelectedValue = CurvasModulacion.NumCurva
                    MCTemperaturaEpiBindingSource.Current.item("ncTaire") = CurvasModulacion.NumCurva
                Case "btnM2HumRel"
                    cmbM2HumRel.SelectedValue = CurvasModulacion.NumCurva
                    MCTemperaturaEpiBindingSource.Current.item("ncHumRel") = CurvasModulacion.NumCurva
                Case "btnM2Nubosidad"
                    cmbM2Nubosidad.SelectedValue = CurvasModulacion.NumCurva
                    MCTemperaturaEpiBindingSource.Current.item("ncNub") = CurvasModulacion.NumCurva
                Case "btnM2VelViento"
                    cmbM2VelViento.SelectedValue = CurvasModulacion.NumCurva
                    MCTemperaturaEpiBindingSource.Current.item("ncVelViento") = CurvasModulacion.NumCurva
                Case "btnCurvaTempHipo"
                    cmbTempHipo.SelectedValue = CurvasModulacion.NumCurva
                    MCTemperaturaHipoBindingSource.Current.item("numeroCurva") = CurvasModulacion.NumCurva
                Case "btnDispersion"
                    cmbDispersion.SelectedValue = CurvasModulacion.NumCurva
                    MC_DGEmbalsesBindingSource.Current.item("NumCurvaDisp") = CurvasModulacion.NumCurva
                Case "btnEntEpi"
                    cmbEntEpi.SelectedValue = CurvasModulacion.NumCurva
                    MC_DGEmbalsesBindingSource.Current.item("ncQentEpi") = CurvasModulacion.NumCurva
                Case "btnSalEpi"
                    cmbSalEpi.SelectedValue = CurvasModulacion.NumCurva
                    MC_DGEmbalsesBindingSource.Current.item("ncQsalEpi") = CurvasModulacion.NumCurva
                Case "btnVarTermo"
                    cmbVarTermo.SelectedValue = CurvasModulacion.NumCurva
                    MC_DGEmbalsesBindingSource.Current.item("ncTermoclina") = CurvasModulacion.NumCurva
            End Select
        End If

        ' ShowDialog does not dispose a form when it closes, so it is released here. This happens
        ' after NumCurva, CurvasBorradas and DialogResult have been read, and none of them is used
        ' after this call.
        CurvasModulacion.Dispose()
    End Sub

#End Region

End Class
