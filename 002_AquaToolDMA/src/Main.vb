<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Components added to this container can be released together through its Dispose call; the
    ''' field stays Nothing until something assigns it, so any code that disposes it must check for
    ''' Nothing first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets handlers bind with Handles clauses. Assigning a different object to one of
    ''' these fields moves those handlers to the new object, and assigning Nothing detaches them.
    ''' </summary>
    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' The preview, print, new, open and save commands each have both a toolbar button and a menu
    ''' item, which are separate objects, so a change to Enabled or Visible on one does not reach
    ''' the other.
    ''' </summary>
    Friend WithEvents PrintPreviewToolStripButton As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' A ToolTip is a component rather than a control; it shows text only for controls that have
    ''' been registered with it through SetToolTip.
    ''' </summary>
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents lblEstado As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' StatusStrip derives from ToolStrip, so code that walks the Items of one strip type also
    ''' works on the other.
    ''' </summary>
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents PrintToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents NewToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents OpenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintPreviewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintSetupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The commands under a ToolStripMenuItem are held in its DropDownItems collection, not in the
    ''' Items collection of the strip that holds the menu item.
    ''' </summary>
    Friend WithEvents FileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' MenuStrip also derives from ToolStrip, so a single routine that searches items by name can
    ''' cover the menu bar, the toolbar and the status strip.
    ''' </summary>
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolsMenu As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' These five menu items and MRUSep are separate fields rather than an array, so any code that
    ''' fills or hides them must name each field in turn.
    ''' </summary>
    Friend WithEvents MRU1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MRU2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MRUSep As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MRU3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MRU4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MRU5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GisSimGesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A ToolStripLabel shows text on a strip but, unlike a button, takes no focus and has no
    ''' pressed state. It still raises Click.
    ''' </summary>
    Friend WithEvents Escenario As System.Windows.Forms.ToolStripLabel
    Friend WithEvents mnuVer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' Despite its name this is a ToolStripSeparator, so it cannot be assigned to a ToolStripButton
    ''' variable or used where a button is expected.
    ''' </summary>
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' Clicking this ToolStripButton does nothing unless a handler is bound through a Handles
    ''' clause on this field.
    ''' </summary>
    Friend WithEvents btnFicha As System.Windows.Forms.ToolStripButton
    Friend WithEvents ModelosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SimGesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GescalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSimGesParametros As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCalidadParametros As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGesCalCrearArchivosDeDatos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSimGesCrearArchivosDeDatos As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A SaveFileDialog returns the user's choice through the DialogResult of ShowDialog; FileName
    ''' holds the chosen path only when that result is OK.
    ''' </summary>
    Friend WithEvents Save1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ArchivoPrecipitacionesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArchivoETPToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArchivoTemperaturaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EvalHidToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Visual Basic ignores letter case in identifiers but not accents, so references to this field
    ''' and to the other accented names must keep the same accented letters.
    ''' </summary>
    Friend WithEvents CargaParámetrosSimulaciónToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopiarSeriesDeAportacionesCalculadasAAquatoolToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' Both tabbed documents are types from TD.SandDock, so their events and members come from that
    ''' library rather than from Windows Forms.
    ''' </summary>
    Friend WithEvents tdVisorGoogle As TD.SandDock.TabbedDocument
    Friend WithEvents tdVisorSVG As TD.SandDock.TabbedDocument
    Friend WithEvents MapsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportarTopologíaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GenerarDatosPrecipETPTempToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AsignaciónMúltipleDeParámetrosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportarResultadosABDToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ValidarDiseñoEsquemaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ConfiguraciónToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

#Region " Member Variables "
    ''' <summary>
    ''' These are public fields with no accessor logic, so code holding the form can replace them
    ''' without this class being notified. Reference fields stay Nothing until assigned, so reads of
    ''' AqtData or Modelo must allow for Nothing.
    ''' </summary>
    Public m_FileName As String
    ''' <summary>
    ''' Boolean fields start as False, so these three flags begin cleared without an explicit
    ''' initialiser.
    ''' </summary>
    Private _CargandoAsync As Boolean
    Private _CargandoTopoAsync As Boolean
    Private _ProyectoNuevo As Boolean
    ''' <summary>
    ''' Starts at 0. Visual Basic checks integer overflow by default, so incrementing it past
    ''' Int32.MaxValue throws an OverflowException instead of wrapping.
    ''' </summary>
    Private m_ChildFormNumber As Integer
#End Region

End Class
