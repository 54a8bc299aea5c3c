' Exports model elements to an XML/SVG-style drawing on a background worker and keeps the form's
' controls in step with the export and with the chosen options. DoWork runs Exportacion off the UI
' thread, so writers such as EscrituraSubcuencaBd send progress back through Invoke(_safedelegate,
' ...) with the same argument shape as ChangeTexts. The writers share the model (_modelo), the GIS
' records (_gisElem, _gisPuntos), the running counter _numElementos and display flags read from
' checkboxes. The checkbox and radio handlers only enable, disable or show the controls that
' depend on them.
Imports System.ComponentModel
Imports System.IO
Imports System.Globalization
Imports AquaTool.Interfaces
Imports AquaTool.Elementos
Imports AQTData.AQTDataSet
Imports System.Drawing

Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "Variables"

#End Region

#Region "Background Worker"

    ''' <summary>
    ''' Runs on a worker thread, so any form control touched during the export must be reached
    ''' through Invoke rather than directly.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles _bgworker.DoWork
        Exportacion()
    End Sub

    ''' <summary>
    ''' mEnd True means the export has finished: controls are re-enabled and the bar resets, and
    ''' item is ignored. mEnd False means it is still running: options are locked and item becomes
    ''' the bar value, so item must lie within the bar's range. A valMax of -1 keeps the current
    ''' maximum, and an empty mText leaves the result label unchanged.
    ''' </summary>
    Private Sub ChangeTexts(ByVal mText As String, ByVal mEnd As Boolean, ByVal item As Long, ByVal valMax As Long)
        BT_Exportar.Enabled = mEnd
        If valMax <> -1 Then ProgressBar1.Maximum = CInt(valMax)

        If mEnd = True Then
            ProgressBar1.Value = 0
            PictureBox1.Visible = False
            GroupBox1.Enabled = mEnd
            GroupBox2.Enabled = mEnd

            CB_NombreElementos.Enabled = mEnd
            ' Follows the checkbox rather than mEnd, so re-enabling restores the same state that
            ' CB_NombreElementos_CheckedChanged_1 would set.
            GroupBox3.Enabled = CB_NombreElementos.Checked

            GroupBox4.Enabled = mEnd
            GroupBox5.Enabled = MapasGarantias.Checked
        Else
            ProgressBar1.Value = CInt(item)
            ' The busy picture appears only for runs with more than 500 elements; a -1 valMax
            ' never shows it.
            If valMax > 500 Then PictureBox1.Visible = True
            GroupBox1.Enabled = mEnd
            GroupBox2.Enabled = mEnd

            CB_NombreElementos.Enabled = mEnd
            GroupBox3.Enabled = mEnd

            GroupBox4.Enabled = mEnd
            GroupBox5.Enabled = mEnd
        End If

        If mText <> "" Then LB_Results.Text = mText

        ' Tooltip percentage, e.g. value 250 of maximum 1000 gives 25 %.
        Dim percentage As Double = ProgressBar1.Value / ProgressBar1.Maximum * 100
        ToolTip1.SetToolTip(ProgressBar1, Math.Round(percentage, 0) & " %")

    End Sub

#Region "Subcuenca"

    ''' <summary>
    ''' Writes one group per subcatchment (Subcuenca) element: a dotted path through its ordered GIS
    ''' points, a rectangle-and-curve symbol at its GIS position, an optional name and its user
    ''' number.
    ''' </summary>
    Private Sub EscrituraSubcuencaBd(ByVal sw As System.Xml.XmlWriter)

        ' When the model has no subcatchments, nothing is written, not even the layer, and
        ' _verSubcuenca keeps its previous value.
        If _modelo.ElementosDelModelo.Values.Any(Function(o As IElemento) o.CodTipoElemento = TipoElemento.Subcuenca) Then
            _verSubcuenca = True
            StartCapa(sw, "Subcuencas")

            For Each sc As IElemento In _modelo.ElementosDelModelo.Values.Where(Function(o) o.CodTipoElemento = TipoElemento.Subcuenca)
                Dim id1 = sc.CodElemento
                _numElementos += 1
                ' Progress counts across all layers through _numElementos; -1 keeps the bar's
                ' maximum unchanged.
                Invoke(_safedelegate, "", False, _numElementos, -1)

                ' First throws if no GIS element record has this element's code.
                Dim ntsubcuenca = _gisElem.Where(Function(z) z.CodElemento = id1).First
                Dim PuntosSub = _gisPuntos.Where(Function(z) z.CodElemento = id1).OrderBy(Function(o) o.Orden).ToList
                Dim x = ntsubcuenca.X
                ' The Y coordinate is negated here, and the path points are negated the same way,
                ' so the symbol, path and labels share one flipped axis.
                Dim y = -ntsubcuenca.Y


                sw.WriteStartElement("g")
                sw.WriteAttributeString("id", "Subcuenca" & sc.CodElemento)

                sw.WriteStartElement("path")
                sw.WriteAttributeString("style", "fill:none;stroke:#000000;stroke-width:0.5;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-opacity:1;stroke-dasharray:0.5,1;marker-end:url(#Arrow_0_0_0)")
                ' Builds an absolute path from the points sorted by Orden, e.g. points (10,5) and
                ' (20,8) give "M 10, -5 20, -8".
                Dim subcuenca = "M " & String.Join(" ", PuntosSub.Select(Function(o) String.Format("{0}, {1}", o.X, -o.Y)).ToList)
                sw.WriteAttributeString("d", subcuenca)
                sw.WriteAttributeString("id", "path_" & sc.CodElemento)
                sw.WriteAttributeString("connector-curvature", "0")
                sw.WriteEndElement()

                Dim valor = ntsubcuenca.Tamanyo

                sw.WriteStartElement("g")

                sw.WriteStartElement("path")
                sw.WriteAttributeString("id", "path_i_" & sc.CodElemento)
                ' a is the symbol's scale factor taken from the element's Tamanyo.
                Dim a = CDbl(valor.ToString(CultureInfo.InvariantCulture))
                ' Relative rectangle-like outline starting 2 units left of and above the anchor.
                ' With a = 1, x = 10 and y = -20 it gives "m 8,-22 v 7.516955 h 7.116052 l
                ' -0.03341, -7.516955".
                sw.WriteAttributeString("d", "m " & (x - 2).ToString(CultureInfo.InvariantCulture) & "," & (y - 2).ToString(CultureInfo.InvariantCulture) & " v " & 7.516955 * a & " h " & 7.116052 * a & " l " & -0.03341 * a & ", " & -7.516955 * a)
                sw.WriteAttributeString("connector-curvature", "0")


                ' A stored color of -1 selects the fixed teal stroke instead of a custom one.
                Dim col As Integer = CInt(ntsubcuenca.Color)
                If SalidaTopologia.Checked = True Then
                    If col <> -1 Then
                        Dim c As Color = Color.FromArgb(col)
                        ' The components are written as B, G, R. For example, col = &HFF0000 gives
                        ' a Color with R = 255, which is written as rgb(0,0,255).
                        sw.WriteAttributeString("style", String.Format("fill:none;stroke:rgb({0},{1},{2});stroke-width:0.76499999;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-dasharray:none;stroke-opacity:1", c.B, c.G, c.R))
                    Else
                        sw.WriteAttributeString("style", "fill:none;stroke:#008080;stroke-width:0.76499999;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-dasharray:none;stroke-opacity:1")
                    End If
                Else
                    ' Without topology output every symbol is drawn in the single grey level
                    ' _colorGris.
                    sw.WriteAttributeString("style", "fill:none;stroke:rgb(" & _colorGris & "," & _colorGris & "," & _colorGris & ");" & "stroke-width:0.76499999;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-dasharray:none;stroke-opacity:1")
                End If
                sw.WriteEndElement()


                sw.WriteStartElement("path")
                sw.WriteAttributeString("id", "path_j_" & sc.CodElemento)
                ' The curve is drawn 10% larger than the rectangle, and its start (y + 2a) uses
                ' the enlarged factor. For example, a = 1 becomes 1.1 and the curve starts 2.2
                ' below y.
                a = a * 1.1
                ' Relative cubic segments: each group of three coordinate pairs is two control
                ' points and an end point, all scaled by a.
                sw.WriteAttributeString("d", "m " & (x - 2).ToString(CultureInfo.InvariantCulture) & "," & (y + 2 * a).ToString(CultureInfo.InvariantCulture) & " c " &
                                        0.56297 * a & "," & 0.101555 * a & " " & 1.438345 * a & "," & -0.05427 * a & " " & 1.747339 * a & "," & -0.57547 * a & " " & 0.143934 * a & "," &
                                        -0.225676 * a & " " & 0.150312 * a & "," & -0.49992 * a & " " & 0.271314 * a & "," & -0.734374 * a & " " & 0.145946 * a & "," & -0.432683 * a & " " &
                                        0.0932 * a & "," & -0.913732 * a & " " & 0.281036 * a & "," & -1.332742 * a & " " & 0.05114 * a & "," & 0.07342 * a & " " & 0.06111 * a & "," &
                                        0.41638 * a & " " & 0.155777 * a & "," & 0.580246 * a & " " & 0.174817 * a & "," & 0.467354 * a & " " & 0.640691 * a & "," & 0.778705 * a & " " & 1.13098 * a & "," & 0.816508 * a & " " &
                                        0.499329 * a & "," & 0.163457 * a & " " & 1.018354 * a & "," & 0.294091 * a & " " & 1.547995 * a & "," & 0.304163 * a & " " & 0.477302 * a & "," & 0.032 * a & " " & 0.94092 * a & "," &
                                        -0.09596 * a & " " & 1.413659 * a & "," & -0.127446 * a)
                ' The curve uses the same colour rule as the rectangle but with a thinner stroke
                ' width.
                sw.WriteAttributeString("connector-curvature", "0")

                If SalidaTopologia.Checked = True Then
                    If col <> -1 Then
                        Dim c As Color = Color.FromArgb(col)
                        sw.WriteAttributeString("style", String.Format("fill:none;stroke:rgb({0},{1},{2});stroke-width:0.465;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-dasharray:none;stroke-opacity:1", c.B, c.G, c.R))
                    Else
                        sw.WriteAttributeString("style", "fill:none;stroke:#008080;stroke-width:0.465;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-dasharray:none;stroke-opacity:1")
                    End If
                Else
                    sw.WriteAttributeString("style", "fill:none;stroke:rgb(" & _colorGris & "," & _colorGris & "," & _colorGris & ");" & "stroke-width:0.465;stroke-linecap:butt;stroke-linejoin:miter;stroke-miterlimit:4;stroke-dasharray:none;stroke-opacity:1")
                End If
                sw.WriteEndElement()

                ' Closes the inner symbol group, so the labels that follow sit directly in the
                ' element's outer group.
                sw.WriteEndElement()

                ' The name is drawn only when both option boxes are checked and the element's own
                ' VerNombre flag is set.
                If CB_NombreElementos.Checked = True And CB_Aportacion.Checked = True Then
                    If ntsubcuenca.VerNombre = True Then

                        sw.WriteStartElement("text")

                        Dim tamaNombre As Double = ntsubcuenca.NombreTamanyo
                        ' Font size scales with NombreTamanyo, e.g. 1.5 gives 6px.
                        sw.WriteAttributeString("style", "font-size:" & (4 * tamaNombre).ToString(CultureInfo.InvariantCulture) & "px;" & "font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold")

                        sw.WriteStartElement("tspan")
                        Dim negx As Double = ntsubcuenca.NombrePosX
                        Dim negy As Double = ntsubcuenca.NombrePosY * -1
                        sw.WriteAttributeString("x", (x + negx * 1.4 + 2).ToString(CultureInfo.InvariantCulture))
                        ' Net offsets are x + 1.4·NombrePosX + 2 and y − 3.6 + 1.4·NombrePosY. For
                        ' example, x = 10, y = -20 and positions (5, 2) place the name at (19,
                        ' -20.8).
                        sw.WriteAttributeString("y", (y - 3.6 - negy * 1.4).ToString(CultureInfo.InvariantCulture))

                        sw.WriteString(sc.Nombre)
                        sw.WriteEndElement()
                        sw.WriteEndElement()
                    End If
                End If

                sw.WriteStartElement("text")
                sw.WriteAttributeString("style", "font-size:4px;font-style:normal;font-variant:normal;font-weight:bold;font-stretch:normal;font-family:Arial;-inkscape-font-specification:Arial Bold")
                sw.WriteStartElement("tspan")
                ' Single-digit numbers move one unit right so that narrower labels sit over the
                ' same spot as two-digit ones.
                If sc.NumUser < 10 Then
                    sw.WriteAttributeString("x", (x + 1).ToString(CultureInfo.InvariantCulture))
                Else
                    sw.WriteAttributeString("x", (x).ToString(CultureInfo.InvariantCulture))
                End If
                sw.WriteAttributeString("y", (y - 1.5).ToString(CultureInfo.InvariantCulture))

                sw.WriteString(CStr(sc.NumUser))
                sw.WriteEndElement()
                sw.WriteEndElement()

                ' Closes the per-element group opened for this subcatchment.
                sw.WriteEndElement()
            Next
            ' Closes the layer element that StartCapa left open; every element opened inside the
            ' loop is already balanced.
            sw.WriteEndElement()
        End If
    End Sub

