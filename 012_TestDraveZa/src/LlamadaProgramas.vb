' Reads the command line as an XML document naming a project file, a scenario number and a
' calculation model, shows these in labels, and calls the writer for that model. Each helper
' returns an empty string on success or a status message otherwise. Any exception, including a
' command line that is too short, opens Form1 modally before this form closes.
Imports System.Windows.Forms
Imports System.Xml
Imports System.Math

Public Class LlamadaProgramas

    
    Private Sub LlamadaProgramas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim argumentos As String
            argumentos = Command()
            ' A command line of 60 characters or fewer is treated as no arguments and goes to the
            ' fallback form.
            If argumentos.Length > 60 Then
                LabTex.Text = argumentos
                ' A leading double quote means the XML arrived quoted, so the first and last
                ' characters are dropped.
                If argumentos.StartsWith(""""& "") Then argumentos = Mid(argumentos, 2, argumentos.Length - 2)
                Dim archivo As New XmlDocument
                ' With no resolver, external resources referenced by the XML are not fetched.
                archivo.XmlResolver = Nothing
                archivo.LoadXml(argumentos)

                ' A missing tag makes item 0 Nothing, so reading InnerXml throws and the fallback
                ' form opens.
                Dim Proyecto As String = archivo.GetElementsByTagName("ArchivoProy")(0).InnerXml
                LabP.Text = "Proyecto: " & Proyecto
                ' Val reads leading digits only, so "3a" gives 3, and non-numeric text gives 0,
                ' which skips the writers below.
                Dim Escenario As Integer = Val(archivo.GetElementsByTagName("Escenario")(0).InnerXml)
                LabE.Text = "Escenario: " & Escenario
                Application.DoEvents()
                If Proyecto.Length > 0 And Escenario > 0 Then
                    Dim NombreModeloDeCalculo As String = archivo.GetElementsByTagName("Modelo")(0).InnerXml
                    LabM.Text = "Modelo cálculo: " & NombreModeloDeCalculo
                    LabTex.Text = "Escribiendo datos " & NombreModeloDeCalculo
                    Application.DoEvents()
                    Dim estado As String = ""
                    ' An unrecognised model name leaves estado empty, so nothing is written and no
                    ' error is raised.
                    If NombreModeloDeCalculo = "SIMGES" Then
                        Me.Visible = True '23 mayo 2011
                        estado = EscribeSimges(Proyecto, Escenario)
                    ElseIf NombreModeloDeCalculo = "GESCAL" Then
                        Me.Visible = True '23 mayo 2011
                        estado = EscribeGescal(Proyecto, Escenario)
                    ElseIf NombreModeloDeCalculo = "EVALHID-SIMGES" Then
                        Me.Visible = False '23 mayo 2011
                        estado = SustituyeAportacionesDeSimgesDesdeEvlaHid(Proyecto, Escenario)
                    End If
                    If estado <> "" Then
                        LabTex.Text = estado
                        MsgBox(argumentos & vbCrLf & estado)
                        ' Throwing here sends a failed write to the fallback form after the
                        ' message.
                        Throw New System.Exception
                    End If
                End If

            Else
                Throw New System.Exception
            End If

        Catch ex As Exception
            Dim frmentrada As New Form1
            frmentrada.ShowDialog()
        End Try
        Me.Close()
    End Sub
    Private Function EscribeSimges(ByVal archivo As String, ByVal escenario As Integer) As String
        Dim escribe As New DraveZa.simges
        Return escribe.EscribeSimges(archivo, escenario)
    End Function
    Private Function EscribeGescal(ByVal archivo As String, ByVal escenario As Integer) As String
        Dim escribe As New DraveZa.EscrituraGescal
        Return escribe.EscribeGescal(archivo, escenario)
    End Function
    Private Function SustituyeAportacionesDeSimgesDesdeEvlaHid(ByVal archivo As String, ByVal escenario As Integer) As String
        Dim estado As String
        Dim herramienta As New DraveZa.HerramientasEvalHid
        estado = herramienta.ActualizaAportacionesEvalHidASimges(archivo, escenario, True)
        ' This tool reports success as the text "True", which is mapped to the empty string the
        ' caller expects.
        If estado.Equals("True") Then
            Return ""
        Else
            Return estado
        End If
    End Function

End Class
