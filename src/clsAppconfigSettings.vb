Imports System.Configuration
Imports System.Xml

''' <summary>
''' Only shared members. The private constructor prevents instances.
''' </summary>
Public Class clsAppconfigSettings

    Private Sub New()
    End Sub

    ''' <summary>
    ''' Read app.config setting
    ''' </summary>
    ''' <param name="key">App.config key name</param>
    ''' <returns>App.config key value</returns>
    Public Shared Function ReadSetting(ByVal key As String) As String

        ' Returns Nothing for an absent key. ConfigurationManager caches the section, so a value
        ' changed by WriteSetting is not seen here until the section is refreshed.
        Return ConfigurationManager.AppSettings(key)

    End Function

    ''' <summary>
    ''' Write app.config setting
    ''' </summary>
    ''' <param name="key">App.config key name</param>
    ''' <param name="value">App.config key value to set in app.config file</param>
    Public Shared Sub WriteSetting(ByVal key As String, ByVal value As String)

        ' Edits the config file as XML rather than through ConfigurationManager.
        Dim xmlDoc As XmlDocument = loadConfigDocument()
        Dim appSettingsNode As XmlNode = xmlDoc.SelectSingleNode("//appSettings")
        Dim keyNode As XmlElement

        ' Every error, this one included, reaches the caller.
        If (appSettingsNode Is Nothing) Then Throw New InvalidOperationException("appSettings section not found in config file.")

        ' An existing entry is updated in place, and otherwise a new add element is appended.
        ' Either way, one entry per key results.
        keyNode = CType(appSettingsNode.SelectSingleNode(String.Format("add[@key='{0}']", key)), XmlElement)

        If (keyNode IsNot Nothing) Then
            keyNode.SetAttribute("value", value)
        Else
            keyNode = xmlDoc.CreateElement("add")
            keyNode.SetAttribute("key", key)
            keyNode.SetAttribute("value", value)
            appSettingsNode.AppendChild(keyNode)
        End If

        xmlDoc.Save(getConfigFilePath)

    End Sub

    ''' <summary>
    ''' Remove specific key from app.config file
    ''' </summary>
    ''' <param name="key">App.config key name</param>
    Public Shared Sub RemoveSetting(ByVal key As String)

        Dim xmlDoc As XmlDocument = loadConfigDocument()
        Dim appSettingsNode As XmlNode = xmlDoc.SelectSingleNode("//appSettings")

        If (appSettingsNode Is Nothing) Then Throw New InvalidOperationException("appSettings section not found in config file.")

        ' An absent key leaves nothing to remove, so the file is left as it is.
        Dim keyNode As XmlNode = appSettingsNode.SelectSingleNode(String.Format("add[@key='{0}']", key))
        If keyNode Is Nothing Then Exit Sub
        appSettingsNode.RemoveChild(keyNode)
        xmlDoc.Save(getConfigFilePath)

    End Sub

    ''' <summary>
    ''' Loads the configuration document
    ''' </summary>
    ''' <returns></returns>
    Private Shared Function loadConfigDocument() As XmlDocument

        Dim xmlDoc As XmlDocument = Nothing

        Try
            xmlDoc = New XmlDocument
            ' With no resolver, external DTDs and entities are not fetched while loading.
            xmlDoc.XmlResolver = Nothing
            xmlDoc.Load(getConfigFilePath())
            Return xmlDoc
        Catch ex As System.IO.FileNotFoundException
            ' Only a missing file is wrapped. Other load errors reach the caller unchanged.
            Throw New Exception("No configuration file found.", ex)
        End Try

    End Function

    ''' <summary>
    ''' Gets the file path of the config file.
    ''' </summary>
    ''' <returns>Filepath of config file</returns>
    Public Shared Function getConfigFilePath() As String

        ' Uses the assembly that contains this code plus ".config". For example, Phone.exe maps to
        ' Phone.exe.config, and a class in a DLL maps to that DLL's config.
        Return Reflection.Assembly.GetExecutingAssembly.Location + ".config"

    End Function

End Class
