Partial Public Class Data

    ''' <summary>
    ''' Tipos de elemento del esquema: su valor es el código CodTipoElem de TAuxEscElem y de
    ''' TAuxElemTipo. Cada parte del programa nombra los tipos a su manera, así que un mismo código
    ''' tiene varios nombres: los te… de la clase Data, los de Main y los editores, los de la
    ''' importación de esquemas y los de los visores. Las comparaciones por rango (Acuifero To
    ''' AcuiferoAbierto1EV, TomaAlim To Hidrante, VEspecial To VRetencion) dependen de estos valores.
    ''' </summary>
    Public Enum TipoElemento As Integer
        'Sin tipo y anotaciones del esquema
        No_Asignado = 0
        TEXTO = 1

        'Nudos
        Nudo = 10
        teNudo = 10
        Conexion = 10
        Nudo_natural = 10
        NudoConfluencia = 11
        Nudo_consumo = 11
        teAzud = 11

        'Embalses
        Embalse = 12
        teEmbalse = 12

        'Aportaciones
        Aportacion = 20
        teAportacionesIntermedias = 20
        teAportacionesEmbalse = 21
        teTasaEvaporaciónEmbalse = 22
        Subcuenca = 25
        teSubcuenca = 25

        'Demandas y tomas
        Demanda = 30
        ElementoDemanda = 30
        teDemandaConsuntiva = 30
        TomaDemanda = 40
        Toma = 40
        teTomaDemanda = 40

        'Conducciones (tipos 1 a 5)
        Conduccion1 = 50
        teConduccion1 = 50
        ConduccionGravedad = 50
        ConduccionAbastecimiento = 50
        Conduccion_SinParControl = 50
        CONDUCCION = 50
        Conduccion2 = 51
        teConduccion2 = 51
        EConduccion2 = 51
        ConduccionAAFlujoPres = 51
        ConduccionCanalCota = 51
        Conduccion_Filtración = 51
        ALBERCA_CONDUCCION = 51
        Conduccion3 = 52
        teConduccion3 = 52
        EConduccion3 = 52
        ConduccionAAVaporPres = 52
        ConduccionCanalQ = 52
        Conduccion_AcuiferoConParColtrol = 52
        ALBERCA = 52
        Conduccion4 = 53
        teConduccion4 = 53
        ConduccionAASurPres = 53
        ConduccionTubCota = 53
        Conduccion5 = 54
        teConduccion5 = 54
        ConduccionAAAspPres = 54
        ConduccionTubQ = 54

        'Bombeos, recargas, centrales y retornos
        BombeoAdicional = 60
        teBombeoAdicional = 60
        Bombeo = 60
        RecargaArtificial = 70
        teRecargaArtificial = 70
        Recarga = 70
        CentralHidro = 80
        teCentralHidroeléctrica = 80
        Central = 80
        Retorno = 90
        teRetorno = 90
        Reutilizacion = 95
        teIndicadorAlarma = 100

        'Acuíferos (110 a 117)
        Acuifero = 110
        Acuifero4 = 110
        AcuiferoDeposito = 110
        teAcuiferoDeposito = 110
        Acuifero3 = 111
        Acuifero4b = 111
        AcuiferoManantial = 111
        teAcuiferoManantial = 111
        Acuifero1 = 112
        teAcuiferoUnicelular = 112
        Acuifero7 = 113
        AcuiferoTablas = 113
        teAcuiferoPluricelular = 113
        Acuifero11 = 114
        teAcuifero3niveles = 114
        Acuifero8 = 115
        Acuifero_Rectangular_1_Rio = 115
        teAcuiferoRectangularHomogeneo1Rio = 115
        Acuifero10 = 116
        Acuifero8b = 116
        Acuifero_Rectangular_2_Rios = 116
        teAcuiferoRectangular2Rios = 116
        Acuifero9 = 117
        Acuifero7b = 117
        AcuiferoAutovalores = 117
        teAcuiferoAutovalores = 117
        AcuiferoAbierto1EV = 117

        'Elementos de redes de tuberías (visores de mapas y SVG)
        Rama = 301
        Poste = 302
        Vertice = 303
        Acometida = 304
        Union = 305
        Final = 306
        Deposito = 307
        TomaAlim = 308
        Hidrante = 309
        Valvula = 310
        VEspecial = 311
        VRetencion = 312
        Turbina = 313
        Pozo = 314
        Registro = 315
        DEAcumulacion = 316
        CasaBomba = 317
        Arqueta = 318
        Bifurcacion = 319
        Cambio_Diametro = 320
        Punto = 321
    End Enum

    ''' <summary>
    ''' Tipos de red cuyo nudo de origen es el propio elemento cuando se dibujan en el mapa.
    ''' </summary>
    Public Enum enumTipoElemento As Integer
        TRAMO = TipoElemento.Rama
        CONEXAGUA = TipoElemento.Acometida
        VALVULA = TipoElemento.Valvula
    End Enum

    ''' <summary>
    ''' Nombre con el que se numeran los elementos de red nuevos ("Válvula nº 3"). Los demás tipos
    ''' devuelven el nombre del miembro de TipoElemento.
    ''' </summary>
    Public Shared Function NombreTipoElemento(ByVal Tipo As Integer) As String
        Select Case Tipo
            Case TipoElemento.Rama : Return My.Resources.NomElem1
            Case TipoElemento.Poste : Return My.Resources.NomElem2
            Case TipoElemento.Vertice : Return My.Resources.NomElem3
            Case TipoElemento.Acometida : Return My.Resources.NomElem4
            Case TipoElemento.Union : Return My.Resources.NomElem5
            Case TipoElemento.Final : Return My.Resources.NomElem6
            Case TipoElemento.Deposito : Return My.Resources.NomElem7
            Case TipoElemento.TomaAlim : Return My.Resources.NomElem8
            Case TipoElemento.Hidrante : Return My.Resources.NomElem9
            Case TipoElemento.Valvula : Return My.Resources.NomElem10
            Case TipoElemento.VEspecial : Return My.Resources.NomElem11
            Case TipoElemento.VRetencion : Return My.Resources.NomElem12
            Case TipoElemento.Bombeo : Return My.Resources.NomElem13
            Case TipoElemento.Turbina : Return My.Resources.NomElem14
            Case TipoElemento.Pozo : Return My.Resources.NomElem15
            Case TipoElemento.Registro : Return My.Resources.NomElem16
            Case TipoElemento.DEAcumulacion : Return My.Resources.NomElem17
            Case TipoElemento.CasaBomba : Return My.Resources.NomElem18
            Case TipoElemento.Arqueta : Return My.Resources.NomElem19
            Case TipoElemento.Bifurcacion : Return My.Resources.NomElem20
            Case TipoElemento.Cambio_Diametro : Return My.Resources.NomElem21
            Case TipoElemento.Punto : Return My.Resources.NomElem22
            Case Else
                Return CType(Tipo, TipoElemento).ToString
        End Select
    End Function

End Class
