' Edits a sub-basin element in a form. The Elemento setter loads the element and its parent's
' lists into combo boxes and bindings. The getter writes the chosen partial-results option and
' evaluation-file columns back before returning the element. Choosing a model in either model
' combo rebuilds a tab holding a SubCuencaModelos sheet bound to that model's parameters and state
' variables, and choosing a destination aquifer refills the elementary-action combo from the
' parent. Elemento must be set before any handler runs, since all of them read _Elemento, and
' Escenario must be set before it is read.
Imports AquaTool.Elementos
Imports AqtData
Imports AquaTool.Elementos.SubCuenca

Public Class SubCuenca
    ''' <summary>
    ''' Element being edited; the property, the model tabs and every change handler share it.
    ''' </summary>
    Private _Elemento As AquaTool.Elementos.SubCuenca
    Private m_Escenario As AQTDataSet.TAuxEscElemRow

    ''' <summary>
    ''' Item shape for cmbAcuDestAE: a code and a display name.
    ''' </summary>
    Private Class AccionesAportaciones
        Public Property CODAcElem As Integer
        Public Property NOMBRE As String
    End Class

    Public Sub New()
        InitializeComponent()
        ' Los desplegables de modelos muestran el nombre y la propiedad guarda el código: cada
        ' enlace convierte con el convertidor de la propiedad, pues Mono usa el de Integer.
        For Each enlace As Binding In {cmbTipoModeloCca.DataBindings(0), cmbTipoModeloNieve.DataBindings(0)}
            AddHandler enlace.Format, Sub(o, e) If TypeOf e.Value Is Integer Then e.Value = ConvertidorModelo(o).ConvertTo(e.Value, GetType(String))
            AddHandler enlace.Parse, Sub(o, e) If TypeOf e.Value Is String Then e.Value = ConvertidorModelo(o).ConvertFrom(e.Value)
        Next
    End Sub

    ''' <summary>
    ''' Finds the property on SimGesSubCuenca named by the binding's field and returns that
    ''' property's own type converter, so the display text and the stored code use the same mapping.
    ''' </summary>
    Private Shared Function ConvertidorModelo(ByVal enlace As Binding) As System.ComponentModel.TypeConverter
        Return System.ComponentModel.TypeDescriptor.GetProperties(GetType(SimGesSubCuenca))(enlace.BindingMemberInfo.BindingField).Converter
    End Function

    Property Elemento As AquaTool.Elementos.SubCuenca
        Get
            ' Index 1 maps to False; index 0, and also -1 when nothing is chosen, map to True.
            If cmbResultadosParciales.SelectedIndex = 1 Then
                _Elemento.SimGes.ResultParciales = False
            Else
                _Elemento.SimGes.ResultParciales = True
            End If

            ' Combo indices are zero-based and columns one-based, so selecting index 2 stores
            ' column 3, while no selection (-1) stores column 0. Rows whose TipoDato is not 620,
            ' 621 or 622 are left unchanged.
            For Each elem As AQTDataSet.AportacionArchivoRow In _Elemento.ArchivosEvalHid
                Select Case elem.TipoDato
                    Case 620
                        elem.Titulo = cmbColumnaPrecipitación.Text
                        elem.Columna = cmbColumnaPrecipitación.SelectedIndex + 1
                    Case 621
                        elem.Titulo = cmbColumnaETP.Text
                        elem.Columna = cmbColumnaETP.SelectedIndex + 1
                    Case 622
                        elem.Titulo = cmbColumnaTemperatura.Text
                        elem.Columna = cmbColumnaTemperatura.SelectedIndex + 1
                End Select
            Next

            Return _Elemento
        End Get
        Set(value As AquaTool.Elementos.SubCuenca)
            ' Assigned first because setting the model combos' DataSource below can raise their
            ' SelectedIndexChanged handlers, which call AgregarModelo and read _Elemento.
            _Elemento = value

            cmbTipoModeloCca.DataSource = _Elemento.SimGes.ListaModelosCCa
            cmbTipoModeloNieve.DataSource = _Elemento.SimGes.ListaModelosNieve

            BindingNombre.DataSource = _Elemento
            BindingGeneral.DataSource = _Elemento.SimGes

            ' ResetBindings(False) refreshes the bound controls from the new sources without
            ' signalling a schema change.
            BindingNombre.ResetBindings(False)
            BindingGeneral.ResetBindings(False)

            If _Elemento.SimGes.ResultParciales = True Then
                cmbResultadosParciales.SelectedIndex = 0
            Else
                cmbResultadosParciales.SelectedIndex = 1
            End If

            cmbAcuDest.DataSource = _Elemento.Parent.ListaAcuiferos
            cmbColumnaETP.DataSource = _Elemento.Parent.ListaColumnasEvalHidETP
            cmbColumnaPrecipitación.DataSource = _Elemento.Parent.ListaColumnasEvalHidPrecipitacion
            cmbColumnaTemperatura.DataSource = _Elemento.Parent.ListaColumnasEvalHidTemperatura

            ' Reverses the getter's mapping, so column 3 selects index 2. A column past the list,
            ' e.g. 5 with 4 items, clears the selection instead of raising an out-of-range error;
            ' column 0 also gives index -1.
            For Each elem As AQTDataSet.AportacionArchivoRow In _Elemento.ArchivosEvalHid
                Select Case elem.TipoDato
                    Case 620
                        If elem.Columna > cmbColumnaPrecipitación.Items.Count Then
                            cmbColumnaPrecipitación.SelectedIndex = -1
                        Else
                            cmbColumnaPrecipitación.SelectedIndex = elem.Columna - 1
                        End If

                    Case 621
                        If elem.Columna > cmbColumnaETP.Items.Count Then
                            cmbColumnaETP.SelectedIndex = -1
                        Else
                            cmbColumnaETP.SelectedIndex = elem.Columna - 1
                        End If
                    Case 622
                        If elem.Columna > cmbColumnaTemperatura.Items.Count Then
                            cmbColumnaTemperatura.SelectedIndex = -1
                        Else
                            cmbColumnaTemperatura.SelectedIndex = elem.Columna - 1
                        End If
                End Select
            Next

        End Set
    End Property

    Property Escenario As AQTDataSet.TAuxEscElemRow
        Get
            ' Copies the name box into the row on every read, so the row's NomElem follows the
            ' latest text.
            m_Escenario.NomElem = txtNombre.Text
            Return m_Escenario
        End Get
        Set(value As AQTDataSet.TAuxEscElemRow)
            m_Escenario = value
        End Set
    End Property

    Private Sub AgregarModelo(modeloCca As AQTData.EHDModelos, TipoModelo As String)
        ' Removes any tab already holding this model kind and disposes its sheet. Exit For is
        ' needed because the collection has just changed and the loop must not go on over it.
        For Each tab As TabPage In TabControl1.TabPages
            If tab.Tag = TipoModelo Then
                tab.Controls(0).Dispose()
                TabControl1.TabPages.Remove(tab)
                Exit For
            End If
        Next


        ' A "cca" model gets a tab for any code from 0 up, but a "nieve" model only for codes
        ' above 0. Choosing snow code 0 therefore removes the old tab and adds none.
        If (TipoModelo.Equals("cca") And modeloCca.CodModelo > -1) Or (TipoModelo.Equals("nieve") And modeloCca.CodModelo > 0) Then
            Dim tabCca As New TabPage
            tabCca.Tag = TipoModelo
            tabCca.Text = modeloCca.Nombre
            TabControl1.TabPages.Add(tabCca)

            Dim ModeloFicha As New SubCuencaModelos


            ' Loads the chosen model's parameter and state lists into SimGes before they are bound
            ' below.
            _Elemento.SimGes.SetParametros(modeloCca.CodModelo, TipoModelo)
            _Elemento.SimGes.SetVarEstado(modeloCca.CodModelo, TipoModelo)

            Select Case TipoModelo
                Case "cca"
                    ModeloFicha.ParametrosBindingSource.DataSource = _Elemento.SimGes.ParametrosCca
                    ModeloFicha.VarEstadoBindingSource.DataSource = _Elemento.SimGes.VarEstadoCca
                Case "nieve"
                    ModeloFicha.ParametrosBindingSource.DataSource = _Elemento.SimGes.ParametrosNieve
                    ModeloFicha.VarEstadoBindingSource.DataSource = _Elemento.SimGes.VarEstadoNieve
            End Select

            ModeloFicha.ParametrosBindingSource.ResetBindings(False)
            ModeloFicha.VarEstadoBindingSource.ResetBindings(False)

            ModeloFicha.Dock = DockStyle.Fill

            tabCca.Controls.Add(ModeloFicha)
        End If
    End Sub

    Private Sub cmbTipoModeloNieve_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTipoModeloNieve.SelectedIndexChanged
        ' Changing the DataSource can leave no item selected; nothing is rebuilt then.
        If cmbTipoModeloNieve.SelectedItem Is Nothing Then Return
        Dim modeloCca As AQTData.EHDModelos = cmbTipoModeloNieve.SelectedItem

        AgregarModelo(modeloCca, "nieve")
    End Sub

    Private Sub cmbTipoModeloCca_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTipoModeloCca.SelectedIndexChanged
        If cmbTipoModeloCca.SelectedItem Is Nothing Then Return
        Dim modeloCca As AQTData.EHDModelos = cmbTipoModeloCca.SelectedItem

        AgregarModelo(modeloCca, "cca")
    End Sub

    ''' <summary>
    ''' Applies the same mapping as the Elemento getter as soon as the user changes the option.
    ''' </summary>
    Private Sub cmbResultadosParciales_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbResultadosParciales.SelectedIndexChanged
        If cmbResultadosParciales.SelectedIndex = 1 Then
            _Elemento.SimGes.ResultParciales = False
        Else
            _Elemento.SimGes.ResultParciales = True
        End If
    End Sub

    Private Sub cmbAcuDest_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAcuDest.SelectedIndexChanged
        If cmbAcuDest.SelectedItem Is Nothing Then Return
        ' Fills the parent's ListaAccionesParaAcuifero for the selected aquifer, so it must run
        ' before that list is read.
        _Elemento.Parent.ListarAccionesElementales(cmbAcuDest.SelectedValue)

        Dim acciones = _Elemento.Parent.ListaAccionesParaAcuifero.Where(Function(o) o.CODAcElem >= 0).Select(Function(o) New AccionesAportaciones With {.CODAcElem = o.CODAcElem, .NOMBRE = o.NOMBRE}).ToList

        ' acciones para demandas
        Dim subcuencas = _Elemento.Parent.Elementos.Values.Where(Function(o) o.CodTipoElemento = 20).Select(Function(o) New AccionesAportaciones With {.CODAcElem = o.CodElemento * -1, .NOMBRE = o.Nombre}).ToList
        ' The Where above keeps only codes from 0 up, so the -1 placeholder put first cannot clash
        ' with a real action.
        acciones.Insert(0, New AccionesAportaciones With {.CODAcElem = -1, .NOMBRE = My.Resources.itemSinEspecificar})

        cmbAcuDestAE.DataSource = acciones
    End Sub


End Class
