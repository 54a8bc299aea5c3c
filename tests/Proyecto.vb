Imports AQTData

''' <summary>
''' Un proyecto nuevo como lo hace el programa: copia de la plantilla bdaqt.0 (junto a las pruebas)
''' en una carpeta propia, abierto con el código de conexión de Data.
''' </summary>
Friend Module Proyecto

    Friend Function NuevoArchivo() As String
        Dim carpeta As String = IO.Path.Combine(IO.Path.GetTempPath(), "aqt-" & Guid.NewGuid.ToString("N"))
        IO.Directory.CreateDirectory(carpeta)
        Dim archivo As String = IO.Path.Combine(carpeta, "prueba.bda")
        IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "bdaqt.0"), archivo)
        Return archivo
    End Function

    ''' <summary>Proyecto con su primer escenario creado y abierto, y la carpeta del escenario.</summary>
    Friend Function Abrir() As Data
        Dim datos As New Data
        Dim esc As AQTDataSet.EscenarioRow = datos.PrimerEscenario(NuevoArchivo())
        datos.praCodEscenario = esc.CodEscenario
        IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetDirectoryName(datos.praBaseDatos), esc.PathEscenario))
        Return datos
    End Function

End Module
