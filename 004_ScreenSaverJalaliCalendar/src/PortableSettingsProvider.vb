Imports System.Configuration
Imports System.Collections.Specialized
Imports System.Windows.Forms
Imports System.Xml
Imports System.IO
''' <summary>
''' Keeps application settings in an XML file beside the executable. Roaming values sit directly
''' under the Settings root. All other values sit under an element named after the computer, so
''' several machines can share one file.
''' </summary>
Public Class PortableSettingsProvider
    Inherits SettingsProvider

    Private Const SETTINGSROOT As String = "Settings"

    'XmlDocument that represents our settings file
    Private m_SettingsXML As XmlDocument = Nothing

#Region "Initalisation"
    ''' <summary>
    ''' Override the Initalise method
    ''' </summary>
    ''' <param name="name">initialise name</param>
    ''' <param name="col">Expects config file properties</param>
    ''' <remarks></remarks>
    Public Overrides Sub Initialize(ByVal name As String, ByVal col As NameValueCollection)

        'Base.Initalise
        MyBase.Initialize(Me.ApplicationName, col)

    End Sub

    ''' <summary>
    ''' The setter is ignored. The name is the product name, or else the executable's file name
    ''' without its extension. For example, "Saver.scr" gives "Saver" and the settings file
    ''' "Saver.settings".
    ''' </summary>
    Public Overrides Property ApplicationName() As String
        Get
            If Application.ProductName.Trim.Length > 0 Then
                'Try to use the product name
                Return Application.ProductName
            Else
                'Use the applciation executable name instead
                Dim fi As New FileInfo(Application.ExecutablePath)
                ' FileInfo.Extension includes the dot, so the dot is removed along with the
                ' extension.
                Return fi.Name.Substring(0, fi.Name.Length - fi.Extension.Length)
            End If
        End Get
        Set(ByVal value As String)
            'Do nothing - get only.
        End Set
    End Property

#End Region

#Region "File Path Methods"

    ''' <summary>Returns the full path to the settings file.</summary>
    Public Overridable Function GetAppSettingsPath() As String

        'Get the full path to the executable file
        Dim fi As New FileInfo(Application.ExecutablePath)
        'Just return the folder portion
        Dim sFolder = fi.DirectoryName

        ' DirectoryName has a trailing backslash only at a drive root such as "C:\", so this check
        ' avoids a doubled separator.
        If Microsoft.VisualBasic.Right(sFolder, 1) <> "\" Then
            sFolder += "\"
        End If

        'Pass back the folder part
        Return sFolder

    End Function

    ''' <summary>Returns the filename of the settings file.</summary>
    Public Overridable Function GetAppSettingsFilename() As String

        'Return the filename part - constructed from the executing applications name.
        Return ApplicationName() & ".settings"

    End Function

#End Region

