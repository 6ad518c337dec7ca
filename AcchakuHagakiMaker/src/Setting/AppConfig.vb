Namespace Setting
    ''' <summary>
    ''' Reads appSettings each time a property is read. A missing key returns Nothing rather than
    ''' throwing.
    ''' </summary>
    Public Class AppConfig
        ''' <summary>
        ''' The value comes back exactly as stored in appSettings, with no trimming or default, so
        ''' callers must handle Nothing themselves.
        ''' </summary>
        Public Shared ReadOnly Property WebServiceUserID() As String
            Get
                Return System.Configuration.ConfigurationManager.AppSettings.Item("APPKEY_WU")
            End Get
        End Property

        ''' <summary>
        ''' The config file must contain the key string, not the property name, so renaming either
        ''' one leaves the other unchanged.
        ''' </summary>
        Public Shared ReadOnly Property WebServicePassword() As String
            Get
                Return System.Configuration.ConfigurationManager.AppSettings.Item("APPKEY_WP")
            End Get
        End Property

        Public Shared ReadOnly Property PswdEncKey_EcCube() As String
            Get
                Return System.Configuration.ConfigurationManager.AppSettings.Item("APPKEY_EP")
            End Get
        End Property

        ''' <summary>
        ''' Changing any of these values means editing the config file, because the class keeps no
        ''' fields of its own to override them.
        ''' </summary>
        Public Shared ReadOnly Property PswdEncKey_Setting() As String
            Get
                Return System.Configuration.ConfigurationManager.AppSettings.Item("APPKEY_SP")
            End Get
        End Property
    End Class
End Namespace
