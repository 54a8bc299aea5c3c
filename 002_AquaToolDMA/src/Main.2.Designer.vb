Partial Class Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents mnuEjecutarSimges As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEjecutarGesCal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNudoFinal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAsiganarNudoFinal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDesasignarNudoFinal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuVerResultadosSimGes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuVerEcoDeDatos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuVerDatosAportaciones As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuVerResumenDeResultados As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuVerResultadosAnuales As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuVerIncidenciasDeLaSimulación As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuVerResultadosGesCal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuVerCalidadDeAportaciones As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuVerResultadosParcialesDeConducciones As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuVerResultadosParcialesDeEmbalses As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuVerDatosParaCalibraciónDeConducciones As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuVerDatosParaCalibraciónDeEmbalses As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuVerIncidenciasDelModelo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReglasOperacion As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBuscarElemento As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RenumerarElementosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OpcionesDelProyectoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuValidarDiseno As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuValidarDisenoGesCal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuEscenarios As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEliminarEscenario As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SimRiskToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ParámetrosModeloSimRiskToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EjecutarSimRiskToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DatosRestriccionesGeneralesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents mnuValidarDatosSimRisk As ToolStripMenuItem
    Friend WithEvents OptiGesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents mnuOptiGesParametros As ToolStripMenuItem
    Friend WithEvents mnuValidarDiseñoOptiGes As ToolStripMenuItem
    Friend WithEvents mnuOptiGesCrearArchivoDatos As ToolStripMenuItem
    Friend WithEvents mnuEjecutarOptiGes As ToolStripMenuItem
    Friend WithEvents IdiomaToolStripMenuItem As ToolStripMenuItem
End Class
