''' <summary>
''' Lets the user edit starting volumes for the model's aquifer-type elements.
''' InicializarVolumenesAcuiferos builds one entry per element (or per element and AutoValores row),
''' fills each from the matching row of Volumenes and binds the sorted list to
''' SimRiskVolIniEmbalsesBindingSource. UpdateVolumenesAcuiferos writes the edited values back into
''' Volumenes. Volumenes and AutoValores must be assigned before initialisation. The close button
''' runs the update with Año and Mes.
''' </summary>
Public Class SimRiskVolInicialesAcuiferos
    ''' <summary>
    ''' One grid row. CodElemento and TipoDato together select its row in Volumenes.
    ''' </summary>
    Public Class VolumenInicial
        Public Property CodEscenario As Integer
        Public Property CodElemento As Integer
        Public Property Nombre As String
        Public Property VolIni As Nullable(Of Single)
        Public Property TipoDato As Integer
    End Class
    Private mEmbalses As AQTData.AQTDataSet.TAuxEscElemDataTable
    Public Property Embalses As AQTData.AQTDataSet.TAuxEscElemDataTable
        Get
            Return mEmbalses
        End Get
        Set(ByVal value As AQTData.AQTDataSet.TAuxEscElemDataTable)
            mEmbalses = value
            ' The filter only hides rows with CodElemento of zero or less from the default view.
            ' The rows stay in the table.
            mEmbalses.DefaultView.RowFilter = "CodElemento>0"
        End Set
    End Property
    Private mVolumenes As AQTData.AQTDataSet.TAuxMensualHistorDataTable
    Public Property Volumenes As AQTData.AQTDataSet.TAuxMensualHistorDataTable
        Get
            Return mVolumenes
        End Get
        Set(ByVal value As AQTData.AQTDataSet.TAuxMensualHistorDataTable)
            mVolumenes = value
        End Set
    End Property

    Public Property AutoValores As AQTData.AQTDataSet.AcuifAutovaloresDataTable

    Public Property Año As Integer
    Public Property Mes As Integer

    Private ListaAcuiferos As IEnumerable(Of VolumenInicial)
    Public Sub InicializarVolumenesAcuiferos()

        Dim elementosListaLst = New List(Of AquaTool.Interfaces.IElemento)
        elementosListaLst.AddRange(Main.Modelo.ElementosDelModelo.Values)

        ' Each element with type code 110, 111, 112 or 114 gives exactly one entry, with TipoDato
        ' 1101 and a starting volume of 0.
        Dim elementosAcuiferos = From o As AquaTool.Interfaces.IElemento In elementosListaLst
                                 Where o.CodTipoElemento = 110 Or o.CodTipoElemento = 111 _
                                 Or o.CodTipoElemento = 112 Or o.CodTipoElemento = 114
                                 Select New VolumenInicial With {.CodEscenario = o.CodEscenario, _
                                                                                .CodElemento = o.CodElemento, _
                                                                                .Nombre = o.Nombre, _
                                                                                .TipoDato = 1101, _
                                                                                .VolIni = 0}

        Dim elementosAcuiferosZonas = From o As AquaTool.Interfaces.IElemento In elementosListaLst
                                 Where o.CodTipoElemento = 113 Or o.CodTipoElemento = 115 _
                                 Or o.CodTipoElemento = 116 Or o.CodTipoElemento = 117

        ' The inner join gives one entry per matching AutoValores row. For example,
        ' IndiceAutovalor 3 on element "Z" gives name "Z - V3" and TipoDato 1103. Zone elements
        ' with no AutoValores rows produce no entries.
        Dim elementosAcuiferosZonas2 = From l In elementosAcuiferosZonas Join a In Me.AutoValores _
                          On l.CodElemento Equals a.CodElemento _
                          Select New VolumenInicial With {.CodEscenario = l.CodEscenario, _
                                                                                    .CodElemento = a.CodElemento, _
                                                                                    .Nombre = l.Nombre & " - V" & a.IndiceAutovalor, _
                                                                                    .TipoDato = 1100 + a.IndiceAutovalor, _
                                                                                    .VolIni = 0}

        ListaAcuiferos = elementosAcuiferos.Union(elementosAcuiferosZonas2)

        Dim VolIniE As AQTData.AQTDataSet.TAuxMensualHistorRow
        ' ToList runs the query once, so the VolIni values set below stay on the same objects that
        ' get bound. Enumerating ListaAcuiferos again would build fresh objects with VolIni 0.
        Dim listaOrdenada = ListaAcuiferos.OrderBy(Function(o) o.Nombre).ToList

        For Each o As VolumenInicial In listaOrdenada
            ' Only the first matching row is read. Entries with no match keep 0. The filter stays
            ' on the shared default view after the loop.
            mVolumenes.DefaultView.RowFilter = "CodElemento=" & o.CodElemento & " and TipoDato=" & o.TipoDato
            If mVolumenes.DefaultView.Count > 0 Then
                VolIniE = DirectCast(mVolumenes.DefaultView.Item(0).Row, AQTData.AQTDataSet.TAuxMensualHistorRow)
                o.VolIni = VolIniE.Valor
            End If

        Next
        SimRiskVolIniEmbalsesBindingSource.DataSource = listaOrdenada

    End Sub
    Public Sub UpdateVolumenesAcuiferos(ByVal anio As Integer, ByVal mes As Integer)
        ' Validate and EndEdit commit any pending grid edit into the bound objects before they are
        ' read.
        Me.Validate()
        SimRiskVolIniEmbalsesBindingSource.EndEdit()
        ' Needs InicializarVolumenesAcuiferos to run first, so that DataSource holds the
        ' VolumenInicial list. An empty VolIni is stored as zero, the same as the initial value.
        For Each o As VolumenInicial In SimRiskVolIniEmbalsesBindingSource.DataSource
            mVolumenes.DefaultView.RowFilter = "CodElemento=" & o.CodElemento & " and TipoDato=" & o.TipoDato
            If mVolumenes.DefaultView.Count > 0 Then
                Dim VolIniE = DirectCast(mVolumenes.DefaultView.Item(0).Row, AQTData.AQTDataSet.TAuxMensualHistorRow)
                VolIniE.Valor = o.VolIni.GetValueOrDefault()
            Else
                ' CShort and CByte throw OverflowException if anio or mes is outside their ranges.
                mVolumenes.AddTAuxMensualHistorRow(CShort(anio), CByte(mes), o.VolIni.GetValueOrDefault(), o.TipoDato, o.CodElemento, o.CodEscenario)
            End If
        Next
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCerrar.Click
        ' Año and Mes are 0 unless set, so new rows would then get year 0 and month 0.
        UpdateVolumenesAcuiferos(Me.Año, Me.Mes)

    End Sub


End Class
