Namespace My

    Partial Friend NotInheritable Class MySettings

        ''' <summary>VISA address of the analyzer used by the production tests (ModuleCollaudo).</summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("127.0.0.1")>
        Public Property ETL_IP() As String
            Get
                Return CType(Me("ETL_IP"), String)
            End Get
            Set
                Me("ETL_IP") = Value
            End Set
        End Property
    End Class
End Namespace
