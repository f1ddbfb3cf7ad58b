' Holds the user-editable application settings shown in a property grid: default folders, default
' connection strings, BigQuery defaults and email settings. Category, DisplayName and Description
' attributes group and label each property. Editor attributes attach the custom editors for
' folders, connection strings and nested option objects. When left empty, the folder properties
' fall back to subfolders of the user's Personal folder. SMTP and DefaultEmailOptions are nested
' objects edited in a dialog, and SmtpClientOptions.GetSmtpClient turns the stored SMTP values
' into a configured client.
Imports System.ComponentModel
Imports AlreLor.ReportFabricator.UI.PropertyGrid

Public Class ApplicationOptions
    ''' <summary>
    ''' An empty string means "not set". The getter then writes the default path into this field on
    ''' first read, so later reads return the stored path rather than recomputing it.
    ''' </summary>
    Private m_DefaultUserFilesFolder As String = ""

    <Category("Default Folders")>
    <DisplayName("User Files Folder")>
    <Description("Folder where LPL data files are located. By default this folder is located in My Documents or is LPL installation folder (depending on your installation)")>
    <Editor(GetType(PropertyHelper_SelectFolder), GetType(System.Drawing.Design.UITypeEditor))>
    Public Property DefaultUserFilesFolder() As String
        Get
            If m_DefaultUserFilesFolder = "" Then
                ' If Personal resolves to C:\Docs, the result is C:\Docs\Report Fabricator\. The
                ' trailing backslash comes from the literal, so callers can append a file name
                ' directly.
                m_DefaultUserFilesFolder = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "Report Fabricator\")
            End If
            Return m_DefaultUserFilesFolder
        End Get
        Set(ByVal value As String)
            m_DefaultUserFilesFolder = value
        End Set
    End Property


    ''' <summary>
    ''' Unlike the user files folder, this default is computed on every read and never stored, so
    ''' assigning "" brings back the default path.
    ''' </summary>
    Private m_DefaultOutputFolder As String = ""
    <Category("Default Folders")>
    <DisplayName("Output Folder")>
    <Description("Folder where LPL output files are saved by default. By default this folder is located in My Documents")>
    <Editor(GetType(PropertyHelper_SelectFolder), GetType(System.Drawing.Design.UITypeEditor))>
    Public Property DefaultOutputFolder() As String
        Get
            If m_DefaultOutputFolder = "" Then
                Return IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "Report Fabricator\Output\")
            Else
                Return m_DefaultOutputFolder
            End If
        End Get
        Set(ByVal value As String)
            m_DefaultOutputFolder = value
        End Set
    End Property

    ''' <summary>
    ''' Follows the same pattern as DefaultOutputFolder: an empty field yields the computed AppData
    ''' subfolder on every read, and that value is not written back.
    ''' </summary>
    Private m_LplAppDataFolder As String = ""
    <Category("Default Folders")>
    <DisplayName("Application Data Folder")>
    <Description("Folder where LPL writes log files, backups and other application data. By default this folder is located in My Documents")>
    <Editor(GetType(PropertyHelper_SelectFolder), GetType(System.Drawing.Design.UITypeEditor))>
    Public Property LplAppDataFolder() As String
        Get
            If m_LplAppDataFolder = "" Then
                Return IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "Report Fabricator\AppData\")
            Else
                Return m_LplAppDataFolder
            End If
        End Get
        Set(ByVal value As String)
            m_LplAppDataFolder = value
        End Set
    End Property


    ''' <summary>
    ''' Empty by default. The editor opens a connection string builder instead of plain text entry.
    ''' </summary>
    <Category("Default Database Connection Strings")>
    <Editor(GetType(PropertyHelper_SqlConnStringBuilder), GetType(System.Drawing.Design.UITypeEditor))>
    <DisplayName("MS SQL Server Connection String")>
    Public Property SqlServetConnectionString As String = ""

    <Category("Default Database Connection Strings")>
    <Editor(GetType(PropertyHelper_OleDBConnStringBuilder), GetType(System.Drawing.Design.UITypeEditor))>
    <DisplayName("OleDB Connection String")>
    Public Property OLEDBConnectionString As String = ""

    '''''''''''''''''''''''''''''''''
    ' Google Big Query Defaults
    <Category("Google BigQuery Defaults")>
    <DisplayName("Google Google ClientId")>
    Public Property GoogleClientId As String = ""

    <Category("Google BigQuery Defaults")>
    <DisplayName("Google Client Secret")>
    Public Property GoogleClientSecret As String = ""


    <Category("Google BigQuery Defaults")>
    <DisplayName("Google Project Id")>
    Public Property GoogleProjectId As String = ""

    '''''''''''''''''''''''''
    ' Email Settings
    <Category("Email settings")>
    <Description("Open dialog box to set SMTP Client Settings")>
    <DisplayName("SMTP Client Settings")>
    <Editor(GetType(PropertyHelper_PropertiesDialogBox), GetType(System.Drawing.Design.UITypeEditor))>
    Public Property SMTP As New SmtpClientOptions

    ''' <summary>
    ''' This property and SMTP are created with New, so the grid always has an object to open in the
    ''' dialog editor.
    ''' </summary>
    <Category("Email settings")>
    <Description("Default email(s) to send to (if not specified other)")>
    <DisplayName("Default Email Settings")>
    <Editor(GetType(PropertyHelper_PropertiesDialogBox), GetType(System.Drawing.Design.UITypeEditor))>
    Public Property DefaultEmailOptions As New EmailOptions

