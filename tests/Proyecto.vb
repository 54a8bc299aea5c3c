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

    ''' <summary>
    ''' Hace el trabajo mientras un temporizador contesta, como el usuario, las ventanas modales que
    ''' abre: la acción recibe cada ventana modal visible y la cierra con su botón.
    ''' </summary>
    Friend Sub ContestandoVentanas(ByVal contestar As Action(Of Form), ByVal trabajo As Action)
        Dim ocupado As Boolean = False
        Using reloj As New Timer With {.Interval = 200}
            AddHandler reloj.Tick, Sub()
                                       If ocupado Then Exit Sub
                                       ocupado = True
                                       For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                           If f.Modal AndAlso f.Visible Then contestar(f)
                                       Next
                                       ocupado = False
                                   End Sub
            reloj.Start()
            trabajo()
            reloj.Stop()
        End Using
    End Sub

End Module
