' Supplies the property-grid editor that edits a property's value in an EditorGesCal dialog.
' GetEditStyle asks for a modal editor only when there is an edited instance, and EditValue passes
' the current value to the dialog. On OK it copies the dialog's Valores back and flags the
' instance's Parent as dirty so the owner knows it changed.
Imports System.Windows.Forms.Design
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Drawing.Design

Public Class GesCalRetornoEditor
    Inherits System.Drawing.Design.UITypeEditor


    ''' <summary>
    ''' Overwritten from the provider on each EditValue call.
    ''' </summary>
    Private edSvc As System.Windows.Forms.Design.IWindowsFormsEditorService

    Public Overrides Function GetEditStyle(ByVal context As _
        System.ComponentModel.ITypeDescriptorContext) _
        As System.Drawing.Design.UITypeEditorEditStyle

        ' Without an instance there is nothing to write back to, so the base style, which shows no
        ' editor button, is returned.
        If (context IsNot Nothing) AndAlso (context.Instance IsNot Nothing) Then
            Return UITypeEditorEditStyle.Modal
        End If
        Return MyBase.GetEditStyle(context)
    End Function

    Public Overrides Function EditValue(ByVal context As _
        System.ComponentModel.ITypeDescriptorContext, _
        ByVal provider As System.IServiceProvider, _
        ByVal value As Object) As Object

        If context IsNot Nothing AndAlso context.Instance IsNot Nothing AndAlso provider IsNot Nothing Then
            edSvc = CType( _
             provider.GetService(GetType(IWindowsFormsEditorService)), IWindowsFormsEditorService)

            Dim rs As IReferenceService = provider.GetService(GetType(IReferenceService))

            Dim GesCalRetorno As New EditorGesCal
            GesCalRetorno.Valores = value 'Pasamos el valor actual
            GesCalRetorno.Text = ""

            ' Cancelling, or a provider without the editor service, leaves value untouched, so the
            ' grid keeps the old value.
            If Not edSvc Is Nothing AndAlso edSvc.ShowDialog(GesCalRetorno) _
             = Windows.Forms.DialogResult.OK Then

                If Not (GesCalRetorno.DataBindings) Is Nothing Then

                    value = GesCalRetorno.Valores


                    ' The Parent is reached by late binding, so the edited instance must have a
                    ' Parent exposing a settable IsDirty, or this line throws.
                    context.Instance.Parent.IsDirty = True

                End If
            End If
        End If
        Return value

    End Function


End Class
