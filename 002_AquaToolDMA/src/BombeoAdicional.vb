' Edits the simulation settings of an additional pumping element in a form. Assigning Bombeo has
' the element's parent build its action and control-parameter lists for the pumping aquifer, then
' binds the element's SimGes object to the form and two combo boxes. EsOptiGes switches which
' level field is shown.
Imports AquaTool.Elementos
Imports AquaTool.ValidacionDatos

Public Class BombeoAdicional
  Private _EsOptiGes As Boolean
  Private _EsGesCal As Boolean
  Private _Bombeo As AquaTool.Elementos.BombeoAdicional

  Public Property EsOptiGes() As Boolean
    Get
      Return _EsOptiGes
    End Get
    Set(ByVal value As Boolean)
      _EsOptiGes = value
      ' When true, the demand-level field replaces the supply-level field; false does the reverse.
      If _EsOptiGes Then
        txtNivelSumin.Visible = False
        lblNivelSumin.Visible = False
        txtOP_NivDem.Visible = True
        lblOP_NivDem.Visible = True
      Else
        txtNivelSumin.Visible = True
        lblNivelSumin.Visible = True
        txtOP_NivDem.Visible = False
        lblOP_NivDem.Visible = False

      End If
    End Set
  End Property

  Public Property EsGesCal() As Boolean
    Get
      Return _EsGesCal
    End Get
    Set(ByVal value As Boolean)
      _EsGesCal = value
    End Set
  End Property

  Public Property Bombeo() As AquaTool.Elementos.BombeoAdicional
    Get
      Return _Bombeo
    End Get
    Set(value As AquaTool.Elementos.BombeoAdicional)
      _Bombeo = value

      ' Both Listar calls must run before the lists below are read, since they fill them for this
      ' aquifer code.
      _Bombeo.Parent.ListarAccionesElementales(_Bombeo.SimGes.pCodAcuifBombeo)

      _Bombeo.Parent.ListarParametrosControl(_Bombeo.SimGes.pCodAcuifBombeo)
      SimGesBombeoBindingSource.DataSource = _Bombeo.SimGes

      ' Keeps parameters of the origin node plus those with CodAcu -1; origin 5 keeps codes 5 and
      ' -1.
      cmbParamControl.DataSource = _Bombeo.Parent.ListaParametrosControl.Where(Function(o) o.CodAcu = _Bombeo.NudoOrigen Or o.CodAcu = -1).ToList

      cmbAcciones.DataSource = _Bombeo.Parent.ListaAccionesParaAcuifero
      ' Clearing first lets Bombeo be assigned again without adding a second SelectedValue
      ' binding, which Windows Forms rejects.
      cmbAcciones.DataBindings.Clear()
      cmbAcciones.ValueMember = "CodAcElem"
      cmbAcciones.DataBindings.Add("selectedvalue", _Bombeo.SimGes, "pAccElemBombeo")

      cmbParamControl.ValueMember = "CodParCont"
      cmbParamControl.DataBindings.Clear()
      cmbParamControl.DataBindings.Add("selectedvalue", _Bombeo.SimGes, "pParContBombeo")

    End Set
  End Property

  Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
    ' Tells a ShowDialog caller the edits were accepted.
    DialogResult = DialogResult.OK
    Me.Close()
  End Sub

  Private Sub BombeoAdicional_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Validated
    MsgBox(e.ToString)
  End Sub

  Private Sub BombeoAdicional_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Validating
    MsgBox(e.ToString)
  End Sub

End Class
