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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("AquaTool.ValidacionDatos.Resources", GetType(Resources).Assembly)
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
        '''  Busca una cadena traducida similar a El esquema no tiene elementos suficientes para validarlo ....
        '''</summary>
        Friend ReadOnly Property e0() As String
            Get
                Return ResourceManager.GetString("e0", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a No se encuentra el elemento en el esquema..
        '''</summary>
        Friend ReadOnly Property e1() As String
            Get
                Return ResourceManager.GetString("e1", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Los datos del elemento no están cargados..
        '''</summary>
        Friend ReadOnly Property err_ElemNoCargado() As String
            Get
                Return ResourceManager.GetString("err_ElemNoCargado", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Error al iniciar el validador: no se pueden leer los dato....
        '''</summary>
        Friend ReadOnly Property err_Iniciando() As String
            Get
                Return ResourceManager.GetString("err_Iniciando", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a La subcuenca recarga el acuífero mediante una acción elem....
        '''</summary>
        Friend ReadOnly Property eval_AccionElemRecargaAcuif() As String
            Get
                Return ResourceManager.GetString("eval_AccionElemRecargaAcuif", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a La subcuenca tiene acuífero de destino pero falta la acci....
        '''</summary>
        Friend ReadOnly Property eval_AportacionRecargaAcuifero() As String
            Get
                Return ResourceManager.GetString("eval_AportacionRecargaAcuifero", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a La columna de {0} elegida no existe en los archivos de en....
        '''</summary>
        Friend ReadOnly Property eval_ColumnaIncorrecta() As String
            Get
                Return ResourceManager.GetString("eval_ColumnaIncorrecta", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a evapotranspiración potencial (ETP).
        '''</summary>
        Friend ReadOnly Property eval_ETP() As String
            Get
                Return ResourceManager.GetString("eval_ETP", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a No se ha elegido el modelo de la subcuenca..
        '''</summary>
        Friend ReadOnly Property eval_ModeloCca() As String
            Get
                Return ResourceManager.GetString("eval_ModeloCca", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a No se ha elegido la columna de {0} de la subcuenca..
        '''</summary>
        Friend ReadOnly Property eval_NoColumnaInput() As String
            Get
                Return ResourceManager.GetString("eval_NoColumnaInput", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a La subcuenca no tiene datos de {0}..
        '''</summary>
        Friend ReadOnly Property eval_NoDatos() As String
            Get
                Return ResourceManager.GetString("eval_NoDatos", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a No hay columnas de {0} en los archivos de entrada de Eval....
        '''</summary>
        Friend ReadOnly Property eval_NoDatosInputs() As String
            Get
                Return ResourceManager.GetString("eval_NoDatosInputs", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a El esquema no tiene subcuencas..
        '''</summary>
        Friend ReadOnly Property eval_NoSubcuencas() As String
            Get
                Return ResourceManager.GetString("eval_NoSubcuencas", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a precipitación.
        '''</summary>
        Friend ReadOnly Property eval_Precip() As String
            Get
                Return ResourceManager.GetString("eval_Precip", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a La superficie de la subcuenca es cero..
        '''</summary>
        Friend ReadOnly Property eval_SuperficieNula() As String
            Get
                Return ResourceManager.GetString("eval_SuperficieNula", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a temperatura.
        '''</summary>
        Friend ReadOnly Property eval_Temper() As String
            Get
                Return ResourceManager.GetString("eval_Temper", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Cargando elementos....
        '''</summary>
        Friend ReadOnly Property pr_Cargando() As String
            Get
                Return ResourceManager.GetString("pr_Cargando", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Validando elementos....
        '''</summary>
        Friend ReadOnly Property pr_Validando() As String
            Get
                Return ResourceManager.GetString("pr_Validando", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Datos GESCAL.
        '''</summary>
        Friend ReadOnly Property val_Datos_GESCAL() As String
            Get
                Return ResourceManager.GetString("val_Datos_GESCAL", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Busca una cadena traducida similar a Datos SIMRISK.
        '''</summary>
        Friend ReadOnly Property val_Datos_SIMRISK() As String
            Get
                Return ResourceManager.GetString("val_Datos_SIMRISK", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
