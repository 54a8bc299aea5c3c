' Holds shared month tables and chart helpers that present monthly data in an October-to-September
' year, a simple named-and-coloured layer list, and a print component. The print component
' snapshots the image from Main.chVisor and prints it with the window title as a heading. Its
' public entry points PrintPreview and al both run PageSetup first, which captures the image and
' shows the page setup dialog. Only after that does the preview or the print run.
Imports AquaTool.Elementos
Imports System.Drawing.Printing

Module general
    Public CurrentDirectory As String
    Public Const ctGraphTemp = 2
    Public Const ctGraphTempHipo = 3
    Public Const ctGraphRadiacion = 5
    Public Const ctGraphFotoper = 6
    Public Const ctgraphViento = 7

    ''' <summary>
    ''' Calendar order, read by Mes - 1, so month 1 gives index 0, January.
    ''' </summary>
    Public NombreMeses() As String = New String() {My.Resources.lbEnero, My.Resources.lbFebrero, My.Resources.lbMarzo, My.Resources.lbAbril, _
                                         My.Resources.lbMayo, My.Resources.lbJunio, My.Resources.lbJulio, My.Resources.lbAgosto, _
                                         My.Resources.lbSeptiembre, My.Resources.lbOctubre, My.Resources.lbNoviembre, My.Resources.lbDiciembre}

    ''' <summary>
    ''' Same names starting at October, in the order that OrdenMeses ranks them.
    ''' </summary>
    Public NombreMesesHidro() As String = New String() {My.Resources.lbOctubre, My.Resources.lbNoviembre, My.Resources.lbDiciembre, My.Resources.lbEnero, _
                                              My.Resources.lbFebrero, My.Resources.lbMarzo, My.Resources.lbAbril, My.Resources.lbMayo, _
                                              My.Resources.lbJunio, My.Resources.lbJulio, My.Resources.lbAgosto, My.Resources.lbSeptiembre}

    ''' <summary>
    ''' Maps Mes - 1 to a rank in an October-first year; for example October is index 9, rank 1, and
    ''' January is index 0, rank 4.
    ''' </summary>
    Public OrdenMeses() As Integer = {4, 5, 6, 7, 8, 9, 10, 11, 12, 1, 2, 3}

    ''' <summary>
    ''' Stamps each of the first twelve rows with its rank and localized month name, then sorts the
    ''' DefaultView by rank; the rows themselves keep their order.
    ''' </summary>
    Public Function OrdenarMesesDataset(ByVal value As AQTData.AQTDataSet.TAuxMensualMedioDataTable) As AQTData.AQTDataSet.TAuxMensualMedioDataTable
        Try
            ' An empty table is returned untouched; on any exception the message is shown in a box
            ' and the table comes back with whatever was set before the failure.
            If value.Rows.Count > 0 Then
                For i As Integer = 0 To 11
                    ' Row with Mes = 10 gets OrdenMeses(9) = 1, so October sorts first.
                    value(i)("orden") = OrdenMeses(value(i)("Mes") - 1)
                    value(i)("NombreMes") = NombreMeses(value(i)("Mes") - 1)
                Next
                value.DefaultView.Sort = "Orden"
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return value
    End Function

    ''' <summary>
    ''' Charts the twelve monthly values of curva from October through September, labelled with
    ''' three-letter month abbreviations.
    ''' </summary>
    Public Sub GraficosCalidadConducciones(ByVal chrt As DataVisualization.Charting.Chart, ByVal curva As AQTData.AQTDataSet.MC_curvasModulacionRow)
        Dim table As New AQTData.AQTDataSet.MC_CurvasDataTable

        ' Clearing happens first, so a Nothing curva leaves the chart empty and skips the Refresh.
        chrt.Series.Clear()
        If Not curva Is Nothing Then
            ' The row order here fixes the x-axis order, matching NombreMesesHidro.
            table.AddMC_CurvasRow(My.Resources.lbOctubre.Substring(0, 3), curva.oct)
            table.AddMC_CurvasRow(My.Resources.lbNoviembre.Substring(0, 3), curva.nov)
            table.AddMC_CurvasRow(My.Resources.lbDiciembre.Substring(0, 3), curva.dic)
            table.AddMC_CurvasRow(My.Resources.lbEnero.Substring(0, 3), curva.ene)
            table.AddMC_CurvasRow(My.Resources.lbFebrero.Substring(0, 3), curva.feb)
            table.AddMC_CurvasRow(My.Resources.lbMarzo.Substring(0, 3), curva.mar)
            table.AddMC_CurvasRow(My.Resources.lbAbril.Substring(0, 3), curva.abr)
            table.AddMC_CurvasRow(My.Resources.lbMayo.Substring(0, 3), curva.may)
            table.AddMC_CurvasRow(My.Resources.lbJunio.Substring(0, 3), curva.jun)
            table.AddMC_CurvasRow(My.Resources.lbJulio.Substring(0, 3), curva.jul)
            table.AddMC_CurvasRow(My.Resources.lbAgosto.Substring(0, 3), curva.ago)
            table.AddMC_CurvasRow(My.Resources.lbSeptiembre.Substring(0, 3), curva.sep)

            ' Mes becomes the x values; each remaining column becomes a series.
            chrt.DataBindTable(table, "Mes")
            If chrt.Series.Any() Then
                chrt.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Line
                chrt.Series(0).MarkerStyle = DataVisualization.Charting.MarkerStyle.Diamond
                chrt.Series(0).MarkerSize = 10
                chrt.Series(0).BorderWidth = 3
                ' Rescales the axes to fit the newly bound values.
                chrt.ChartAreas.Item(0).RecalculateAxesScale()
            End If
            chrt.Refresh()
        End If
    End Sub
