''' <summary>
''' Each test gets windir pointing at its own copy of stubs/windir, the stand-in for IIS's
''' configuration; the tests of one class run one at a time.
''' </summary>
Public Class VirtualDirectoryManagerTests : Implements IDisposable

    ''' <summary>
    ''' Relative path of applicationHost.config under windir, the same one
    ''' IIS7ApplicationManager.CreateVirtualDir combines with the windir variable.
    ''' </summary>
    Private ReadOnly configFile As String = IO.Path.Combine("System32", "inetsrv", "config", "applicationHost.config")
    Private ReadOnly windir As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
    Private ReadOnly copiedConfig As String = IO.Path.Combine(windir, configFile)
    Private ReadOnly manager As New VirtualDirectoryManager

    Public Sub New()
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(copiedConfig))
        IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "stubs", "windir", configFile), copiedConfig)
        ' Setting windir for the process makes the manager read and save the copy, not the
        ' machine's configuration.
        Environment.SetEnvironmentVariable("windir", windir)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Recursive delete removes the copy together with the folders the constructor created.
        IO.Directory.Delete(windir, True)
    End Sub

    Private Function PhysicalPaths(ByVal virtualPath As String) As String()
        Dim doc As New Xml.XmlDocument
        doc.Load(copiedConfig)
        ' Returns every physicalPath under that exact path, so a duplicate entry would show as a
        ' second element; this XPath match is case-sensitive, unlike IIS7ApplicationManager's
        ' lookup.
        Return doc.SelectNodes("//site[@id='1']/application[@path='/']/virtualDirectory[@path='" & virtualPath & "']").Cast(Of Xml.XmlElement).Select(Function(e) e.GetAttribute("physicalPath")).ToArray
    End Function

    <Fact>
    Public Sub IISPathsNameTheTrimmedDirectoryOrTheSiteRoot()
        Assert.Equal("IIS://localhost/W3SVC/1/Root/Orders", VirtualDirectoryManager.GetIISPath("localhost", "1", "  Orders "))
        Assert.Equal("W3SVC/1/Root/Orders", VirtualDirectoryManager.GetVirtualDirectoryPath("localhost", "1", "  Orders "))
        ' Nothing and the empty string both name the site root itself.
        For Each name As String In {Nothing, ""}
            Assert.Equal("IIS://localhost/W3SVC/1/Root", VirtualDirectoryManager.GetIISPath("localhost", "1", name))
            Assert.Equal("W3SVC/1/Root", VirtualDirectoryManager.GetVirtualDirectoryPath("localhost", "1", name))
        Next
    End Sub

    <Fact>
    Public Sub BoolToTrinaryMapsBothValues()
        Assert.Equal(VirtualDirectoryManager.Trinary.True, VirtualDirectoryManager.BoolToTrinary(True))
        Assert.Equal(VirtualDirectoryManager.Trinary.False, VirtualDirectoryManager.BoolToTrinary(False))
    End Sub

    <Fact>
    Public Sub CreateWithoutImpersonationWritesIIS7Configuration()
        ' Each successful create appends this line to returnMessage, so three creates leave it
        ' three times.
        Dim succeeded As String = "Delete of Virtual Directory Succeeded" & vbCrLf
        Assert.True(Create("Orders", "/srv/orders"))
        Assert.Equal({"/srv/orders"}, PhysicalPaths("/Orders"))
        Assert.Equal(succeeded, manager.returnMessage)
        ' Creating an existing name again replaces its physical path instead of adding a second
        ' entry.
        Assert.True(Create("Orders", "/srv/orders2"))
        Assert.Equal({"/srv/orders2"}, PhysicalPaths("/Orders"))
        Assert.True(Create("Invoices", "/srv/invoices"))
        Assert.Equal({"/srv/invoices"}, PhysicalPaths("/Invoices"))
        Assert.Equal({"/srv/orders2"}, PhysicalPaths("/Orders"))
        Assert.Equal(succeeded & succeeded & succeeded, manager.returnMessage)
    End Sub

    Private Function Create(ByVal name As String, ByVal dir As String) As Boolean
        ' Passes dir before name, with the same order and flags Program uses.
        Return manager.CreateVirtualDirWithoutImpersonation(dir, name, True, Nothing, VirtualDirectoryManager.Trinary.True, VirtualDirectoryManager.Trinary.Unspecified, VirtualDirectoryManager.Trinary.Unspecified)
    End Function

    <Fact>
    Public Sub CreateWithAFailedLogonTouchesNothing()
        ' Comparing the whole text before and after shows the configuration file was left
        ' unwritten when the logon fails.
        Dim before As String = IO.File.ReadAllText(copiedConfig)
        Assert.False(manager.CreateVirtualDir("/srv/orders", "Orders", True, Nothing, VirtualDirectoryManager.Trinary.True, VirtualDirectoryManager.Trinary.Unspecified, VirtualDirectoryManager.Trinary.Unspecified, "user", "domain", "password"))
        Assert.Equal(before, IO.File.ReadAllText(copiedConfig))
    End Sub

    <Fact>
    Public Sub MetabaseOutOfReachReadsAsAbsent()
        ' Preset so the test can show that a failed GetPhysicalPath leaves the value as it was.
        Dim path As String = "kept"
        Dim sIISPath As String = VirtualDirectoryManager.GetIISPath("localhost", "1", "Orders")
        ' Without a reachable metabase, each lookup and write returns False rather than throwing.
        Assert.False(VirtualDirectoryManager.VirDirExists(sIISPath))
        Assert.False(VirtualDirectoryManager.GetPhysicalPath("localhost", "1", "Orders", path))
        Assert.Equal("kept", path)
        Assert.False(manager.Create("localhost", "1", "/srv/orders", "Orders", True, Nothing, VirtualDirectoryManager.Trinary.True, VirtualDirectoryManager.Trinary.Unspecified, VirtualDirectoryManager.Trinary.Unspecified))
        Assert.False(manager.Update("localhost", "1", "/srv/orders", "Orders", True, Nothing, VirtualDirectoryManager.Trinary.True, VirtualDirectoryManager.Trinary.Unspecified, VirtualDirectoryManager.Trinary.Unspecified))
        ' This overload takes the full IIS path instead of server, site and name.
        Assert.False(manager.Update(sIISPath, "/srv/orders", True, Nothing, VirtualDirectoryManager.Trinary.True, VirtualDirectoryManager.Trinary.Unspecified, VirtualDirectoryManager.Trinary.Unspecified))
    End Sub

    <Fact>
    Public Sub DeleteWithoutANameLogsAFailureAfterEarlierLines()
        ' Preset text shows that Delete appends its line instead of replacing returnMessage.
        manager.returnMessage = "earlier" & vbCrLf
        manager.Delete("localhost", "1", Nothing)
        ' A Nothing name makes Delete log a failure, with details after the colon.
        Assert.StartsWith("earlier" & vbCrLf & "Delete of Virtual Directory Failed: ", manager.returnMessage)
    End Sub

End Class
