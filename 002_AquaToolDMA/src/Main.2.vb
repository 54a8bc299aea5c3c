' Declares the main form's shared data object and the model built on it, both created with the
' form.
Option Strict Off
Option Explicit On
Imports AQTData
Imports AquaTool.Elementos

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "Variables privadas"
    Public AqtData As New AQTData.Data
    ''' <summary>
    ''' Field initializers run in declaration order, so AqtData must stay above this line to exist
    ''' when passed in.
    ''' </summary>
    Public Modelo As New AquaTool.Elementos.Modelo(AqtData)
    Private clsPrint As New Print
    Private VerFichas As Boolean = True

#End Region

End Class
