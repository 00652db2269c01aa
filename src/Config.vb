Imports System.Configuration

''' <summary>
''' Every public call reloads the file named by docName and, for writes, saves it back; nothing is
''' cached between calls.
''' </summary>
Public Class Config
    Inherits AppSettingsReader

    ''' <summary>
    ''' Must hold the file path before any read, write or remove call.
    ''' </summary>
    Public docName As String = String.Empty
    Private node As System.Xml.XmlNode = Nothing
    Private _configType As ConfigFileType = ConfigFileType.AppConfig

    Public Property ConfigType() As ConfigFileType
        Get
            Return _configType
        End Get
        Set(ByVal value As ConfigFileType)
            _configType = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the Key attribute of the first endpoint element; an absent attribute gives an empty
    ''' string, no endpoint gives Nothing. Load failures and a missing client section throw.
    ''' </summary>
    Public Function GetConfigValueWeb(ByVal Key As String) As Object
        Dim doc As New System.Xml.XmlDocument

        ' Load the entire config file
        loadConfigDoc(doc)

        ' Load the client element
        node = doc.SelectSingleNode("//client")

        ' If we could not find the config section, throw an exception.
        If node Is Nothing Then
            Throw New InvalidOperationException("client section not found")
        End If

        ' get the value of the listed key
        Try
            ' The leading // searches the whole document, in document order.
            Dim elem As System.Xml.XmlElement = CType(node.SelectSingleNode("//endpoint"), System.Xml.XmlElement)
            If Not elem Is Nothing Then
                ' return its value
                Return elem.GetAttribute(Key)
            Else
                Return Nothing
            End If
        Catch
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Returns False when the write fails; load failures and a missing client section still throw.
    ''' </summary>
    Public Function SetConfigValueWeb(ByVal Key As String, ByVal value As String) As Boolean
        Dim doc As New System.Xml.XmlDocument

        ' Load the entire config file
        loadConfigDoc(doc)

        ' Load the client element
        node = doc.SelectSingleNode("//client")

        ' If we could not find the config section, throw an exception.
        If node Is Nothing Then
            Throw New InvalidOperationException("client section not found")
        End If

        Try
            ' Find the requested key
            Dim elem As System.Xml.XmlElement = CType(node.SelectSingleNode("//endpoint"), System.Xml.XmlElement)

            ' If found it, change its value
            If Not elem Is Nothing Then
                elem.SetAttribute(Key, value)
            Else
                ' Otherwise, add an endpoint to the client section
                ' with the key and its value
                elem = doc.CreateElement("endpoint")
                elem.SetAttribute(Key, value)
                node.AppendChild(elem)
            End If

            Application.DoEvents()
            ' save the configuration file
            saveConfigDoc(doc, docName)
            Return True
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns the value attribute of the add element whose key matches, or Nothing when none does.
    ''' </summary>
    Public Function GetConfigValue(ByVal Key As String) As Object
        Dim doc As New System.Xml.XmlDocument

        ' Load the entire config file
        loadConfigDoc(doc)

        ' Load the appSettings eleement
        node = doc.SelectSingleNode("//appSettings")

        ' If we could not find the config section, throw an exception.
        If node Is Nothing Then
            Throw New InvalidOperationException("appSettings section not found")
        End If

        ' get the value of the listed key
        Try
            ' Key is inserted between single quotes, so it must not contain one.
            Dim elem As System.Xml.XmlElement = CType(node.SelectSingleNode("//add[@key='" & Key & "']"), System.Xml.XmlElement)
            If Not elem Is Nothing Then
                ' return its value
                Return elem.GetAttribute("value")
            Else
                Return Nothing
            End If
        Catch
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Updates the matching entry or appends a new add element, then writes the whole document back
    ''' to docName.
    ''' </summary>
    Public Function SetConfigValue(ByVal Key As String, ByVal Value As String) As Boolean
        Dim doc As New System.Xml.XmlDocument

        ' Load the entire config file
        loadConfigDoc(doc)

        ' Load the appSettings eleement
        node = doc.SelectSingleNode("//appSettings")

        ' If we could not find the config section, throw an exception.
        If node Is Nothing Then
            Throw New InvalidOperationException("appSettings section not found")
        End If

        Try
            ' Find the requested key
            Dim elem As System.Xml.XmlElement = CType(node.SelectSingleNode("//add[@key='" & Key & "']"), System.Xml.XmlElement)

            ' If found it, change its value
            If Not elem Is Nothing Then
                elem.SetAttribute("value", Value)
            Else
                ' Otherwise, add the key to app settings along
                ' with its value
                elem = doc.CreateElement("add")
                elem.SetAttribute("key", Key)
                elem.SetAttribute("value", Value)
                node.AppendChild(elem)
            End If

            Application.DoEvents()
            ' save the configuration file
            saveConfigDoc(doc, docName)
            Return True
        Catch
            Return False
        End Try
    End Function

    Private Sub saveConfigDoc(ByVal cfgDoc As System.Xml.XmlDocument, ByVal cfgDocPath As String)
        Try
            ' A Nothing encoding writes UTF-8; the existing file is overwritten.
            Dim xtw As New System.Xml.XmlTextWriter(cfgDocPath, Nothing)

            xtw.Formatting = Xml.Formatting.Indented
            cfgDoc.WriteTo(xtw)
            xtw.Flush()
            ' Don't forget to close the XmlTextWriter
            xtw.Close()
        Catch
            ' Rethrown so the caller's Catch reports the failure as False.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Every failure, including a missing section or key, returns False instead of throwing.
    ''' </summary>
    Public Function RemoveElement(ByVal elementKey As String) As Boolean
        Try
            Dim doc As New System.Xml.XmlDocument
            ' Load the entire config file
            loadConfigDoc(doc)

            ' Load the appSettings eleement
            node = doc.SelectSingleNode("//appSettings")

            ' If we could not find the config section, throw an exception.
            If node Is Nothing Then
                Throw New InvalidOperationException("appSettings section not found")
            End If

            ' When no add element matches, RemoveChild receives Nothing and throws, which yields
            ' False.
            node.RemoveChild(node.SelectSingleNode("//add[@key='" & elementKey & "']"))

            ' save the configuration file
            saveConfigDoc(doc, docName)
            Return True
        Catch
            Return False
        End Try
    End Function

    Private Function loadConfigDoc(ByVal cfgDoc As System.Xml.XmlDocument) As System.Xml.XmlDocument
        ' Stops external DTDs and entities from being fetched during Load.
        cfgDoc.XmlResolver = Nothing
        cfgDoc.Load(docName)
        Return cfgDoc
    End Function

    ''' <summary>
    ''' True only if the file exists and parses as XML; any error jumps to L0 and leaves the False
    ''' set below.
    ''' </summary>
    Public Function FindConfigFileName(ByVal p_strFile As String) As Boolean
        On Error GoTo L0
        Dim doc As System.Xml.XmlDocument
        FindConfigFileName = False

        doc = New System.Xml.XmlDocument
        doc.XmlResolver = Nothing
        doc.Load(p_strFile)
        doc = Nothing

        Return True

