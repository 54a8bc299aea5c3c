Imports System.ComponentModel
Imports System.Drawing.Design
Imports System.Windows.Forms.Design

''' <summary>
''' Abre EditorMensualMedio con los doce valores mensuales de la propiedad (un MensualMedio() o un
''' Meses). Se edita una copia: con Aceptar los valores pasan a la propiedad y el elemento queda
''' marcado como cambiado; con Cancelar no cambia nada. El título de la ventana es el que la
''' propiedad deja en el modelo (Titulo) al leerse.
''' </summary>
Public Class MensualMedioEditor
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

        ' Los MensualMedio de un Meses escriben en él al cambiar su valor.
        Dim originales() As MensualMedio
        If TypeOf value Is Meses Then
            originales = CType(value, Meses).ToMensualMedio().ToArray
        Else
            originales = CType(value, MensualMedio())
        End If
        Dim copia() As MensualMedio = (From m In originales Select New MensualMedio(m.NumMes, m.Mes, m.Valor)).ToArray

        Using editor As New EditorMensualMedio
            editor.MensualMedio = copia
            Try
                editor.Text = context.Instance.Parent.Parent.Titulo
            Catch ex As Exception
                editor.Text = context.PropertyDescriptor.DisplayName
            End Try

            If edSvc.ShowDialog(editor) = DialogResult.OK Then
                For i As Integer = 0 To originales.Length - 1
                    originales(i).Valor = copia(i).Valor
                Next
                ' Late-bound: el objeto editado expone el elemento en Parent.
                context.Instance.Parent.IsDirty = True
            End If
        End Using
        Return value
    End Function

End Class
