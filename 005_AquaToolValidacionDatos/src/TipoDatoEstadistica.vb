Namespace Global.AquaTool.Dominio.Respuesta

    ''' <summary>
    ''' Códigos de TipoDato de las series de entrada de EvalHid en AportacionArchivo: cada subcuenca
    ''' guarda con ellos la columna de precipitación, ETP y temperatura que usa.
    ''' </summary>
    Public Enum TipoDatoEstadistica As Integer
        evalhid_Precip = 620
        evalhid_ETP = 621
        evalhid_Temperatura = 622
    End Enum

End Namespace
