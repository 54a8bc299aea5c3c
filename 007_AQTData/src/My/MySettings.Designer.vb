Namespace My

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "11.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\Proyectos\AquaTool2013\AquaToo"& _ 
            "l2013\AquaTool2011\Lib\bdAQT.0")>  _
        Public ReadOnly Property AQTConnectionString() As String
            Get
                Return CType(Me("AQTConnectionString"),String)
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("<HerramientasDataSet xmlns=""http://tempuri.org/HerramientasExternas.xsd"">" & ChrW(13) & ChrW(10) & _
            "  <Herramientas>" & ChrW(13) & ChrW(10) & _
            "    <Titulo>Importador datos</Titulo>" & ChrW(13) & ChrW(10) & _
            "    <Comando>aqtImportDatos.exe</Comando>" & ChrW(13) & ChrW(10) & _
            "    <NumeroElemento>false</NumeroElemento>" & ChrW(13) & ChrW(10) & _
            "    <Proyecto>true</Proyecto>" & ChrW(13) & ChrW(10) & _
            "    <Escenario>true</Escenario>" & ChrW(13) & ChrW(10) & _
            "    <Idioma>false</Idioma>" & ChrW(13) & ChrW(10) & _
            "    <TipoModelo>false</TipoModelo>" & ChrW(13) & ChrW(10) & _
            "    <NombreElemento>false</NombreElemento>" & ChrW(13) & ChrW(10) & _
            "    <TipoElemento>false</TipoElemento>" & ChrW(13) & ChrW(10) & _
            "  </Herramientas>" & ChrW(13) & ChrW(10) & _
            "</HerramientasDataSet>")>  _
        Public Property HerramientasExternas() As String
            Get
                Return CType(Me("HerramientasExternas"),String)
            End Get
            Set
                Me("HerramientasExternas") = value
            End Set
        End Property
    End Class
End Namespace
