''' <summary>
''' Un control que se muestra dentro de la ventana principal.
''' </summary>
Public Interface IVisible

    ''' <summary>La ventana principal (se usa en tiempo de ejecución: AqtData, Modelo…).</summary>
    Property Main As Object

End Interface
