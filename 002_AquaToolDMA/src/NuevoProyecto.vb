''' <summary>
''' Dialog for entering or editing a scenario's settings. The caller sets Editar and Escenario
''' before showing it: the Escenario setter binds the row to the form and fills the version list,
''' and VersionSimGes then reads or selects the version. On load, the scenario folder box is locked
''' when editing. Accept closes the dialog with OK only once five required text boxes are non-empty.
''' </summary>
Public Class NuevoProyecto
    Dim m_Escenario As AQTData.AQTDataSet.EscenarioRow

    Dim m_Editar As Boolean

    Public Property Escenario() As AQTData.AQTDataSet.EscenarioRow
        Get
            Return m_Escenario
        End Get
        Set(ByVal value As AQTData.AQTDataSet.EscenarioRow)

            m_Escenario = value

            ' The contributions file can be chosen only when DatosAportacionesSimGes is 3; any
            ' other value disables both controls. The value must not be Nothing, since its field
            ' is read here.
            If m_Escenario.DatosAportacionesSimGes = 3 Then
                ArchAportTextBox.Enabled = True
                btnExaminarAport.Enabled = True
            Else
                ArchAportTextBox.Enabled = False
                btnExaminarAport.Enabled = False
            End If

            EscenarioBindingSource.DataSource = m_Escenario

            ' Clearing first keeps a repeated assignment from duplicating entries. Assign
            ' Escenario before VersionSimGes, which looks up these items.
            cmbVersion.Items.Clear()
            cmbVersion.Items.Add(3.05D)
            cmbVersion.Items.Add(3.04D)
            cmbVersion.Items.Add(3.03D)
            cmbVersion.Items.Add(3.02D)
            cmbVersion.Items.Add(3D)
        End Set
    End Property

    Public WriteOnly Property Editar() As Boolean
        Set(ByVal value As Boolean)
            m_Editar = value
        End Set
    End Property

    Public Property VersionSimGes() As Decimal
        Get
            Return cmbVersion.Text
        End Get
        Set(ByVal value As Decimal)
            ' IndexOf matches the Decimal value; a version not in the list gives -1, which leaves
            ' nothing selected.
            Dim index = cmbVersion.Items.IndexOf(value)
            cmbVersion.SelectedIndex = index
        End Set
    End Property

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If NomEscenarioTextBox.Text = "" Then
            MsgBox(My.Resources.msgNombreEscenario, vbCritical)
            Return
        End If
        If NomModeloTextBox.Text = "" Then
            MsgBox(My.Resources.msgNombreModelo, vbCritical)
            Return
        End If
        If PathEscenarioTextBox.Text = "" Then
            MsgBox(My.Resources.msgCarpetaEscenario, vbCritical)
            Return
        End If
        If Agnio1TextBox.Text = "" Then
            MsgBox(My.Resources.msgAgnioInicial, vbCritical)
            Return
        End If
        If NumAgniosTextBox.Text = "" Then
            MsgBox(My.Resources.msgNumAgnios, vbCritical)
            Return
        End If
        ' On a modal form this closes the dialog with OK. An empty field instead shows its message
        ' and keeps the dialog open.
        DialogResult = DialogResult.OK
    End Sub

    Private Sub NuevoProyecto_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If m_Editar Then
            ' The flag is reset after use, so a later load leaves the folder editable unless
            ' Editar is set again.
            m_Editar = False
            PathEscenarioTextBox.Enabled = False
        Else
            PathEscenarioTextBox.Enabled = True
        End If
    End Sub

    Private Sub btnExaminarAport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExaminarAport.Click
        If ArchivoAportaciones.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Only the file name is kept, without its folder.
            ArchAportTextBox.Text = System.IO.Path.GetFileName(ArchivoAportaciones.FileName)
        End If
    End Sub
End Class
