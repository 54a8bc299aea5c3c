' Shows elements in two linked grids: the upper grid lists only the element types present in the
' assigned element dictionary, and choosing a type fills the lower grid with that type's elements
' sorted by name. Main must be set before ListaElementos, because the list setter reads the data
' source taken from Main and throws without it. The flags Seleccionar and _cambiandoTipo keep
' ElementoSeleccionado from firing while code rebinds or selects rows, so only user selections in
' the lower grid are reported.
Imports AQTData.AQTDataSet

Public Class VisorElementos
   Implements Interfaces.IVisor
   Private data As AQTData.Data
   Private ElementosTipo As TAuxEscElemDataTable
   Private ListaTipos As List(Of AQTData.AQTDataSet.TAuxElemTipoRow)
   ''' <summary>
   ''' True while code changes the grid selection, so dwListElementos_SelectionChanged does not
   ''' raise ElementoSeleccionado for those changes.
   ''' </summary>
   Private Seleccionar As Boolean = False
   Public Event EditarElemento(Codigo As Integer, Titulo As String, TabSeleccionado As Integer) Implements Interfaces.IVisor.EditarElemento
   Public Event ElementoSeleccionado(sender As Interfaces.IVisor, codigo As Integer, Titulo As String, TabSeleccionad As Integer) Implements Interfaces.IVisor.ElementoSeleccionado
   Public Event AdjuntarArchivo(codigo As Integer, FileName As String) Implements Interfaces.IVisor.AdjuntarArchivo
   Public Event AdjuntarVer(codigo As Integer) Implements Interfaces.IVisor.AdjuntarVer
   Public Event CerrandoForm() Implements Interfaces.IVisor.CerrandoForm
   Public Event NuevoElemento(sender As Interfaces.IVisor, TipoElemento As AQTData.Data.TipoElemento, Codigo As Integer, Nombre As String, NudoOrigen As Integer, NudoDestino As Integer, NumUser As Integer) Implements Interfaces.IVisor.NuevoElemento
   Public Event PeticionBorrado(sender As Interfaces.IVisor, Codigo As Integer, TipoElemento As Integer) Implements Interfaces.IVisor.PeticionBorrado
   Public Event Progreso(Valor As Integer, Maximo As Integer) Implements Interfaces.IVisor.Progreso
   Public Event ElementoModificado(sender As Interfaces.IVisor, CodElemento As Integer) Implements Interfaces.IVisor.ElementoModificado


   ''' <summary>
   ''' Lista de elementos que queremos mostrar
   ''' </summary>
   Public Property ListaElementos As Interfaces.Diccionario(Of Integer, Interfaces.IElemento) Implements Interfaces.IVisor.ListaElementos
      Get
         Return _ListaElementos
      End Get
      Set(value As Interfaces.Diccionario(Of Integer, Interfaces.IElemento))

         If data Is Nothing Then
            Throw New Exception(My.Resources.Err_Main)
         End If
         Me._ListaElementos = value

         ' The type list is reloaded from the data source on every assignment.
         Me.ListaTipos = (From t In data.DameListaTiposElementos()).ToList

         Me.dwListaTipos.AutoGenerateColumns = False
         ' Rebinding the type grid fires its SelectionChanged, which refills the element grid;
         ' this flag stops the resulting element selection from being reported.
         Me.Seleccionar = True
         ' The join yields one type row per matching element, and Distinct collapses them, so
         ' three elements of one type give a single type row. Types with no elements are left out.
         Me.dwListaTipos.DataSource = (From lt In ListaTipos Join e In _ListaElementos.Values On
                                       lt.CodElem Equals e.CodTipoElemento Select lt).Distinct.ToList
         Me.Seleccionar = False
      End Set
   End Property

   Public Sub BorrarElemento(CodElemento As Integer) Implements Interfaces.IVisor.BorrarElemento
      If _ListaElementos IsNot Nothing Then
         ' The code argument is not used; reassigning the current dictionary to the property
         ' rebuilds both grids from whatever it now contains.
         Me.ListaElementos = _ListaElementos
      End If
   End Sub

   Public Function DameImage() As System.Drawing.Image Implements Interfaces.IVisor.DameImage
      Return Nothing
   End Function

   Public Property Esquema As Object Implements Interfaces.IVisor.Esquema
      Get
         Return Nothing
      End Get
      Set(value As Object)

      End Set
   End Property

   Public Sub GuardarArchivo() Implements Interfaces.IVisor.GuardarArchivo
   End Sub

   Public Sub AbrirArchivo(NombreArchivo As String) Implements Interfaces.IVisor.AbrirArchivo

   End Sub
   ''' <summary>
   ''' Cuando nos asignan el main, obtenemos datos que utilizaremos posteriormente
   ''' </summary>
   Public Property Main As Object Implements Interfaces.IVisible.Main
      Get
         Return _Main
      End Get
      Set(value As Object)
         _Main = value
         ' Late-bound access: Main must expose an aqtdata member, which the ListaElementos setter
         ' needs.
         data = _Main.aqtdata
         dwListaTipos.AutoGenerateColumns = False
         dwListElementos.AutoGenerateColumns = False
      End Set
   End Property
   Public Property NombreElemento As String Implements Interfaces.IVisor.NombreElemento
      Get
         Return _NombreElemento
      End Get
      Set(value As String)
         _NombreElemento = value
      End Set
   End Property
   Public Sub Repintar() Implements Interfaces.IVisor.Repintar

   End Sub

   Public Sub SeleccionarCentrar(CodElemento As Long) Implements Interfaces.IVisor.SeleccionarCentrar
      Seleccionar = True
      Me.dwListaTipos.ClearSelection()
      ' Finds the element's type in Main's model and selects and scrolls to that type row. This
      ' refills the element grid, where the element row is then selected and scrolled to. If the
      ' code is not in the model, only the type selection is cleared.
      Dim mod1 As AquaTool.Elementos.Modelo = Me.Main.modelo
      If (mod1.ElementosDelModelo.Count > 0) Then
         If (mod1.ElementosDelModelo.ContainsKey(CInt(CodElemento)) = True) Then
            Dim TipoElem As Integer
            TipoElem = mod1.ElementosDelModelo.Item(CInt(CodElemento)).CodTipoElemento
            For Each row As DataGridViewRow In Me.dwListaTipos.Rows()
               If row.DataBoundItem.CodElem = TipoElem Then
                  ' Selecting the row runs dwListaTipos_SelectionChanged at once, so the element
                  ' grid holds this type's elements before the inner loop scans it.
                  row.Selected = True
                  Me.dwListaTipos.FirstDisplayedScrollingRowIndex = row.Index
                  Me.dwListElementos.ClearSelection()
                  For Each r As DataGridViewRow In Me.dwListElementos.Rows()
                     If (r.DataBoundItem.CodElemento = CodElemento) Then
                        r.Selected = True
                        Me.dwListElementos.FirstDisplayedScrollingRowIndex = r.Index
                        Seleccionar = False
                        ' Seleccionar is cleared before this early exit, as it is on the
                        ' fall-through path below.
                        Exit Sub
                     End If
                  Next
               End If
            Next
         End If
      End If
      Me.Seleccionar = False
   End Sub


   Private Sub VisorElementos2_Load(sender As Object, e As EventArgs) Handles MyBase.Load

   End Sub


   Private Sub dwListaTipos_SelectionChanged(sender As Object, e As EventArgs) Handles dwListaTipos.SelectionChanged
      Dim CodigoTipo As Integer
      If (Me.dwListaTipos.SelectedRows.Count > 0) Then
         ' The selected row is used first, then CurrentRow. If neither exists, CodigoTipo stays 0
         ' and the element grid is filtered on type 0.
         CodigoTipo = Me.dwListaTipos.SelectedRows.Item(0).DataBoundItem.codelem
      ElseIf (dwListaTipos.CurrentRow IsNot Nothing) Then
         CodigoTipo = dwListaTipos.CurrentRow.DataBoundItem.CodElem
      End If
      ' Marks the rebinding below so dwListElementos_SelectionChanged skips reporting it; that
      ' handler clears the flag.
      _cambiandoTipo = True
      Me.dwListElementos.DataSource = (From a In _ListaElementos.Values Where a.CodTipoElemento = CodigoTipo
                                       Order By a.Nombre Select a).ToList()
   End Sub

   Private Sub dwListElementos_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) _
      Handles dwListElementos.CellContentClick
      ' Only content clicks on data rows in columns 0 and 1 count. The tab passed is the column
      ' plus 3, so column 0 asks for tab 3 and column 1 for tab 4.
      If e.RowIndex >= 0 And e.ColumnIndex < 2 Then
         Dim Codigo As Integer = Me.dwListElementos.CurrentRow.DataBoundItem.CodElemento
         RaiseEvent EditarElemento(Codigo, "", e.ColumnIndex + 3)
      End If
   End Sub


   Private Sub dwListElementos_SelectionChanged(sender As Object, e As EventArgs) Handles dwListElementos.SelectionChanged
      If Not _cambiandoTipo And Not Seleccionar And Me.dwListElementos.CurrentRow IsNot Nothing Then
         Dim Codigo As Integer = Me.dwListElementos.CurrentRow.DataBoundItem.CodElemento
         ' User selections always report tab 1.
         RaiseEvent ElementoSeleccionado(Me, Codigo, "", 1)
      End If
      ' Cleared after every selection change, so only the first change after a rebind is
      ' suppressed.
      _cambiandoTipo = False
   End Sub

   Public Sub ElementoAdded(TipoElemento As AQTData.Data.TipoElemento, CodElemento As Integer) Implements Interfaces.IVisor.ElementoAdded
      ' A new element is shown by selecting it, which works only if it is already in Main's model
      ' and in the bound list.
      SeleccionarCentrar(CodElemento)
   End Sub

   Public Sub ActualizarElementoModificado(codElemento As Integer) Implements Interfaces.IVisor.ActualizarElementoModificado

   End Sub


#Region "Varaibles privadas"
   Private _ListaElementos As Interfaces.Diccionario(Of Integer, Interfaces.IElemento)
   Private _Main As Object
   Private _NombreElemento As String
   Private _cambiandoTipo As Boolean
#End Region
End Class
