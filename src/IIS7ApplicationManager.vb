''' <summary>
''' Virtual directories on IIS 7 and later, which keep them in applicationHost.config rather than
''' in the IIS 6 metabase.
''' </summary>
Public Class IIS7ApplicationManager

    ''' <summary>
    ''' Adds "/vdirname" with physical path dir to the root application of site 1. A directory of
    ''' that path already there gets the new physical path. False when the file has no such site
    ''' and application.
    ''' </summary>
    Public Shared Function CreateVirtualDir(ByVal vdirname As String, ByVal dir As String) As Boolean

        Dim sConfigPath As String
        Dim sVirtualPath As String = "/" & vdirname
        Dim doc As New Xml.XmlDocument
        Dim app As Xml.XmlElement
        Dim vdir As Xml.XmlElement = Nothing

        sConfigPath = IO.Path.Combine(Environment.GetEnvironmentVariable("windir"), "System32", "inetsrv", "config", "applicationHost.config")
        doc.Load(sConfigPath)
        app = CType(doc.SelectSingleNode("/configuration/system.applicationHost/sites/site[@id='1']/application[@path='/']"), Xml.XmlElement)
        If IsNothing(app) Then
            Return False
        End If
        ' IIS compares virtual paths without regard to case.
        For Each node As Xml.XmlElement In app.SelectNodes("virtualDirectory")
            If String.Equals(node.GetAttribute("path"), sVirtualPath, StringComparison.OrdinalIgnoreCase) Then
                vdir = node
            End If
        Next
        If IsNothing(vdir) Then
            vdir = doc.CreateElement("virtualDirectory")
            vdir.SetAttribute("path", sVirtualPath)
            app.AppendChild(vdir)
        End If
        vdir.SetAttribute("physicalPath", dir)
        doc.Save(sConfigPath)
        Return True

    End Function

End Class
