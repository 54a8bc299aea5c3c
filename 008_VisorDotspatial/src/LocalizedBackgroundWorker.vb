' Runs background work under a caller-chosen culture, forced to use dot decimals and comma
' grouping on the worker thread.
Imports System.Globalization
Imports System.Threading
Imports System.ComponentModel
Public Class LocalizedBackgroundWorker
    Inherits BackgroundWorker
    Private ReadOnly _currentCulture As CultureInfo

    Public Sub New(ByVal idioma As CultureInfo)
        MyBase.New()
        _currentCulture = idioma
        ' Alters the caller's own CultureInfo object, and a read-only culture throws here.
        _currentCulture.NumberFormat.NumberDecimalSeparator = "."
        _currentCulture.NumberFormat.NumberGroupSeparator = ","
    End Sub

    Protected Overrides Sub OnDoWork(ByVal e As System.ComponentModel.DoWorkEventArgs)
        ' Set on every run because the pool thread that runs DoWork keeps its own culture
        ' otherwise.
        Thread.CurrentThread.CurrentCulture = _currentCulture
        Thread.CurrentThread.CurrentUICulture = _currentCulture
        MyBase.OnDoWork(e)
    End Sub
End Class
