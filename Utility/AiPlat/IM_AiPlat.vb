Namespace AiPlat

    ''' <summary>An application made on the platform's console: its AppId and AppKey.</summary>
    Public Class MD_AiPlat
        Public Property app_id As String
        Public Property app_key As String
    End Class

    Public Module IM_AiPlat

        ''' <summary>
        ''' Reads the application's app_id and app_key from the program's appSettings, keys "name.app_id" and
        ''' "name.app_key"; a name with no entries gives empty values.
        ''' </summary>
        Public Function LoadApp(name As String) As MD_AiPlat
            Return New MD_AiPlat With {
                .app_id = If(ConfigurationManager.AppSettings(name & ".app_id"), ""),
                .app_key = If(ConfigurationManager.AppSettings(name & ".app_key"), "")}
        End Function

    End Module

End Namespace
