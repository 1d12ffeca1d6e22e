Namespace Passwordstate

    Public Class Common

        ''' <summary>
        ''' Builds the page styling from the settings in web.config's appSettings, so the look is set
        ''' in one place.
        ''' </summary>
        Public Shared Function ReturnCSSStyling() As String
            Dim settings As System.Collections.Specialized.NameValueCollection = System.Web.Configuration.WebConfigurationManager.AppSettings
            Return "<style type=""text/css"">" & Environment.NewLine &
                "body { font-family: " & settings("FontFamily") & "; font-size: " & settings("FontSize") & "; }" & Environment.NewLine &
                "</style>" & Environment.NewLine
        End Function

    End Class

End Namespace