End Module

Public Enum eTipoProyecto
    SimGes = 1
    Optiges = 2
    EvalHid = 9
End Enum

Public Class Layers
    Public Capas As New Collection

    ''' <summary>
    ''' Creates a layer, appends it to Capas without a key, and returns it; repeated names are
    ''' simply added again.
    ''' </summary>
    Public Function Add(ByVal Nombre As String, ByVal Color As UInteger) As Layer
        Dim Nueva As New Layer()
        Nueva.Nombre = Nombre
        Nueva.Color = Color
        Capas.Add(Item:=Nueva)
        Add = Nueva
    End Function
End Class

Public Class Layer
    Private m_Nombre As String
    Private m_Color As UInteger

    Public Property Nombre() As String
        Get
            Return m_Nombre
        End Get
        Set(ByVal value As String)
            m_Nombre = value
        End Set
    End Property

    Public Property Color() As UInteger
        Get
            Return m_Color
        End Get
        Set(ByVal value As UInteger)
            m_Color = value
        End Set
    End Property

End Class

Public Class Print
    Inherits System.ComponentModel.Component

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        ' Runs the parameterless constructor, and so InitializeComponent, before registering with
        ' the container.
        MyClass.New()

        'Obligatorio para admitir la compatibilidad con Windows Forms del diseñador de componentes
        Container.Add(Me)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        'Llamada necesaria para el diseñador.
        InitializeComponent()

    End Sub

    'Component reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de componentes
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de componentes requiere el siguiente método
    'Se puede modificar usando el Diseñador de componentes.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Print))
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False

        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.PrintDocument1
        Me.PrintDialog1.UseEXDialog = True
        '
        'PageSetupDialog1
        '
        Me.PageSetupDialog1.Document = Me.PrintDocument1
    End Sub
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog

    Dim img As Image

    ''' <summary>
    ''' Scales img to the full printable width, keeping its aspect ratio, centres it vertically with
    ''' a 20-unit downward shift, and then draws Main.Text at the top-left corner.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        Dim actualHeight As Single
        If img Is Nothing Then Exit Sub
        ' In landscape the printable area's Height is used as the drawn width and its Width for
        ' the centring, swapping the two roles.
        If PageSetupDialog1.PageSettings.Landscape Then
            actualHeight = e.PageSettings.PrintableArea.Height * (img.Height / img.Width)
            e.Graphics.DrawImage(img, 0, (e.PageSettings.PrintableArea.Width - actualHeight) / 2 + 20, e.PageSettings.PrintableArea.Height, actualHeight)
        Else
            ' Example: width 800 and a 1000x500 image give height 400; with a printable height of
            ' 1100 the image starts at (1100 - 400) / 2 + 20 = 370.
            actualHeight = e.PageSettings.PrintableArea.Width * (img.Height / img.Width)
            e.Graphics.DrawImage(img, 0, (e.PageSettings.PrintableArea.Height - actualHeight) / 2 + 20, e.PageSettings.PrintableArea.Width, actualHeight)
        End If
        Using titleFont As New Font("Arial", 10)
            e.Graphics.DrawString(Main.Text, titleFont, Brushes.Black, 0, 0)
        End Using

    End Sub

    Private Sub PrintDocument1_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintDocument1.QueryPageSettings
    End Sub

    Public Sub PrintPreview()

        PageSetup()
        PrintPreviewDialog1.ShowDialog()

    End Sub

    ''' <summary>
    ''' Prints through the print dialog, with the selection and page-range options turned off;
    ''' nothing prints unless the user confirms with OK.
    ''' </summary>
    Public Sub al()
        PageSetup()
        PrintDialog1.AllowSelection = False
        PrintDialog1.AllowSomePages = False
        PrintDialog1.Document = PrintDocument1
        If PrintDialog1.ShowDialog = DialogResult.OK Then
            PrintDocument1.Print()
        End If
    End Sub

    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog

    ''' <summary>
    ''' Must run before printing so that img is set; the printing Subs rely on it to draw.
    ''' </summary>
    Public Sub PageSetup()

        ' When praBaseDatos is an empty string, this returns before anything is set, so img keeps
        ' any earlier image or stays Nothing.
        If Main.AqtData.praBaseDatos = "" Then Exit Sub
        img = Main.chVisor.DameImage

        PrintDocument1.DocumentName = Main.Text
        ' Picks landscape for images wider than tall; this call needs img already assigned above.
        PrintDocument1.DefaultPageSettings.Landscape = Orientacion()
        PageSetupDialog1.AllowMargins = False
        PageSetupDialog1.Document = PrintDocument1
        ' Page setup is shown on every preview or print, and its landscape choice is what
        ' PrintPage reads.
        PageSetupDialog1.ShowDialog()

    End Sub

    Private Function Orientacion() As Boolean
        If img.Width > img.Height Then
            Orientacion = True
        Else
            Orientacion = False
        End If
    End Function

End Class

Module Validar

    Public Sub ValidarUno()
        Dim msg As String = ""

        msg = My.Resources.msgPatata
    End Sub

End Module
