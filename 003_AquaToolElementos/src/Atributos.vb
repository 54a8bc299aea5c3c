''' <summary>
''' Marca una propiedad de los datos de un elemento como dato de SIMGES. ElementoConverter
''' muestra en la rejilla las propiedades del modelo activo (Modelo.SimGes, Optiges, GesCal).
''' </summary>
<AttributeUsage(AttributeTargets.Property, AllowMultiple:=False, Inherited:=True)> _
Public Class SimGesAttribute
    Inherits Attribute
End Class

''' <summary>Marca una propiedad como dato de OPTIGES.</summary>
<AttributeUsage(AttributeTargets.Property, AllowMultiple:=False, Inherited:=True)> _
Public Class OptiGesAttribute
    Inherits Attribute
End Class

''' <summary>Marca una propiedad como dato de GESCAL.</summary>
<AttributeUsage(AttributeTargets.Property, AllowMultiple:=False, Inherited:=True)> _
Public Class GesCalAttribute
    Inherits Attribute
End Class

''' <summary>Marca una propiedad como dato de SIMRISK.</summary>
<AttributeUsage(AttributeTargets.Property, AllowMultiple:=False, Inherited:=True)> _
Public Class SimRiskAttribute
    Inherits Attribute
End Class
