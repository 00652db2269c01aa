''' <summary>
''' Tests the config-file helpers on a temporary file against real XML. With the flag False they
''' work on appSettings "add" keys; with True they work on attributes of the first client endpoint.
''' xUnit builds a new instance for each test, so each test gets its own temporary file, deleted by
''' Dispose. The tests cover the return of Nothing, False or an exception for missing keys, sections
''' and files.
''' </summary>
Public Class ConfigTests
    Implements IDisposable

    Private ReadOnly File As String = IO.Path.GetTempFileName()

    Public Sub Dispose() Implements IDisposable.Dispose
        IO.File.Delete(File)
    End Sub

    <Fact>
    Public Sub AppSettingsAreFoundReadChangedAddedAndRemoved()
        IO.File.WriteAllText(File, "<configuration><appSettings><add key=""Server"" value=""a"" /></appSettings></configuration>")
        Assert.True(FindConfigFile(File))
        Assert.Equal("a", GetConfigValue(File, "Server", False))
        ' Setting an existing key changes it; setting "Port", which is absent, adds a new entry to
        ' appSettings.
        Assert.True(SetConfigValue(File, "Server", "b", False))
        Assert.True(SetConfigValue(File, "Port", "1433", False))
        Assert.Equal({"b", "1433"}, {GetConfigValue(File, "Server", False), GetConfigValue(File, "Port", False)})
        Assert.True(RemoveElement(File, "Server"))
        ' After removal, reading the key gives Nothing rather than an empty string.
        Assert.Null(GetConfigValue(File, "Server", False))
    End Sub

    <Fact>
    Public Sub EndpointVariantReadsAndChangesTheFirstEndpoint()
        IO.File.WriteAllText(File, "<configuration><client><endpoint address=""net.tcp://localhost:8001/"" /><endpoint address=""b"" /></client></configuration>")
        ' Only the first endpoint is read and changed; the second one, with address "b", is never
        ' touched.
        Assert.Equal("net.tcp://localhost:8001/", GetConfigValue(File, "address", True))
        Assert.True(SetConfigValue(File, "address", "net.tcp://localhost:8002/", True))
        Assert.Equal("net.tcp://localhost:8002/", GetConfigValue(File, "address", True))
        ' A missing attribute on an existing endpoint reads as an empty string, unlike a missing
        ' appSettings key, which gives Nothing.
        Assert.Equal("", GetConfigValue(File, "binding", True))
        IO.File.WriteAllText(File, "<configuration><client /></configuration>")
        ' When the client element has no endpoint, setting an attribute still succeeds and the
        ' value can be read back.
        Assert.True(SetConfigValue(File, "address", "net.tcp://localhost:8003/", True))
        Assert.Equal("net.tcp://localhost:8003/", GetConfigValue(File, "address", True))
    End Sub

    <Fact>
    Public Sub MissingKeysAndSectionsAnswerNothingFalseOrThrow()
        IO.File.WriteAllText(File, "<configuration><appSettings /></configuration>")
        Assert.Null(GetConfigValue(File, "Server", False))
        Assert.False(RemoveElement(File, "Server"))
        ' The endpoint variant throws when there is no client endpoint at all.
        Assert.Throws(Of InvalidOperationException)(Function() GetConfigValue(File, "address", True))
        IO.File.WriteAllText(File, "<configuration />")
        ' Without an appSettings section, get and set throw, but RemoveElement answers False.
        Assert.Throws(Of InvalidOperationException)(Function() GetConfigValue(File, "Server", False))
        Assert.Throws(Of InvalidOperationException)(Function() SetConfigValue(File, "Server", "a", False))
        Assert.False(RemoveElement(File, "Server"))
    End Sub

    <Fact>
    Public Sub FilesThatAreNotXmlOrMissingAreNotConfigFiles()
        IO.File.WriteAllText(File, "Server=a")
        ' A file that exists but is not XML is not taken as a config file, and reading it throws
        ' XmlException.
        Assert.False(FindConfigFile(File))
        Assert.Throws(Of Xml.XmlException)(Function() GetConfigValue(File, "Server", False))
        Assert.False(FindConfigFile(File & ".missing"))
    End Sub

End Class
