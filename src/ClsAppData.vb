' Exposes appSettings entries as shared, typed properties. Getters read the loaded configuration
' through ConfigurationManager, while setters and RemoveDefaultCompanyTradeAsLinkID go through
' WriteAppSettingKey, which edits an existing key in the executable's config file, saves it and
' forces a reload. Values are stored as text and converted implicitly when read.
Imports System.Configuration

Public Class ClsAppData

    Public Shared Property MissedNotificationEmailFrom() As String
        Get
            Return ConfigurationManager.AppSettings("MissedNotificationEmailFrom")
        End Get
        Set(ByVal value As String)
            WriteAppSettingKey("MissedNotificationEmailFrom", value.ToString)
        End Set
    End Property

    Public Shared Property DesktopAlertLoopTime() As Double
        Get
            ' The value is stored in minutes and returned in milliseconds, so a stored 5 reads
            ' back as 300000; the setter writes its value as given into that minutes entry.
            Return ConfigurationManager.AppSettings("DesktopAlertLoopTime") * 60000
        End Get
        Set(ByVal value As Double)
            WriteAppSettingKey("DesktopAlertLoopTime", value.ToString)
        End Set
    End Property

    Public Shared ReadOnly Property DesktopAlertLoopTimeInMinute() As Double
        Get
            ' Reads the same key without scaling, so a stored 5 returns 5.
            Return ConfigurationManager.AppSettings("DesktopAlertLoopTime")
        End Get
    End Property

    Public Shared Property DefaultCompanyTradeAsLinkID() As Long
        Get
            ' The stored text converts implicitly to Long, so an entry of 12 reads as 12, while
            ' text that is not a number throws InvalidCastException.
            Return ConfigurationManager.AppSettings("DefaultCompanyTradeAsLinkID")
        End Get
        Set(ByVal value As Long)
            WriteAppSettingKey("DefaultCompanyTradeAsLinkID", value.ToString)
        End Set
    End Property

    Public Shared Sub RemoveDefaultCompanyTradeAsLinkID()
        ' Zero is written as the "no default" marker, and any failure here is passed to the caller.
        WriteAppSettingKey("DefaultCompanyTradeAsLinkID", "0")
    End Sub

    Public Shared Property DefaultReferToID() As Long
        Get
            Return ConfigurationManager.AppSettings("DefaultReferToID")
        End Get
        Set(ByVal value As Long)
            WriteAppSettingKey("DefaultReferToID", value.ToString)
        End Set
    End Property

    Public Shared Property DefaultEnquiryTypeID() As Long
        Get
            Return ConfigurationManager.AppSettings("DefaultEnquiryTypeID")
        End Get
        Set(ByVal value As Long)
            WriteAppSettingKey("DefaultEnquiryTypeID", value.ToString)
        End Set
    End Property


    Sub New()
    End Sub

    Public Shared Sub WriteAppSettingKey(ByVal strKeyName As String, ByVal strValue As String)
        Try

            'Open App.Config of executable
            Dim config As System.Configuration.Configuration = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.None)

            'Get AppSettings section
            Dim appSettings As AppSettingsSection = config.AppSettings

            'Get Key
            Dim setting As KeyValueConfigurationElement = appSettings.Settings(strKeyName)

            'Set Key Value
            setting.Value = strValue

            'save to apply changes
            config.Save(ConfigurationSaveMode.Modified)

            'refresh section to apply changes
            ConfigurationManager.RefreshSection("appSettings")
            ' Mono's RefreshSection does nothing: drop its cached configuration so the next read loads the file.
            Dim system As Object = GetType(ConfigurationManager).GetField("configSystem", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static)?.GetValue(Nothing)
            ' The null-conditional calls turn both reflection steps into no-ops where those
            ' private fields don't exist, leaving RefreshSection as the only refresh.
            system?.GetType().GetField("cfg", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.SetValue(system, Nothing)

            'Read Value
            Dim strCurrentValue As String = ConfigurationManager.AppSettings(strKeyName)

        Catch ex As Exception
            ' Every failure ends up here, including a key missing from appSettings, where the
            ' lookup returns Nothing and setting its Value fails. Each one is reported as
            ' key-not-found, without the original exception attached.
            Throw New Exception("Configuration Key Name not Found : " & strKeyName)
        End Try

    End Sub

End Class
