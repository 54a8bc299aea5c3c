Imports System.ComponentModel
Imports System.Drawing.Design
Imports System.Windows.Forms.Design

''' <summary>
''' Abre EditorGeometriaEmbalse con la tabla de cotas, superficies y volúmenes del embalse. Se
''' edita una copia: con Aceptar la copia pasa a ser el valor de la propiedad y el elemento queda
''' marcado como cambiado; con Cancelar no cambia nada. Otra tabla (las de Acuifero7) se muestra y
''' edita tal cual en la misma ventana.
''' </summary>
Public Class GeometriaEmbalseEditor
    Inherits UITypeEditor

    Private edSvc As IWindowsFormsEditorService

    Public Overrides Function GetEditStyle(ByVal context As ITypeDescriptorContext) As UITypeEditorEditStyle
        If (context IsNot Nothing) AndAlso (context.Instance IsNot Nothing) Then
            Return UITypeEditorEditStyle.Modal
        End If
        Return MyBase.GetEditStyle(context)
    End Function

    Public Overrides Function EditValue(ByVal context As ITypeDescriptorContext, ByVal provider As System.IServiceProvider, ByVal value As Object) As Object
        If context Is Nothing OrElse context.Instance Is Nothing OrElse provider Is Nothing OrElse value Is Nothing Then
            Return value
        End If
        edSvc = CType(provider.GetService(GetType(IWindowsFormsEditorService)), IWindowsFormsEditorService)
        If edSvc Is Nothing Then Return value

        Using editor As New EditorGeometriaEmbalse
            Dim copia() As GeometriaEmbalse = Nothing
            If TypeOf value Is GeometriaEmbalse() Then
                copia = (From g In CType(value, GeometriaEmbalse())
                         Select New GeometriaEmbalse(g.id, g.Cota, g.Superficie, g.Volumen)).ToArray
                editor.GeometriaEmbalse = copia
            Else
                editor.DataGridView1.DataSource = value
            End If
            Try
                editor.Text = context.Instance.Parent.Parent.Titulo
            Catch ex As Exception
                editor.Text = context.PropertyDescriptor.DisplayName
            End Try

            If edSvc.ShowDialog(editor) = DialogResult.OK Then
                If copia IsNot Nothing Then value = copia
                ' Late-bound: el objeto editado expone el elemento en Parent.
                context.Instance.Parent.IsDirty = True
            End If
        End Using
        Return value
    End Function

End Class
