Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  Clase de recurso fuertemente tipado, para buscar cadenas traducidas, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Devuelve la instancia de ResourceManager almacenada en caché utilizada por esta clase.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("AQTLibValidacionDatosDMA.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Reemplaza la propiedad CurrentUICulture del subproceso actual para todas las
        '''  búsquedas de recursos mediante esta clase de recurso fuertemente tipado.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El escenario no tiene elementos suficientes para validarl....
        '''</summary>
        Friend ReadOnly Property e0() As String
            Get
                Return ResourceManager.GetString("e0", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a No se encuentran los datos del elemento en este escenario....
        '''</summary>
        Friend ReadOnly Property e1() As String
            Get
                Return ResourceManager.GetString("e1", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a La curva volumen-superficie-cota del embalse no es crecie....
        '''</summary>
        Friend ReadOnly Property e10() As String
            Get
                Return ResourceManager.GetString("e10", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Embalse .
        '''</summary>
        Friend ReadOnly Property e11() As String
            Get
                Return ResourceManager.GetString("e11", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Aportación .
        '''</summary>
        Friend ReadOnly Property e12() As String
            Get
                Return ResourceManager.GetString("e12", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Demanda .
        '''</summary>
        Friend ReadOnly Property e13() As String
            Get
                Return ResourceManager.GetString("e13", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Falta la acción elemental de bombeo en el acuífero..
        '''</summary>
        Friend ReadOnly Property e14() As String
            Get
                Return ResourceManager.GetString("e14", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El caudal máximo de bombeo es negativo..
        '''</summary>
        Friend ReadOnly Property e15() As String
            Get
                Return ResourceManager.GetString("e15", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El acuífero de bombeo de la demanda no es válido..
        '''</summary>
        Friend ReadOnly Property e16() As String
            Get
                Return ResourceManager.GetString("e16", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El acuífero de recarga de la demanda no es válido..
        '''</summary>
        Friend ReadOnly Property e17() As String
            Get
                Return ResourceManager.GetString("e17", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Los criterios de garantía de la demanda están fuera de su....
        '''</summary>
        Friend ReadOnly Property e18() As String
            Get
                Return ResourceManager.GetString("e18", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a La serie mensual tiene valores negativos..
        '''</summary>
        Friend ReadOnly Property e19() As String
            Get
                Return ResourceManager.GetString("e19", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El caudal máximo de sueltas del embalse es cero o negativo..
        '''</summary>
        Friend ReadOnly Property e2() As String
            Get
                Return ResourceManager.GetString("e2", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Toma .
        '''</summary>
        Friend ReadOnly Property e20() As String
            Get
                Return ResourceManager.GetString("e20", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El elemento de origen no es un nudo ni un embalse..
        '''</summary>
        Friend ReadOnly Property e21() As String
            Get
                Return ResourceManager.GetString("e21", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El elemento de destino de la toma no es una demanda..
        '''</summary>
        Friend ReadOnly Property e22() As String
            Get
                Return ResourceManager.GetString("e22", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El elemento de retorno de la toma no es un retorno..
        '''</summary>
        Friend ReadOnly Property e23() As String
            Get
                Return ResourceManager.GetString("e23", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El indicador de alarma no existe o no es válido..
        '''</summary>
        Friend ReadOnly Property e24() As String
            Get
                Return ResourceManager.GetString("e24", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a La demanda mensual supera la dotación mensual de la toma..
        '''</summary>
        Friend ReadOnly Property e25() As String
            Get
                Return ResourceManager.GetString("e25", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a La demanda anual supera la dotación anual de la toma..
        '''</summary>
        Friend ReadOnly Property e26() As String
            Get
                Return ResourceManager.GetString("e26", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Conducción .
        '''</summary>
        Friend ReadOnly Property e27() As String
            Get
                Return ResourceManager.GetString("e27", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El elemento de destino no es un nudo ni un embalse..
        '''</summary>
        Friend ReadOnly Property e28() As String
            Get
                Return ResourceManager.GetString("e28", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El caudal máximo de la conducción es menor que el mínimo ....
        '''</summary>
        Friend ReadOnly Property e29() As String
            Get
                Return ResourceManager.GetString("e29", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El volumen inicial del embalse es negativo..
        '''</summary>
        Friend ReadOnly Property e3() As String
            Get
                Return ResourceManager.GetString("e3", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El coste por aumento de caudal está fuera del intervalo -....
        '''</summary>
        Friend ReadOnly Property e30() As String
            Get
                Return ResourceManager.GetString("e30", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El tipo de coste por caudal no es válido (debe ser 0, 1 o....
        '''</summary>
        Friend ReadOnly Property e31() As String
            Get
                Return ResourceManager.GetString("e31", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Falta la acción elemental del acuífero..
        '''</summary>
        Friend ReadOnly Property e32() As String
            Get
                Return ResourceManager.GetString("e32", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El coeficiente de reparto de la conexión con el acuífero ....
        '''</summary>
        Friend ReadOnly Property e33() As String
            Get
                Return ResourceManager.GetString("e33", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Bombeo adicional .
        '''</summary>
        Friend ReadOnly Property e34() As String
            Get
                Return ResourceManager.GetString("e34", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El elemento conectado no es un acuífero..
        '''</summary>
        Friend ReadOnly Property e35() As String
            Get
                Return ResourceManager.GetString("e35", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Falta el parámetro de control del acuífero..
        '''</summary>
        Friend ReadOnly Property e36() As String
            Get
                Return ResourceManager.GetString("e36", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El nivel máximo de bombeo debe estar entre 0 y 1..
        '''</summary>
        Friend ReadOnly Property e37() As String
            Get
                Return ResourceManager.GetString("e37", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El caudal máximo es negativo..
        '''</summary>
        Friend ReadOnly Property e38() As String
            Get
                Return ResourceManager.GetString("e38", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a La prioridad está fuera del intervalo -100 a 100..
        '''</summary>
        Friend ReadOnly Property e39() As String
            Get
                Return ResourceManager.GetString("e39", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El elemento de vertidos del embalse no es un nudo ni un e....
        '''</summary>
        Friend ReadOnly Property e4() As String
            Get
                Return ResourceManager.GetString("e4", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Recarga artificial .
        '''</summary>
        Friend ReadOnly Property e40() As String
            Get
                Return ResourceManager.GetString("e40", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El embalse a pie de presa de la central no es válido..
        '''</summary>
        Friend ReadOnly Property e41() As String
            Get
                Return ResourceManager.GetString("e41", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Los parámetros de optimización de OPTIGES (tamaño y númer....
        '''</summary>
        Friend ReadOnly Property e42() As String
            Get
                Return ResourceManager.GetString("e42", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El nudo no tiene entradas..
        '''</summary>
        Friend ReadOnly Property e43() As String
            Get
                Return ResourceManager.GetString("e43", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El nudo no tiene salidas..
        '''</summary>
        Friend ReadOnly Property e44() As String
            Get
                Return ResourceManager.GetString("e44", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a La demanda no recibe agua de ninguna toma: .
        '''</summary>
        Friend ReadOnly Property e45() As String
            Get
                Return ResourceManager.GetString("e45", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Hay números de usuario repetidos en: .
        '''</summary>
        Friend ReadOnly Property e46() As String
            Get
                Return ResourceManager.GetString("e46", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Los caudales mensuales de la central deben estar entre 0 ....
        '''</summary>
        Friend ReadOnly Property e47() As String
            Get
                Return ResourceManager.GetString("e47", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El volumen de la central de pie de presa supera el mínimo....
        '''</summary>
        Friend ReadOnly Property e48() As String
            Get
                Return ResourceManager.GetString("e48", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El coeficiente de energía está fuera del intervalo 0 a 0,....
        '''</summary>
        Friend ReadOnly Property e49() As String
            Get
                Return ResourceManager.GetString("e49", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Los coeficientes de filtración son negativos..
        '''</summary>
        Friend ReadOnly Property e5() As String
            Get
                Return ResourceManager.GetString("e5", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Sin embalse a pie de presa, el volumen de la central no p....
        '''</summary>
        Friend ReadOnly Property e50() As String
            Get
                Return ResourceManager.GetString("e50", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Faltan los datos generales de GESCAL del escenario..
        '''</summary>
        Friend ReadOnly Property e501() As String
            Get
                Return ResourceManager.GetString("e501", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Acuífero .
        '''</summary>
        Friend ReadOnly Property e51() As String
            Get
                Return ResourceManager.GetString("e51", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a La concentración de salida es negativa (solo se admite -1)..
        '''</summary>
        Friend ReadOnly Property e511() As String
            Get
                Return ResourceManager.GetString("e511", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a La carga inicial del acuífero es negativa..
        '''</summary>
        Friend ReadOnly Property e512() As String
            Get
                Return ResourceManager.GetString("e512", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a La carga inicial del acuífero supera 100000..
        '''</summary>
        Friend ReadOnly Property e513() As String
            Get
                Return ResourceManager.GetString("e513", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Las fechas o el número de simulaciones de SIMRISK no son ....
        '''</summary>
        Friend ReadOnly Property e52() As String
            Get
                Return ResourceManager.GetString("e52", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El intervalo de tiempo de cálculo del embalse debe ser de....
        '''</summary>
        Friend ReadOnly Property e521() As String
            Get
                Return ResourceManager.GetString("e521", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El valor de la termoclina es negativo..
        '''</summary>
        Friend ReadOnly Property e522() As String
            Get
                Return ResourceManager.GetString("e522", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a La dispersión entre epilimnion e hipolimnion es negativa..
        '''</summary>
        Friend ReadOnly Property e523() As String
            Get
                Return ResourceManager.GetString("e523", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a La fracción inicial de volumen del epilimnion debe estar ....
        '''</summary>
        Friend ReadOnly Property e524() As String
            Get
                Return ResourceManager.GetString("e524", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a La fracción del caudal de entrada al epilimnion debe esta....
        '''</summary>
        Friend ReadOnly Property e525() As String
            Get
                Return ResourceManager.GetString("e525", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a La fracción del caudal de salida del epilimnion debe esta....
        '''</summary>
        Friend ReadOnly Property e526() As String
            Get
                Return ResourceManager.GetString("e526", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El nudo de origen de la toma no tiene número de usuario..
        '''</summary>
        Friend ReadOnly Property e53() As String
            Get
                Return ResourceManager.GetString("e53", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Falta la curva de evolución de la termoclina..
        '''</summary>
        Friend ReadOnly Property e531() As String
            Get
                Return ResourceManager.GetString("e531", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El número de curva de dispersión es negativo..
        '''</summary>
        Friend ReadOnly Property e532() As String
            Get
                Return ResourceManager.GetString("e532", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El número de curva del caudal de entrada al epilimnion es....
        '''</summary>
        Friend ReadOnly Property e533() As String
            Get
                Return ResourceManager.GetString("e533", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El número de curva del caudal de salida del epilimnion es....
        '''</summary>
        Friend ReadOnly Property e534() As String
            Get
                Return ResourceManager.GetString("e534", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a La carga inicial debe estar entre 0 y 100000..
        '''</summary>
        Friend ReadOnly Property e535() As String
            Get
                Return ResourceManager.GetString("e535", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a La carga inicial del hipolimnion debe estar entre 0 y 100....
        '''</summary>
        Friend ReadOnly Property e536() As String
            Get
                Return ResourceManager.GetString("e536", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a La temperatura base del epilimnion debe ser mayor que cero..
        '''</summary>
        Friend ReadOnly Property e537() As String
            Get
                Return ResourceManager.GetString("e537", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a No existe la curva de modulación de temperatura del epili....
        '''</summary>
        Friend ReadOnly Property e538() As String
            Get
                Return ResourceManager.GetString("e538", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a La temperatura base del hipolimnion debe ser mayor que ce....
        '''</summary>
        Friend ReadOnly Property e539() As String
            Get
                Return ResourceManager.GetString("e539", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a La suma de los coeficientes de retorno y de consumo super....
        '''</summary>
        Friend ReadOnly Property e54() As String
            Get
                Return ResourceManager.GetString("e54", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a No existe la curva de modulación de temperatura del hipol....
        '''</summary>
        Friend ReadOnly Property e540() As String
            Get
                Return ResourceManager.GetString("e540", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El coeficiente de intercambio de calor del epilimnion es ....
        '''</summary>
        Friend ReadOnly Property e541() As String
            Get
                Return ResourceManager.GetString("e541", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El coeficiente de intercambio de calor del hipolimnion es....
        '''</summary>
        Friend ReadOnly Property e542() As String
            Get
                Return ResourceManager.GetString("e542", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a La constante de degradación del contaminante de primer or....
        '''</summary>
        Friend ReadOnly Property e543() As String
            Get
                Return ResourceManager.GetString("e543", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a La velocidad de sedimentación del contaminante de primer ....
        '''</summary>
        Friend ReadOnly Property e544() As String
            Get
                Return ResourceManager.GetString("e544", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El tipo de curva del indicador de alarma debe estar entre....
        '''</summary>
        Friend ReadOnly Property e55() As String
            Get
                Return ResourceManager.GetString("e55", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a La constante de reaireación (Ka) está fuera del intervalo....
        '''</summary>
        Friend ReadOnly Property e550() As String
            Get
                Return ResourceManager.GetString("e550", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a La constante de degradación de la materia orgánica (Kd) e....
        '''</summary>
        Friend ReadOnly Property e551() As String
            Get
                Return ResourceManager.GetString("e551", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a La velocidad de sedimentación de la materia orgánica (Vsd....
        '''</summary>
        Friend ReadOnly Property e552() As String
            Get
                Return ResourceManager.GetString("e552", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a La constante de degradación del nitrógeno orgánico (Knoa)....
        '''</summary>
        Friend ReadOnly Property e553() As String
            Get
                Return ResourceManager.GetString("e553", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a La velocidad de sedimentación del nitrógeno orgánico está....
        '''</summary>
        Friend ReadOnly Property e554() As String
            Get
                Return ResourceManager.GetString("e554", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a La constante de nitrificación del amonio está fuera del i....
        '''</summary>
        Friend ReadOnly Property e555() As String
            Get
                Return ResourceManager.GetString("e555", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a La constante de desnitrificación está fuera del intervalo....
        '''</summary>
        Friend ReadOnly Property e556() As String
            Get
                Return ResourceManager.GetString("e556", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a La constante de crecimiento del fitoplancton está fuera d....
        '''</summary>
        Friend ReadOnly Property e557() As String
            Get
                Return ResourceManager.GetString("e557", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a La constante de respiración del fitoplancton está fuera d....
        '''</summary>
        Friend ReadOnly Property e558() As String
            Get
                Return ResourceManager.GetString("e558", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a La velocidad de sedimentación del fitoplancton está fuera....
        '''</summary>
        Friend ReadOnly Property e559() As String
            Get
                Return ResourceManager.GetString("e559", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El indicador de alarma debe referirse a embalses o a apor....
        '''</summary>
        Friend ReadOnly Property e56() As String
            Get
                Return ResourceManager.GetString("e56", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a La constante de degradación del fósforo orgánico está fue....
        '''</summary>
        Friend ReadOnly Property e560() As String
            Get
                Return ResourceManager.GetString("e560", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a La velocidad de sedimentación del fósforo orgánico está f....
        '''</summary>
        Friend ReadOnly Property e561() As String
            Get
                Return ResourceManager.GetString("e561", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a La radiación media es negativa..
        '''</summary>
        Friend ReadOnly Property e562() As String
            Get
                Return ResourceManager.GetString("e562", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El fotoperiodo debe estar entre 0 y 1..
        '''</summary>
        Friend ReadOnly Property e563() As String
            Get
                Return ResourceManager.GetString("e563", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a La velocidad del viento está fuera del intervalo 0 a 10..
        '''</summary>
        Friend ReadOnly Property e564() As String
            Get
                Return ResourceManager.GetString("e564", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a La intensidad de saturación de la luz está fuera del inte....
        '''</summary>
        Friend ReadOnly Property e565() As String
            Get
                Return ResourceManager.GetString("e565", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a La constante de atenuación de la luz (Ke) está fuera del ....
        '''</summary>
        Friend ReadOnly Property e566() As String
            Get
                Return ResourceManager.GetString("e566", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El coeficiente de atenuación de la luz por el fitoplancto....
        '''</summary>
        Friend ReadOnly Property e567() As String
            Get
                Return ResourceManager.GetString("e567", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a La constante de semisaturación del fósforo está fuera del....
        '''</summary>
        Friend ReadOnly Property e568() As String
            Get
                Return ResourceManager.GetString("e568", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a No existe la curva de modulación de la radiación..
        '''</summary>
        Friend ReadOnly Property e569() As String
            Get
                Return ResourceManager.GetString("e569", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Faltan estadísticas de SIMRISK del tipo de dato.
        '''</summary>
        Friend ReadOnly Property e57() As String
            Get
                Return ResourceManager.GetString("e57", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a No existe la curva de modulación del fotoperiodo..
        '''</summary>
        Friend ReadOnly Property e570() As String
            Get
                Return ResourceManager.GetString("e570", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a No existe la curva de modulación de la velocidad del vien....
        '''</summary>
        Friend ReadOnly Property e571() As String
            Get
                Return ResourceManager.GetString("e571", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Las probabilidades de SIMRISK deben estar entre 0 y 100..
        '''</summary>
        Friend ReadOnly Property e58() As String
            Get
                Return ResourceManager.GetString("e58", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El coeficiente de dispersión es negativo..
        '''</summary>
        Friend ReadOnly Property e580() As String
            Get
                Return ResourceManager.GetString("e580", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a La longitud del tramo debe ser de al menos 2..
        '''</summary>
        Friend ReadOnly Property e581() As String
            Get
                Return ResourceManager.GetString("e581", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El incremento de cálculo debe ser mayor que cero..
        '''</summary>
        Friend ReadOnly Property e582() As String
            Get
                Return ResourceManager.GetString("e582", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a La longitud del tramo debe ser al menos 5 veces el increm....
        '''</summary>
        Friend ReadOnly Property e583() As String
            Get
                Return ResourceManager.GetString("e583", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a La formulación hidráulica debe ser 1 o 2..
        '''</summary>
        Friend ReadOnly Property e584() As String
            Get
                Return ResourceManager.GetString("e584", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Con la formulación hidráulica 2, los coeficientes deben e....
        '''</summary>
        Friend ReadOnly Property e585() As String
            Get
                Return ResourceManager.GetString("e585", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Los coeficientes hidráulicos no pueden ser negativos..
        '''</summary>
        Friend ReadOnly Property e587() As String
            Get
                Return ResourceManager.GetString("e587", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Con la formulación hidráulica 2, la suma de los exponente....
        '''</summary>
        Friend ReadOnly Property e588() As String
            Get
                Return ResourceManager.GetString("e588", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a La salinidad inicial o final es negativa..
        '''</summary>
        Friend ReadOnly Property e589() As String
            Get
                Return ResourceManager.GetString("e589", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Los coeficientes de reparto de las conducciones tipo 3 co....
        '''</summary>
        Friend ReadOnly Property e59() As String
            Get
                Return ResourceManager.GetString("e59", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a La temperatura base de la conducción debe ser mayor que c....
        '''</summary>
        Friend ReadOnly Property e590() As String
            Get
                Return ResourceManager.GetString("e590", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a No existe la curva de modulación de temperatura de la con....
        '''</summary>
        Friend ReadOnly Property e591() As String
            Get
                Return ResourceManager.GetString("e591", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El coeficiente de intercambio de calor de la conducción e....
        '''</summary>
        Friend ReadOnly Property e592() As String
            Get
                Return ResourceManager.GetString("e592", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Falta el acuífero o la acción elemental de conexión con e....
        '''</summary>
        Friend ReadOnly Property e6() As String
            Get
                Return ResourceManager.GetString("e6", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El acuífero depósito no se vacía: no admite esta conexión..
        '''</summary>
        Friend ReadOnly Property e60() As String
            Get
                Return ResourceManager.GetString("e60", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a No se pueden leer los años de la simulación de SIMGES (sa....
        '''</summary>
        Friend ReadOnly Property e601() As String
            Get
                Return ResourceManager.GetString("e601", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a No se pueden leer las aportaciones de SIMGES (salanupp.tm....
        '''</summary>
        Friend ReadOnly Property e602() As String
            Get
                Return ResourceManager.GetString("e602", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a No se puede leer el archivo de aportaciones de GESCAL..
        '''</summary>
        Friend ReadOnly Property e603() As String
            Get
                Return ResourceManager.GetString("e603", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El año de inicio del archivo de aportaciones de GESCAL no....
        '''</summary>
        Friend ReadOnly Property e604() As String
            Get
                Return ResourceManager.GetString("e604", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Aportaciones GESCAL.
        '''</summary>
        Friend ReadOnly Property e605() As String
            Get
                Return ResourceManager.GetString("e605", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El número de aportaciones del archivo de GESCAL no coinci....
        '''</summary>
        Friend ReadOnly Property e606() As String
            Get
                Return ResourceManager.GetString("e606", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El nombre de la aportación en el archivo de GESCAL no coi....
        '''</summary>
        Friend ReadOnly Property e607() As String
            Get
                Return ResourceManager.GetString("e607", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El archivo de aportaciones de GESCAL tiene menos contamin....
        '''</summary>
        Friend ReadOnly Property e608() As String
            Get
                Return ResourceManager.GetString("e608", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El parámetro de control no es válido para este tipo de ac....
        '''</summary>
        Friend ReadOnly Property e61() As String
            Get
                Return ResourceManager.GetString("e61", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El número de parámetros de control del acuífero no es el ....
        '''</summary>
        Friend ReadOnly Property e62() As String
            Get
                Return ResourceManager.GetString("e62", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Faltan datos mensuales de la aportación para OPTIGES; mes....
        '''</summary>
        Friend ReadOnly Property e63() As String
            Get
                Return ResourceManager.GetString("e63", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a No se ha elegido acuífero (ninguno)..
        '''</summary>
        Friend ReadOnly Property e64acuifNinguno() As String
            Get
                Return ResourceManager.GetString("e64acuifNinguno", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a No se ha elegido acción elemental de filtración (ninguna)..
        '''</summary>
        Friend ReadOnly Property e65accelemFiltNinguna() As String
            Get
                Return ResourceManager.GetString("e65accelemFiltNinguna", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a La aportación no tiene título (nombre de archivo) para OP....
        '''</summary>
        Friend ReadOnly Property e7() As String
            Get
                Return ResourceManager.GetString("e7", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Hay acuífero de filtración pero los coeficientes de filtr....
        '''</summary>
        Friend ReadOnly Property e8() As String
            Get
                Return ResourceManager.GetString("e8", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Los datos mensuales del embalse (volúmenes máximo, objeti....
        '''</summary>
        Friend ReadOnly Property e9() As String
            Get
                Return ResourceManager.GetString("e9", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a La columna del archivo de aportaciones está fuera de rang....
        '''</summary>
        Friend ReadOnly Property ErrColApo() As String
            Get
                Return ResourceManager.GetString("ErrColApo", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El título de la aportación no coincidía con el del archiv....
        '''</summary>
        Friend ReadOnly Property ErrNomApo() As String
            Get
                Return ResourceManager.GetString("ErrNomApo", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a No se puede leer el archivo de aportaciones de SIMGES: .
        '''</summary>
        Friend ReadOnly Property ErrSGArchApo() As String
            Get
                Return ResourceManager.GetString("ErrSGArchApo", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