#Region "Load & Save Settings"

    ''' <summary>Overrides the propertyvalues get and performs the save</summary>
    ''' <param name="context">The current settings context</param>
    ''' <param name="propvals">A settings property collection containing the properties to retrieve the values for</param>
    Public Overrides Sub SetPropertyValues(ByVal context As SettingsContext, ByVal propvals As SettingsPropertyValueCollection)

        'Iterate through the settings that are being passed in
        For Each propval As SettingsPropertyValue In propvals
            'Set the setting
            SetValue(propval)
        Next

        'Save the settings file
        Try
            ' The whole cached document is written each time, including values that were loaded
            ' earlier but are not in propvals.
            SettingsXML.Save(Path.Combine(GetAppSettingsPath(), GetAppSettingsFilename()))
        Catch ex As Exception
            'Ignore errors that may occur when saving the file - the user might not have permission to save, but we want to continue with the application
            'working as expected using the settings defaults.
        End Try

    End Sub

    ''' <summary>Overrides the propertyvalues get and performs the load</summary>
    ''' <param name="context">The current settings context</param>
    ''' <param name="props">A settings property collection containing the properties to retrieve the values for</param>
    ''' <returns>The setting property value collection for the requestes properties</returns>
    Public Overrides Function GetPropertyValues(ByVal context As SettingsContext, ByVal props As SettingsPropertyCollection) As SettingsPropertyValueCollection

        ' Create new collection of values
        Dim values As New SettingsPropertyValueCollection()

        ' Iterate through the settings to be retrieved
        For Each setting As SettingsProperty In props

            Dim value As New SettingsPropertyValue(setting)
            ' The values were only read, not changed. The settings infrastructure turns the string
            ' into the property's type.
            value.IsDirty = False
            value.SerializedValue = GetValue(setting)
            values.Add(value)
        Next

        Return values
    End Function

    ''' <summary>Loads the XmlDocument that represents the settings file.  If the file cannot be loaded, a default XmlDocument is created.</summary>
    Private ReadOnly Property SettingsXML() As XmlDocument
        Get

            'If we dont have the document, try to load it
            If m_SettingsXML Is Nothing Then
                ' The document is loaded once and cached, so later changes to the file on disk are
                ' not seen by this instance.
                m_SettingsXML = New XmlDocument
                ' With no resolver, loading does not fetch external DTDs or entities that the file
                ' refers to.
                m_SettingsXML.XmlResolver = Nothing

                Try
                    'Load the xml document from the settings file
                    m_SettingsXML.Load(Path.Combine(GetAppSettingsPath(), GetAppSettingsFilename()))
                Catch ex As Exception
                    'Create new document    
                    Dim xmlDec As XmlDeclaration = m_SettingsXML.CreateXmlDeclaration("1.0", "utf-8", String.Empty)
                    m_SettingsXML.AppendChild(xmlDec)
                    'Create the root element
                    Dim EleRoot As XmlNode = m_SettingsXML.CreateNode(XmlNodeType.Element, SETTINGSROOT, "")
                    m_SettingsXML.AppendChild(EleRoot)
                End Try
            End If

            Return m_SettingsXML
        End Get
    End Property

    ''' <summary>Helper to retrieve an individual setting</summary>
    Private Function GetValue(ByVal setting As SettingsProperty) As String

        Dim sReturnValue As String = ""

        Try
            If IsRoaming(setting) Then
                ' SelectSingleNode returns Nothing for a missing element. Reading InnerText then
                ' throws, and the setting falls back to its default value.
                sReturnValue = SettingsXML.SelectSingleNode(SETTINGSROOT & "/" & setting.Name).InnerText
            Else
                ' The computer name is used as an XPath step. A name that is not a valid element
                ' name makes the query throw, and the default is used.
                sReturnValue = SettingsXML.SelectSingleNode(SETTINGSROOT & "/" & My.Computer.Name & "/" & setting.Name).InnerText
            End If
        Catch ex As Exception
            If Not setting.DefaultValue Is Nothing Then
                sReturnValue = setting.DefaultValue.ToString
            Else
                sReturnValue = ""
            End If
        End Try

        Return sReturnValue

    End Function

    ''' <summary>Helper to set an individual setting</summary>
    Private Sub SetValue(ByVal propVal As SettingsPropertyValue)

        'Define the value element to write to
        Dim EleValue As XmlElement

        Try
            'Select the Xml element for the property - either from the Settings root for roaming properties, otherwise from the machine name element
            If IsRoaming(propVal.Property) Then
                EleValue = SettingsXML.SelectSingleNode(SETTINGSROOT & "/" & propVal.Name)
            Else
                EleValue = SettingsXML.SelectSingleNode(SETTINGSROOT & "/" & My.Computer.Name & "/" & propVal.Name)
            End If
        Catch ex As Exception

            ' Set EleValue to Nothing to prevent crash
            EleValue = Nothing
        End Try


        If Not EleValue Is Nothing Then
            'We found an existing node.  Set its value
            EleValue.InnerText = propVal.SerializedValue.ToString
        Else
            'Make sure there is a machine name element to write to if the propval is not a roaming property
            If IsRoaming(propVal.Property) Then
                'Create the new element
                EleValue = SettingsXML.CreateElement(propVal.Name)
                EleValue.InnerText = propVal.SerializedValue.ToString
                'Append it to the Settings root
                SettingsXML.SelectSingleNode(SETTINGSROOT).AppendChild(EleValue)
            Else

                Dim EleMachine As XmlElement

                Try
                    ' A missing machine element returns Nothing rather than throwing, so the check
                    ' below creates it. The catch covers an invalid XPath.
                    EleMachine = SettingsXML.SelectSingleNode(SETTINGSROOT & "/" & My.Computer.Name)
                Catch ex As Exception
                    'Node doesn't exist - create it
                    EleMachine = SettingsXML.CreateElement(My.Computer.Name)
                    SettingsXML.SelectSingleNode(SETTINGSROOT).AppendChild(EleMachine)
                End Try

                If EleMachine Is Nothing Then
                    EleMachine = SettingsXML.CreateElement(My.Computer.Name)
                    SettingsXML.SelectSingleNode(SETTINGSROOT).AppendChild(EleMachine)
                End If

                'Create the new element
                EleValue = SettingsXML.CreateElement(propVal.Name)
                EleValue.InnerText = propVal.SerializedValue.ToString
                'Append it to the machine node
                EleMachine.AppendChild(EleValue)

            End If


        End If

    End Sub

    ''' <summary>Helper function to get whether the setting is a roaming setting or not.</summary>
    Private Function IsRoaming(ByVal prop As SettingsProperty) As Boolean

        ' SettingsManageability has only the Roaming value, so any attribute of this type marks
        ' the setting as roaming.
        For Each d As DictionaryEntry In prop.Attributes
            Dim a As Attribute = DirectCast(d.Value, Attribute)
            If TypeOf a Is SettingsManageabilityAttribute Then
                Return True
            End If
        Next

        Return False

    End Function

#End Region

End Class
