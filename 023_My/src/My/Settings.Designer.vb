Namespace My
    
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://localhost/EquationGeneratorWebService/EquationGeneratorWebService.asmx")>  _
        Public ReadOnly Property MathTutor_localhost_EquationGeneratorWebService() As String
            Get
                Return CType(Me("MathTutor_localhost_EquationGeneratorWebService"), String)
            End Get
        End Property
    End Class

End Namespace