End Class

''' <summary>
''' SMTP settings edited as one nested object. GetSmtpClient is the only method here that reads
''' them.
''' </summary>
Public Class SmtpClientOptions

    <Category("SMTP Client Settings")>
    <Description("The name or IP address of the host used for SMTP transactions")>
    Public Property Host As String = ""

    ''' <summary>
    ''' Defaults to 25 and is passed to the client unchanged, with no range check.
    ''' </summary>
    <Category("SMTP Client Settings")>
    <Description("The port used for SMTP transactions")>
    Public Property Port As Integer = 25

    ''' <summary>
    ''' This defaults to True, so GetSmtpClient ignores UserName, Password and Domain until it is
    ''' set to False.
    ''' </summary>
    <Category("SMTP Client Settings")>
    <Description("Controls whether the DefaultCredentials are sent with requests")>
    Public Property UseDefaultCredentials As Boolean = True

    <Category("SMTP Client Settings")>
    <Description("Controls whether the DefaultCredentials are sent with requests")>
    Public Property EnableSsl As Boolean = False


    <Category("SMTP Client Credentials")>
    Public Property UserName As String = ""

    <Category("SMTP Client Credentials")>
    <PasswordPropertyText(True)>
    Public Property Password As String = ""

    <Category("SMTP Client Credentials")>
    Public Property Domain As String = ""

    Function GetSmtpClient() As System.Net.Mail.SmtpClient
        ' An empty Host throws at once, and the message points the user to the settings dialog. No
        ' client is created in that case.
        If Host = "" Then Throw New Exception("SMTP Host Name is Empty. Please check your Email and SMTP application settings in Settings dialog box (Other options)")

        Dim Client = New Net.Mail.SmtpClient(Host, Port)
        Client.EnableSsl = EnableSsl
        Client.UseDefaultCredentials = UseDefaultCredentials
        ' Credentials are assigned only without the default credentials, which they would replace.
        If Not UseDefaultCredentials Then Client.Credentials = New Net.NetworkCredential(UserName, Password, Domain)
        ' SmtpClient implements IDisposable, and a new instance is built on every call, so the
        ' caller owns it and should dispose it.
        Return Client
    End Function

    Public Overrides Function ToString() As String
        ' The property grid shows this fixed text in the SMTP row instead of the type name.
        Return "Configure SMTP settings"
    End Function
End Class

''' <summary>
''' Default recipients and message settings for emailing reports. ToString supplies the label shown
''' in the grid.
''' </summary>
Public Class EmailOptions

    <Category("Default Email to send report")>
    <Description("Email Address From")>
    <DisplayName("From")>
    Public Property EmailAddressFrom As String = ""

    ''' <summary>
    ''' The To, CC and BCC arrays have no initializer and stay Nothing until assigned, unlike the
    ''' string properties, which start as "".
    ''' </summary>
    <Category("Default Email to send report")>
    <Description("List of emails addresses to send")>
    <DisplayName("To")>
    Public Property EmailAddressTo As String()
    <Category("Default Email to send report")>
    <Description("List of emails addresses to send in CC")>
    <DisplayName("CC")>
    Public Property EmailAddressCC As String()
    <Category("Default Email to send report")>
    <Description("Email Address BCC")>
    <DisplayName("BCC")>
    Public Property EmailAddressBCC As String()

    ''' <summary>
    ''' When False, only a notification that the files were created is meant to be sent.
    ''' </summary>
    <Category("Default Email to send report")>
    <Description("Attach created file(s) with the message if True. If False, just send notification that the files are created.")>
    Public Property AttachFiles As Boolean = True

    ''' <summary>
    ''' {QueryName} and {QueryGroup} are placeholder tokens, and nothing in this class substitutes
    ''' them.
    ''' </summary>
    <Category("Default Email to send report")>
    <Description("Subject")>
    Public Property Subject As String = "LPL Auto Email: {QueryName} - {QueryGroup}"

    Public Overrides Function ToString() As String
        Return "Default Email Options"
    End Function
End Class
