Imports System.Security.Principal
Imports System.DirectoryServices
Imports System.Runtime.Serialization.Formatters


Public Class VirtualDirectoryManager

    ''' <summary>
    ''' Accumulates text across calls and is never cleared by this class; only the private Delete
    ''' appends to it, and each entry ends with vbCrLf.
    ''' </summary>
    Public returnMessage As String = ""

    ''' <summary>
    ''' Unspecified lets a caller leave an authentication setting alone, because Create and Update
    ''' have no Case for it and so skip that property.
    ''' </summary>
    Public Enum Trinary
        [True]
        [False]
        Unspecified
    End Enum

    Public Shared Function BoolToTrinary(ByVal flg As Boolean) As Trinary
        If IsNothing(flg) Then
            Return Trinary.Unspecified
        ElseIf flg Then
            Return Trinary.True
        Else
            Return Trinary.False
        End If
    End Function


    Public Shared Function GetIISPath(ByVal sHost As String, ByVal sServer As String, ByVal sVirDirName As String) As String

        Dim sVirtualDir As String
        Dim sIISPath As String

        If (IsNothing(sVirDirName) OrElse sVirDirName.Length = 0) Then
            sVirtualDir = ""
        Else
            sVirtualDir = "/" & sVirDirName.Trim
        End If
        sIISPath = "IIS://" & sHost & "/W3SVC/" & sServer & "/Root" & sVirtualDir
        Return sIISPath

    End Function

    ''' <summary>
    ''' Builds the same path as GetIISPath without the scheme and host, for example
    ''' "W3SVC/1/Root/docs".
    ''' </summary>
    Public Shared Function GetVirtualDirectoryPath(ByVal sHost As String, ByVal sServer As String, ByVal sVirDirName As String) As String

        Dim sVirtualDir As String
        Dim sVirtualPath As String

        If (IsNothing(sVirDirName) OrElse sVirDirName.Length = 0) Then
            sVirtualDir = ""
        Else
            sVirtualDir = "/" & sVirDirName.Trim
        End If
        sVirtualPath = "W3SVC/" & sServer & "/Root" & sVirtualDir
        Return sVirtualPath

    End Function

    ''' <summary>
    ''' Returns True and sets sPhysicalPath from the first value of the entry's Path property. If
    ''' the directory is missing or any step throws, it returns False and leaves sPhysicalPath
    ''' unchanged. The Finally block closes the entry on both outcomes.
    ''' </summary>
    Public Shared Function GetPhysicalPath(ByVal sHost As String, ByVal sServer As String, ByVal sVirDirName As String, ByRef sPhysicalPath As String) As Boolean

        Dim sIISPath As String
        Dim idd As DirectoryEntry = Nothing
        Try
            sIISPath = GetIISPath(sHost, sServer, sVirDirName)
            If VirDirExists(sIISPath) Then
                idd = New DirectoryEntry(sIISPath)
                If Not IsNothing(idd) Then
                    If Not IsNothing(idd.Properties("Path")) Then
                        sPhysicalPath = CStr(idd.Properties("Path").Item(0))
                        Return True
                    End If
                End If
            End If
        Catch Ex As Exception
        Finally
            If Not IsNothing(idd) Then idd.Close()
        End Try
        Return False

    End Function

    Public Shared Function VirDirExists(ByVal sIISPath As String) As Boolean

        Try
            ' An exception whose Err.Number is 70 is treated as the entry existing; any other
            ' exception counts as absent.
            VirDirExists = DirectoryEntry.Exists(sIISPath)
        Catch ex As Exception
            If Err.Number = 70 Then
                VirDirExists = True
            Else
                VirDirExists = False
            End If
        End Try
        Return VirDirExists
    End Function

    ''' <summary>
    ''' Opens the site root and adds the new directory as its child. The entry is committed, then
    ''' its settings are committed, then the application step is committed. Returns False if the
    ''' root does not exist or a step outside the inner Try throws, and the Catch block then closes
    ''' both entries.
    ''' </summary>
    Public Function Create(ByVal sHost As String, ByVal sServer As String, ByVal sPhysicalPath As String, ByVal sVirDirName As String, ByVal bIsApp As Boolean, ByVal realm As String, ByVal isAuthenticationAnonymous As Trinary, ByVal isAuthenticationBasic As Trinary, ByVal isIntegratedWindowsAuthentication As Trinary) As Boolean

        Dim sIISPath As String
        Dim iddroot As DirectoryEntry = Nothing
        Dim iddto As DirectoryEntry = Nothing
        Dim dirEntries As DirectoryEntries
        Try

            ' An empty name makes this the site root path, which is the parent of the new entry.
            sIISPath = GetIISPath(sHost, sServer, "")
            If VirDirExists(sIISPath) Then
                iddroot = New DirectoryEntry(sIISPath)
                dirEntries = iddroot.Children
                ' The child takes the root's SchemaClassName as its class.
                iddto = dirEntries.Add(sVirDirName, iddroot.SchemaClassName)
                ' Commits at once so the entry exists in the metabase before its properties are
                ' written and methods are invoked on it.
                iddto.CommitChanges()

                'path
                iddto.Properties("Path")(0) = SharedUtils.GetLongFilename(sPhysicalPath)
                ' Read access is switched on every time, whatever the arguments are.
                iddto.Properties("AccessRead")(0) = True
                ' Failures while writing realm or authentication are swallowed. Values written
                ' before the failing one, including Path and AccessRead, are still committed
                ' later.
                Try
                    ' A Nothing realm leaves Realm untouched, but an empty string is still
                    ' written.
                    If Not IsNothing(realm) Then
                        iddto.Properties("Realm")(0) = realm
                    End If
                    Select Case isAuthenticationAnonymous
                        Case Trinary.True
                            iddto.Properties("AuthAnonymous")(0) = True
                        Case Trinary.False
                            iddto.Properties("AuthAnonymous")(0) = False
                    End Select
                    Select Case isAuthenticationBasic
                        Case Trinary.True
                            iddto.Properties("AuthBasic")(0) = True
                        Case Trinary.False
                            iddto.Properties("AuthBasic")(0) = False
                    End Select
                    Select Case isIntegratedWindowsAuthentication
                        Case Trinary.True
                            ' AuthNTLM is the metabase flag that the integrated Windows
                            ' authentication argument controls.
                            iddto.Properties("AuthNTLM")(0) = True
                        Case Trinary.False
                            iddto.Properties("AuthNTLM")(0) = False
                    End Select
                Catch ex As Exception
                End Try

                iddto.CommitChanges()

                'its application 
                If bIsApp Then
                    ' Registers the directory as an application, passing True as the single
                    ' argument.
                    iddto.Invoke("AppCreate", New Object() {True})
                    iddto.CommitChanges()
                Else
                    ' Removes any application definition, so the directory does not keep one when
                    ' bIsApp is False.
                    iddto.Invoke("AppDelete", Nothing)
                    iddto.CommitChanges()
                End If
                iddroot.CommitChanges()
                iddto.Close()
                iddroot.Close()
                Return True
            End If
        Catch ex As Exception
            If Not IsNothing(iddto) Then iddto.Close()
            If Not IsNothing(iddroot) Then iddroot.Close()
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Converts host, server and name into an ADSI path and delegates to the path-based overload.
    ''' </summary>
    Public Function Update(ByVal sHost As String, ByVal sServer As String, ByVal sPhysicalPath As String, ByVal sVirDirName As String, ByVal bIsApp As Boolean, ByVal realm As String, ByVal isAuthenticationAnonymous As Trinary, ByVal isAuthenticationBasic As Trinary, ByVal isIntegratedWindowsAuthentication As Trinary) As Boolean

        Dim sIISPath As String
        sIISPath = GetIISPath(sHost, sServer, sVirDirName)
        Return Update(sIISPath, sPhysicalPath, bIsApp, realm, isAuthenticationAnonymous, isAuthenticationBasic, isIntegratedWindowsAuthentication)

    End Function

    ''' <summary>
    ''' Rewrites Path, AccessRead, realm and authentication on an existing entry with one commit.
    ''' Returns False without any change if the path does not exist or a write outside the inner Try
    ''' throws.
    ''' </summary>
    Public Function Update(ByVal sIISPath As String, ByVal sPhysicalPath As String, ByVal bIsApp As Boolean, ByVal realm As String, ByVal isAuthenticationAnonymous As Trinary, ByVal isAuthenticationBasic As Trinary, ByVal isIntegratedWindowsAuthentication As Trinary) As Boolean

        Dim iddvdir As DirectoryEntry = Nothing
        Try
            If VirDirExists(sIISPath) Then
                iddvdir = New DirectoryEntry(sIISPath)
                iddvdir.Properties("Path")(0) = SharedUtils.GetLongFilename(sPhysicalPath)
                iddvdir.Properties("AccessRead")(0) = True
                Try
                    If Not IsNothing(realm) Then
                        iddvdir.Properties("Realm")(0) = realm
                    End If
                    Select Case isAuthenticationAnonymous
                        Case Trinary.True
                            iddvdir.Properties("AuthAnonymous")(0) = True
                        Case Trinary.False
                            iddvdir.Properties("AuthAnonymous")(0) = False
                    End Select
                    Select Case isAuthenticationBasic
                        Case Trinary.True
                            iddvdir.Properties("AuthBasic")(0) = True
                        Case Trinary.False
                            iddvdir.Properties("AuthBasic")(0) = False
                    End Select
                    Select Case isIntegratedWindowsAuthentication
                        Case Trinary.True
                            iddvdir.Properties("AuthNTLM")(0) = True
                        Case Trinary.False
                            iddvdir.Properties("AuthNTLM")(0) = False
                    End Select
                Catch ex As Exception
                End Try
                iddvdir.CommitChanges()
                iddvdir.Close()
                Return True
            End If
        Catch ex As Exception
            If Not IsNothing(iddvdir) Then iddvdir.Close()
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Deletes relative to the site root; the Boolean result is discarded, so callers see the
    ''' outcome only through returnMessage.
    ''' </summary>
    Public Sub Delete(ByVal sHost As String, ByVal sServer As String, ByVal sVirDirName As String)

        Dim sIISPath As String

        sIISPath = GetIISPath(sHost, sServer, "")
        Delete(sIISPath, sVirDirName)

    End Sub

    ''' <summary>
    ''' Asks the parent entry to delete its child by class and name. If the parent path does not
    ''' exist, nothing is deleted but success is still reported. A Nothing name throws at ToString
    ''' and is reported as a failure.
    ''' </summary>
    Private Function Delete(ByVal sIISPath As String, ByVal sVirDirName As String) As Boolean

        Dim idd As DirectoryEntry = Nothing
        Dim params() As Object
        Try
            ' The ADSI Delete method takes the schema class first and the child name second.
            params = New Object() {"IISWebVirtualDir", sVirDirName.ToString}
            If VirDirExists(sIISPath) Then
                idd = New DirectoryEntry(sIISPath)
                idd.Invoke("Delete", params)
            End If
            returnMessage = returnMessage & "Delete of Virtual Directory Succeeded" & vbCrLf
        Catch ex As Exception
            returnMessage = returnMessage & "Delete of Virtual Directory Failed: " & ex.Message & vbCrLf
            Return False
        Finally
            If Not IsNothing(idd) Then idd.Close()
        End Try
        Return True

    End Function

    ''' <summary>
    ''' Passes empty credentials with bImpersonate False, so no logon is tried.
    ''' </summary>
    Public Function CreateVirtualDirWithoutImpersonation(ByVal dir As String, ByVal vdirname As String, ByVal bIsApp As Boolean, ByVal realm As String, ByVal isAuthenticationAnonymous As Trinary, ByVal isAuthenticationBasic As Trinary, ByVal isIntegratedWindowsAuthentication As Trinary) As Boolean

        Try
            Return CreateVirtualDir(dir, vdirname, bIsApp, realm, isAuthenticationAnonymous, isAuthenticationBasic, isIntegratedWindowsAuthentication, "", "", "", False)
        Catch ex As Exception
        End Try
        Return False

    End Function

    ''' <summary>
    ''' Always targets host "localhost" and site "1". Returns True only if Create succeeds or the
    ''' IIS7ApplicationManager fallback succeeds.
    ''' </summary>
    Public Function CreateVirtualDir(ByVal dir As String, ByVal vdirname As String, ByVal bIsApp As Boolean, ByVal realm As String, ByVal isAuthenticationAnonymous As Trinary, ByVal isAuthenticationBasic As Trinary, ByVal isIntegratedWindowsAuthentication As Trinary, ByVal username As String, ByVal domainname As String, ByVal password As String, Optional ByVal bImpersonate As Boolean = True) As Boolean

        Dim ok As Boolean = False
        Try
            Dim impersonation As New Impersonation
            ' The empty branch means that, when impersonation is requested and
            ' impersonateValidUser returns False, nothing is done and ok stays False. AndAlso
            ' skips that call when bImpersonate is False.
            If bImpersonate AndAlso Not impersonation.impersonateValidUser(username, domainname, password) Then
            Else
                Dim sIISPath As String = GetIISPath("localhost", "1", "")
                ' Removes any directory with the same name first so Create can add a fresh child;
                ' the result of the delete is ignored.
                Delete(sIISPath, vdirname)
                ok = Create("localhost", "1", dir, vdirname, bIsApp, realm, isAuthenticationAnonymous, isAuthenticationBasic, isIntegratedWindowsAuthentication)

                If bImpersonate Then
                    ' Impersonation ends before the fallback, so IIS7ApplicationManager runs under
                    ' the caller's own identity.
                    impersonation.undoImpersonation()
                End If

                If ok = False Then
                    Try
                        ' Used only when the ADSI create returned False; an exception from it also
                        ' counts as failure.
                        ok = IIS7ApplicationManager.CreateVirtualDir(vdirname, dir)
                    Catch ex As Exception
                        ok = False
                    End Try
                End If
            End If
        Catch ex As Exception
            ok = False
        End Try

        Return ok
    End Function

End Class
