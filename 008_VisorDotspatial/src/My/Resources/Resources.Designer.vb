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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("VisorDotspatial.Resources", GetType(Resources).Assembly)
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
        
        Friend ReadOnly Property acuifero() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("acuifero", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property ACUIFEROS() As String
            Get
                Return ResourceManager.GetString("ACUIFEROS", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Acuiferos_linAux() As String
            Get
                Return ResourceManager.GetString("Acuiferos_linAux", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property apo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("apo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property APORTACIONES() As String
            Get
                Return ResourceManager.GetString("APORTACIONES", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Aportaciones_linAux() As String
            Get
                Return ResourceManager.GetString("Aportaciones_linAux", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property BOMBEOS() As String
            Get
                Return ResourceManager.GetString("BOMBEOS", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property central() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("central", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property CONDUCCIONES1() As String
            Get
                Return ResourceManager.GetString("CONDUCCIONES1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CONDUCCIONES2() As String
            Get
                Return ResourceManager.GetString("CONDUCCIONES2", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CONDUCCIONES3() As String
            Get
                Return ResourceManager.GetString("CONDUCCIONES3", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CONDUCCIONES4() As String
            Get
                Return ResourceManager.GetString("CONDUCCIONES4", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CONDUCCIONES5() As String
            Get
                Return ResourceManager.GetString("CONDUCCIONES5", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Demanda() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Demanda", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property DEMANDAS() As String
            Get
                Return ResourceManager.GetString("DEMANDAS", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Embals() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Embals", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property embalses() As String
            Get
                Return ResourceManager.GetString("embalses", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property embalses_linaux() As String
            Get
                Return ResourceManager.GetString("embalses_linaux", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property GrupoAuxiliares() As String
            Get
                Return ResourceManager.GetString("GrupoAuxiliares", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property GrupoPrincipales() As String
            Get
                Return ResourceManager.GetString("GrupoPrincipales", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Hidroelectricas() As String
            Get
                Return ResourceManager.GetString("Hidroelectricas", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Hidroelectricas_linAux() As String
            Get
                Return ResourceManager.GetString("Hidroelectricas_linAux", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property imgCuenca() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("imgCuenca", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property nudo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nudo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property NUDOS() As String
            Get
                Return ResourceManager.GetString("NUDOS", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property RECARGAS() As String
            Get
                Return ResourceManager.GetString("RECARGAS", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Retorn() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Retorn", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property RETORNOS() As String
            Get
                Return ResourceManager.GetString("RETORNOS", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Retornos_linAux() As String
            Get
                Return ResourceManager.GetString("Retornos_linAux", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SubCuencas() As String
            Get
                Return ResourceManager.GetString("SubCuencas", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SubCuencas_linAux() As String
            Get
                Return ResourceManager.GetString("SubCuencas_linAux", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property TOMAs() As String
            Get
                Return ResourceManager.GetString("TOMAs", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ToolStrip_CreaTopologia() As String
            Get
                Return ResourceManager.GetString("ToolStrip_CreaTopologia", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
