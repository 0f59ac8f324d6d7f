' Replacement of the maker's mail settings (midryx.General), read from the host's config file.
Namespace midryx

    Public Class General
        Public Shared ReadOnly Property smtp_from As String = ConfigurationManager.AppSettings("smtp_from")
        Public Shared ReadOnly Property smtp_user As String = ConfigurationManager.AppSettings("smtp_user")
        Public Shared ReadOnly Property smtp_pass As String = ConfigurationManager.AppSettings("smtp_pass")
        Public Shared ReadOnly Property smtp_host As String = ConfigurationManager.AppSettings("smtp_host")
        Public Shared ReadOnly Property smtp_port As Integer = CInt(ConfigurationManager.AppSettings("smtp_port"))
        Public Shared ReadOnly Property smtp_ssl As Boolean = CBool(ConfigurationManager.AppSettings("smtp_ssl"))
    End Class

End Namespace