#End Region

#End Region

#Region "Mapas Garantias"

    ''' <summary>
    ''' The legend picture and the option group both follow this checkbox.
    ''' </summary>
    Private Sub MapasGarantias_CheckedChanged(sender As Object, e As EventArgs) Handles MapasGarantias.CheckedChanged
        GroupBox5.Enabled = MapasGarantias.Checked
        PB_Degradate.Visible = MapasGarantias.Checked
    End Sub

    Private Sub SalidaTopologia_CheckedChanged(sender As Object, e As EventArgs) Handles SalidaTopologia.CheckedChanged
        PB_AQT.Visible = SalidaTopologia.Checked
    End Sub

    Private Sub CB_NombreElementos_CheckedChanged_1(sender As Object, e As EventArgs) Handles CB_NombreElementos.CheckedChanged
        GroupBox3.Enabled = CB_NombreElementos.Checked
    End Sub

    ''' <summary>
    ''' Each of these radio handlers runs when its radio is checked and when it is unchecked. Its V_
    ''' and R_ controls are enabled and its D_ control is shown only while that radio is checked,
    ''' with the indices pairing NFM–MDM1–MDM2 to 0–2, NFA–MDA1–MDA2–MDA10 to 3–6 and IPH1–IPH10 to
    ''' 7–8.
    ''' </summary>
    Private Sub RB_NFA_CheckedChanged(sender As Object, e As EventArgs) Handles RB_NFA.CheckedChanged
        V_3.Enabled = RB_NFA.Checked
        D_3.Visible = RB_NFA.Checked
        R_3.Enabled = RB_NFA.Checked
    End Sub

    Private Sub RB_MDA1_CheckedChanged(sender As Object, e As EventArgs) Handles RB_MDA1.CheckedChanged
        V_4.Enabled = RB_MDA1.Checked
        D_4.Visible = RB_MDA1.Checked
        R_4.Enabled = RB_MDA1.Checked
    End Sub

    Private Sub RB_MDA2_CheckedChanged(sender As Object, e As EventArgs) Handles RB_MDA2.CheckedChanged
        V_5.Enabled = RB_MDA2.Checked
        D_5.Visible = RB_MDA2.Checked
        R_5.Enabled = RB_MDA2.Checked
    End Sub

    Private Sub RB_MDA10_CheckedChanged(sender As Object, e As EventArgs) Handles RB_MDA10.CheckedChanged
        V_6.Enabled = RB_MDA10.Checked
        D_6.Visible = RB_MDA10.Checked
        R_6.Enabled = RB_MDA10.Checked
    End Sub

    Private Sub RB_NFM_CheckedChanged(sender As Object, e As EventArgs) Handles RB_NFM.CheckedChanged
        V_0.Enabled = RB_NFM.Checked
        D_0.Visible = RB_NFM.Checked
        R_0.Enabled = RB_NFM.Checked
    End Sub

    Private Sub RB_MDM1_CheckedChanged(sender As Object, e As EventArgs) Handles RB_MDM1.CheckedChanged
        V_1.Enabled = RB_MDM1.Checked
        D_1.Visible = RB_MDM1.Checked
        R_1.Enabled = RB_MDM1.Checked
    End Sub

    Private Sub RB_MDM2_CheckedChanged(sender As Object, e As EventArgs) Handles RB_MDM2.CheckedChanged
        V_2.Enabled = RB_MDM2.Checked
        D_2.Visible = RB_MDM2.Checked
        R_2.Enabled = RB_MDM2.Checked
    End Sub

    Private Sub RB_IPH1_CheckedChanged(sender As Object, e As EventArgs) Handles RB_IPH1.CheckedChanged
        V_7.Enabled = RB_IPH1.Checked
        D_7.Visible = RB_IPH1.Checked
        R_7.Enabled = RB_IPH1.Checked
    End Sub

    Private Sub RB_IPH10_CheckedChanged(sender As Object, e As EventArgs) Handles RB_IPH10.CheckedChanged
        V_8.Enabled = RB_IPH10.Checked
        D_8.Visible = RB_IPH10.Checked
        R_8.Enabled = RB_IPH10.Checked
    End Sub

#End Region

#Region "IDisposable Support"

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form dispose even if disposing the designer components
        ' throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
#End Region

#Region "Controles"

#End Region

End Class
