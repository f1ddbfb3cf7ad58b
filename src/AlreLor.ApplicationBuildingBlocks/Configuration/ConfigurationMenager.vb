Imports System.Collections.Specialized
Imports System.Xml

Namespace Configuration
    ''' <summary>
    ''' Reads and writes the appSettings of a configuration file of its own:
    ''' &lt;configuration&gt;&lt;appSettings&gt;&lt;add key="" value=""/&gt;&lt;/appSettings&gt;&lt;/configuration&gt;.
    ''' </summary>
    Public Class ConfigurationMenager
        Private ReadOnly m_FileName As String

        Public Property AppSettings As New NameValueCollection()

        Public Sub New(ByVal fileName As String)
            m_FileName = fileName
        End Sub

        ''' <summary>
        ''' Builds a fresh collection and assigns it only after the whole file has been read. A
        ''' missing or malformed file makes doc.Load throw, and the current AppSettings stay as they
        ''' were.
        ''' </summary>
        Public Sub LoadAppSettings()
            Dim doc As New XmlDocument()
            doc.Load(m_FileName)
            Dim settings As New NameValueCollection()
            ' Only add elements directly under /configuration/appSettings are read. A missing key
            ' or value attribute reads as an empty string, and Set lets a later duplicate key
            ' overwrite an earlier one.
            For Each node As XmlElement In doc.SelectNodes("/configuration/appSettings/add")
                settings.Set(node.GetAttribute("key"), node.GetAttribute("value"))
            Next
            AppSettings = settings
        End Sub

        ''' <summary>
        ''' Writes a new document from scratch, so anything else the file held is lost on save.
        ''' </summary>
        Public Sub SaveAppSettings()
            Dim doc As New XmlDocument()
            doc.AppendChild(doc.CreateXmlDeclaration("1.0", Nothing, Nothing))
            Dim appSettingsNode As XmlNode = doc.AppendChild(doc.CreateElement("configuration")).AppendChild(doc.CreateElement("appSettings"))
            For Each key As String In AppSettings.AllKeys
                Dim add As XmlElement = doc.CreateElement("add")
                add.SetAttribute("key", key)
                ' Get joins several values of one key with commas, so they are written as one add
                ' element.
                add.SetAttribute("value", AppSettings.Get(key))
                appSettingsNode.AppendChild(add)
            Next
            doc.Save(m_FileName)
        End Sub
    End Class
End Namespace
