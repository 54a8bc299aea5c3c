' A dialog for editing one return element and its related tables. The Nombre of the object passed
' to fe is bound to txtNombre. Escenario loads its NomElem into the same box and copies the box
' text back when read. MCDepuracion and Toxicos each feed an editable grid through a binding
' source, so grid edits go straight into the caller's tables. Callers set these properties before
' showing the dialog and read them back after OK.
Imports AquaTool.Elementos
Public Class Retorno
    Private _Retorno As AquaTool.Elementos.Retorno
    Private _Escenario As AQTData.AQTDataSet.TAuxEscElemRow
    Private mEsOptiGes As Boolean = False
    Private m_Contaminantes As AQTData.AQTDataSet.MCDatosGeneralesContaminantesDataTable
    Private m_MCDepuracion As AQTData.AQTDataSet.MC_DepuracionDataTable
    Private _EsGesCal As Boolean

    Public Property fe() As AquaTool.Elementos.Retorno
        Get
            Return _Retorno
        End Get
        Set(ByVal Value As AquaTool.Elementos.Retorno)
            _Retorno = Value
            ' Clearing first is needed because WinForms throws when a second binding is added for
            ' the same control property, which would happen if fe were assigned twice.
            txtNombre.DataBindings.Clear()
            txtNombre.DataBindings.Add("text", _Retorno, "Nombre")
        End Set
    End Property
    Public Property Escenario() As AQTData.AQTDataSet.TAuxEscElemRow
        Get
            ' Reading the property writes the current text into the row, so the caller gets the
            ' edited name. Escenario must have been set before it is read, or _Escenario is
            ' Nothing.
            _Escenario.NomElem = txtNombre.Text
            Return _Escenario
        End Get
        Set(value As AQTData.AQTDataSet.TAuxEscElemRow)
            _Escenario = value
            txtNombre.Text = _Escenario.NomElem
        End Set
    End Property

    Public Property EsOptiGes() As Boolean
        Get
            Return mEsOptiGes
        End Get
        Set(ByVal value As Boolean)
            mEsOptiGes = value
        End Set
    End Property

    Public Property Contaminantes() As AQTData.AQTDataSet.MCDatosGeneralesContaminantesDataTable
        Get
            Return m_Contaminantes
        End Get
        Set(value As AQTData.AQTDataSet.MCDatosGeneralesContaminantesDataTable)
            m_Contaminantes = value
        End Set
    End Property

    Public Property MCDepuracion() As AQTData.AQTDataSet.MC_DepuracionDataTable
        Get
            Return m_MCDepuracion
        End Get
        Set(value As AQTData.AQTDataSet.MC_DepuracionDataTable)
            m_MCDepuracion = value

            ' Turning off column generation keeps only the grid's predefined columns, rather than
            ' one column per table field. It is set before DataSource so generation never runs.
            dwMCDepuracion.AutoGenerateColumns = False

            MCDepuracionBindingSource.DataSource = m_MCDepuracion

        End Set
    End Property

    Public Property EsGesCal() As Boolean
        Get
            Return _EsGesCal
        End Get
        Set(value As Boolean)
            _EsGesCal = value
        End Set
    End Property

    Private Sub dwGrid_DataError(ByVal sender As Object, ByVal e As DataGridViewDataErrorEventArgs) Handles dwMCDepuracion.DataError
        ' Context is a flags value, so the And keeps only the Commit bit. Only failures when
        ' committing a cell show the message; other error contexts show nothing.
        If (e.Context And DataGridViewDataErrorContexts.Commit) Then
            MsgBox(My.Resources.msgValorNoValido, MsgBoxStyle.Critical)
        End If
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' The caller can check for OK before reading the edited tables and name back.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Public Property Toxicos() As AQTData.AQTDataSet.MCTX_ConcentracionesDataTable
        Get
            Return _Toxicos
        End Get
        Set(value As AQTData.AQTDataSet.MCTX_ConcentracionesDataTable)
            _Toxicos = value

            dwToxicos.AutoGenerateColumns = False
            MCTXConcentracionesBindingSource.DataSource = _Toxicos

        End Set
    End Property
    Private _Toxicos As AQTData.AQTDataSet.MCTX_ConcentracionesDataTable

    ''' <summary>
    ''' Same handling as the depuration grid: only commit-time errors warn the user.
    ''' </summary>
    Private Sub dwToxicos_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dwToxicos.DataError
        If (e.Context And DataGridViewDataErrorContexts.Commit) Then
            MsgBox(My.Resources.msgValorNoValido, MsgBoxStyle.Critical)
        End If
    End Sub
End Class
