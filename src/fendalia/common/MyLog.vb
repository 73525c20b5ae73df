Imports log4net
Imports log4net.Appender

Namespace fendalia.common
    ''' <summary>
    ''' Static wrappers over log4net, one for each level, each writing through a logger named after
    ''' the caller string.
    ''' </summary>
    Public Class MyLog

#Region "Dichiarazioni"

        ''' <summary>
        ''' A relative path, resolved against the process's current directory at each call.
        ''' </summary>
        Private Const SystemConfigurationFile As String = "ConfigurationFiles\SystemLog4Net.config"


#End Region
#Region "Public"

        Public Shared Sub SystemDebug(ByVal Chiamante As String, ByVal Messaggio As String, Optional ByVal Eccezione As Exception = Nothing)
            ' The configuration is reloaded from the file on every call, so edits to it take
            ' effect on the next message, at the cost of reading the file each time.
            log4net.Config.XmlConfigurator.Configure(New System.IO.FileInfo(SystemConfigurationFile))
            ' With a Nothing exception, only the message is written.
            LogManager.GetLogger(Chiamante).Debug(Messaggio, Eccezione)
        End Sub

        Public Shared Sub SystemInfo(ByVal Chiamante As String, ByVal Messaggio As String, Optional ByVal Eccezione As Exception = Nothing)
            log4net.Config.XmlConfigurator.Configure(New System.IO.FileInfo(SystemConfigurationFile))
            LogManager.GetLogger(Chiamante).Info(Messaggio, Eccezione)
        End Sub

        Public Shared Sub SystemWarnig(ByVal Chiamante As String, ByVal Messaggio As String, Optional ByVal Eccezione As Exception = Nothing)
            log4net.Config.XmlConfigurator.Configure(New System.IO.FileInfo(SystemConfigurationFile))
            LogManager.GetLogger(Chiamante).Warn(Messaggio, Eccezione)
        End Sub

        ''' <summary>
        ''' DesvarManager uses this to record failures before rethrowing them.
        ''' </summary>
        Public Shared Sub SystemError(ByVal Chiamante As String, ByVal Messaggio As String, Optional ByVal Eccezione As Exception = Nothing)
            log4net.Config.XmlConfigurator.Configure(New System.IO.FileInfo(SystemConfigurationFile))
            LogManager.GetLogger(Chiamante).Error(Messaggio, Eccezione)
        End Sub

        Public Shared Sub SystemFatal(ByVal Chiamante As String, ByVal Messaggio As String, Optional ByVal Eccezione As Exception = Nothing)
            log4net.Config.XmlConfigurator.Configure(New System.IO.FileInfo(SystemConfigurationFile))
            LogManager.GetLogger(Chiamante).Fatal(Messaggio, Eccezione)
        End Sub

#End Region

    End Class
End Namespace
