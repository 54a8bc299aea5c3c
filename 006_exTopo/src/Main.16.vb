' Adds to the Main form a delegate type for procedures taking a text, a Boolean flag and two Long
' values.
Option Strict On

Imports System
Imports System.Xml.XPath
Imports System.Xml.Schema
Imports System.IO.StringReader
Imports System.Environment
Imports System.Windows.Forms.Control
Imports System.Windows.Forms.DataGridViewButtonColumn
Imports System.Math

Imports AquaTool.MapaCapas
Imports AquaTool.Interfaces
Imports AquaTool.Elementos

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' An instance can be passed to the form's Invoke or BeginInvoke, which run the target on the
    ''' thread owning the form's handle.
    ''' </summary>
    Public Delegate Sub ChangeTextsSafe(ByVal mText As String, ByVal mEnd As Boolean, ByVal item As Long, ByVal valMax As Long)
End Class
