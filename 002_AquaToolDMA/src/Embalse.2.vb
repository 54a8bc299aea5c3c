' Edits a reservoir element: the caller passes in dataset rows and tables through the properties,
' and each setter stores the value, tidies some fields and binds it to grids, combo boxes or
' binding sources. EsOptiGes is read inside the setters of VolumenMaximo, VolumenMinimo,
' TasaEvaporacion and Geometria to choose between the regular grids and the dwOpt grids, so it
' must be set before them. Reading Elemento or Escenario copies the current combo choice or name
' text back into the row. This means edits reach the row only when those getters are called.
Partial Public Class Embalse
    Inherits System.Windows.Forms.Form

    Private WithEvents SandDockManager1 As TD.SandDock.SandDockManager

    ''' <summary>
    ''' Starts False, so the monthly and geometry tables bind to the regular grids unless the caller
    ''' sets this property before assigning them.
    ''' </summary>
    Private mEsOptiGes As Boolean = False 'Indica si muestra el control para la optimizacion y simulacion del Optigest

    'Constructor
    Public Sub New()
        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' The four docked panels are closed right after the designer builds them, so the form
        ' opens without them.
        tdCalidad.Close()
        tdOptiges.Close()
        tdSimges.Close()
        tdSimRisk.Close()

    End Sub

    Public Property Elemento() As AQTData.AQTDataSet.EmbalsesRow 'Tabla con los datos propios del elemento
        Get
            ' Each read overwrites pAccElemInfilt with the value currently selected in
            ' cmbAcciones, so the returned row carries the user's choice rather than the value
            ' originally loaded.
            m_Elemento.pAccElemInfilt = cmbAcciones.SelectedValue
            Return m_Elemento
        End Get
        Set(ByVal value As AQTData.AQTDataSet.EmbalsesRow)
            m_Elemento = value
            ' Null and 0 both collapse to -1, so a row arriving with 0 and one arriving with no
            ' value look the same to the bindings. For example, 0 becomes -1 while 5 stays 5.
            If (m_Elemento.IspCodAcuifInfiltNull) Then
                m_Elemento.pCodAcuifInfilt = -1
            ElseIf (m_Elemento.pCodAcuifInfilt = 0) Then
                m_Elemento.pCodAcuifInfilt = -1
            End If

            If (m_Elemento.IspAccElemInfiltNull) Then
                m_Elemento.pAccElemInfilt = -1
            ElseIf (m_Elemento.pAccElemInfilt = 0) Then
                m_Elemento.pAccElemInfilt = -1
            End If

            ' When CTApoHMA is 0, the combo's data source is replaced with a one-item array, so it
            ' shows only "(Ninguna)" instead of its bound list.
            If (m_Elemento.CTApoHMA = 0) Then
                Dim mAportacion() As Object = {"(Ninguna)"}
                Me.cmbAportacion.DataSource = mAportacion
                Me.cmbAportacion.SelectedItem = mAportacion(0)
            End If
            ' Only the value 3 triggers this placeholder; any other CTEvaHMA leaves the combo's
            ' existing data source untouched.
            If (m_Elemento.CTEvaHMA = 3) Then
                Dim mEvaporacion() As Object = {"(Ver tasa evaporación)"}
                Me.cmbEvaporacion.DataSource = mEvaporacion
                Me.cmbEvaporacion.SelectedItem = mEvaporacion(0)
            End If
            ' The same Null-or-0 to -1 rule as the aquifer and action fields, applied to the
            ' discharge node.
            If (m_Elemento.IspNVertidosNull) Then
                m_Elemento.pNVertidos = -1
            ElseIf (m_Elemento.pNVertidos = 0) Then
                m_Elemento.pNVertidos = -1
            End If

            ' Binding happens after every normalization above, so bound controls first see the -1
            ' values rather than Null or 0.
            EmbalsesBindingSource.DataSource = m_Elemento
        End Set
    End Property

    Public Property EsOptiGes() As Boolean 'Indica si el control debe mostrarse con la GrupBox de carga del Optigest para realizar la optimizacion de los elementos
        Get
            Return mEsOptiGes
        End Get
        Set(ByVal value As Boolean)
            mEsOptiGes = value
        End Set
    End Property

    Public Property ModelaTemp() As Integer 'Indica si el modelo 2 opera a temperatura, tambien indica si se ha realizado el modelo 2 en el embalse
        Get
            Return mModelaTemp
        End Get
        Set(ByVal value As Integer)
            mModelaTemp = value

            ' Values 0 and 1 hide the controls, and 2 or more leaves them alone. This setter never
            ' makes hidden controls visible again.
            If mModelaTemp < 2 Then
                'Ocultando los controles del Modelo 2
                For Each ctl As Control In tbEpilinion.Controls
                    ' Only direct children of tbEpilinion are checked, and the match is a
                    ' case-sensitive substring of the control name.
                    If ctl.Name.Contains("M2") Then
                        ctl.Visible = False
                    End If
                Next
            End If
        End Set

    End Property

    Public Property VolumenMaximo() As AQTData.AQTDataSet.TAuxMensualMedioDataTable 'Tabla con los valores de volumen máximo
        Get
            Return m_VolumenMaximo
        End Get
        Set(ByVal value As AQTData.AQTDataSet.TAuxMensualMedioDataTable)
            'Primero ordenamos la tabla por los meses des cada hidrologia
            m_VolumenMaximo = general.OrdenarMesesDataset(value)
            ' The grid is chosen when the setter runs; changing EsOptiGes afterwards does not
            ' rebind the table.
            If Me.EsOptiGes = False Then
                dwVolumenMaximo.AutoGenerateColumns = False
                dwVolumenMaximo.DataSource = m_VolumenMaximo
            Else
                Me.dwOptVolumenMaximo.AutoGenerateColumns = False
                Me.dwOptVolumenMaximo.DataSource = m_VolumenMaximo
            End If
        End Set
    End Property

    Public Property VolumenMinimo() As AQTData.AQTDataSet.TAuxMensualMedioDataTable 'Tabla con los valores de volumen mínimo
        Get
            Return m_VolumenMinimo
        End Get
        Set(ByVal value As AQTData.AQTDataSet.TAuxMensualMedioDataTable)
            m_VolumenMinimo = general.OrdenarMesesDataset(value)
            If Me.EsOptiGes = False Then
                dwVolumenMinimo.AutoGenerateColumns = False
                dwVolumenMinimo.DataSource = m_VolumenMinimo
            Else
                Me.dwOptVolumenMinimo.AutoGenerateColumns = False
                Me.dwOptVolumenMinimo.DataSource = m_VolumenMinimo
            End If
        End Set
    End Property

    Public Property VolumenObjetivo() As AQTData.AQTDataSet.TAuxMensualMedioDataTable 'Tabla con los valores de volumen objetivo
        Get
            Return m_VolumenObjetivo
        End Get
        Set(ByVal value As AQTData.AQTDataSet.TAuxMensualMedioDataTable)
            ' Unlike the other monthly tables, this one always binds to dwVolumenObjetivo,
            ' whatever the value of EsOptiGes.
            m_VolumenObjetivo = general.OrdenarMesesDataset(value)
            dwVolumenObjetivo.AutoGenerateColumns = False
            dwVolumenObjetivo.DataSource = m_VolumenObjetivo
        End Set
    End Property

    Public Property TasaEvaporacion() As AQTData.AQTDataSet.TAuxMensualMedioDataTable 'Tabla con los valores de la tasa de evaporacion 
        Get
            Return m_TasaEvaporacion
        End Get
        Set(ByVal value As AQTData.AQTDataSet.TAuxMensualMedioDataTable)
            m_TasaEvaporacion = general.OrdenarMesesDataset(value)
            If Me.EsOptiGes = False Then
                dwTasaEvaporacion.AutoGenerateColumns = False
                dwTasaEvaporacion.DataSource = m_TasaEvaporacion
            Else
                Me.dwOptTasaEvaporacion.AutoGenerateColumns = False
                Me.dwOptTasaEvaporacion.DataSource = m_TasaEvaporacion
            End If
        End Set
    End Property

    Public Property Geometria() As AQTData.AQTDataSet.TAuxGeomEmbDataTable 'Tabla con los valores geometricos (Cota-volumen-Superficie) del embalse
        Get
            Return m_geometria
        End Get
        Set(ByVal value As AQTData.AQTDataSet.TAuxGeomEmbDataTable)
            ' The geometry table is stored without the month sort the other tables get.
            m_geometria = value
            ' In regular mode the one table feeds three grids with AutoGenerateColumns off, so
            ' each grid shows only its designer-defined columns. In optimization mode only the
            ' surface and volume grids are bound.
            If Me.EsOptiGes = False Then
                Me.dwCota.AutoGenerateColumns = False
                Me.dwCota.DataSource = m_geometria
                Me.dwSuperficie.AutoGenerateColumns = False
                Me.dwSuperficie.DataSource = m_geometria
                Me.dwVolumen.AutoGenerateColumns = False
                Me.dwVolumen.DataSource = m_geometria
            Else
                'Ahora el optigest 
                Me.dwOptSuperficie.AutoGenerateColumns = False
                Me.dwOptSuperficie.DataSource = m_geometria
                Me.dwOptVolumen.AutoGenerateColumns = False
                Me.dwOptVolumen.DataSource = m_geometria
            End If
        End Set
    End Property

    Public Property Escenario() As AQTData.AQTDataSet.TAuxEscElemRow 'Tabla con los datos comunes del elemento
        Get
            ' Each read writes the current text box contents into NomElem before the row is
            ' returned.
            m_Escenario.NomElem = txtNombre.Text
            Return m_Escenario
        End Get
        Set(ByVal value As AQTData.AQTDataSet.TAuxEscElemRow)
            m_Escenario = value
            txtNombre.Text = m_Escenario.NomElem
        End Set
    End Property

    Public WriteOnly Property Acuiferos() As AQTData.AQTDataSet.TAuxEscElemDataTable 'Tabla con los acuiferos
        Set(ByVal value As AQTData.AQTDataSet.TAuxEscElemDataTable)
            ' Write-only, so the form keeps the table only to feed AcuiferosBindingSource.
            m_Acuiferos = value
            AcuiferosBindingSource.DataSource = m_Acuiferos
        End Set
    End Property

    Public WriteOnly Property ListaEmbalses() As AQTData.AQTDataSet.TAuxEscElemDataTable 'Tabla con los embalses diponibles
        Set(ByVal value As AQTData.AQTDataSet.TAuxEscElemDataTable)
            m_ListaEmbalses = value
            ' The list of reservoirs fills cmbNudoVertidos, the combo associated with the
            ' discharge node whose pNVertidos is normalized in Elemento.
            Me.cmbNudoVertidos.DataSource = m_ListaEmbalses
        End Set
    End Property

    Public WriteOnly Property AccionesElementales() As AQTData.AQTDataSet.TAuxAccElemDataTable 'Tabla con las acciones elementales del nudo
        Set(ByVal value As AQTData.AQTDataSet.TAuxAccElemDataTable)
            m_AccElem = value
            ' The elementary actions are bound here; the Elemento getter reads the selection from
            ' cmbAcciones.
            AccElemBindingSource.DataSource = m_AccElem
        End Set
    End Property

End Class