L0:
        Err.Clear()
    End Function

End Class

Public Module ConfigModule
    ''' <summary>
    ''' One shared instance; each call sets docName before using it.
    ''' </summary>
    Private Config As New Config

    Public Function GetConfigValue(ByVal p_strFile As String, ByVal Key As String, ByVal p_blnWeb As Boolean) As Object
        Config.docName = Trim(p_strFile)

        If p_blnWeb = False Then
            Return Config.GetConfigValue(Key)
        Else
            Return Config.GetConfigValueWeb(Key)
        End If
    End Function

    Public Function SetConfigValue(ByVal p_strFile As String, ByVal key As String, ByVal Value As String, ByVal p_blnWeb As Boolean) As Boolean
        Config.docName = Trim(p_strFile)

        If p_blnWeb = False Then
            Return Config.SetConfigValue(key, Value)
        Else
            Return Config.SetConfigValueWeb(key, Value)
        End If
    End Function

    Public Function RemoveElement(ByVal p_strFile As String, ByVal Key As String) As Boolean
        Config.docName = Trim(p_strFile)
        Return Config.RemoveElement(Key)
    End Function


    Public Function FindConfigFile(ByVal p_strFile As String) As Boolean
        Return Config.FindConfigFileName(p_strFile)
    End Function
End Module
