''' <summary>
''' Runs the caller under another Windows account, from impersonateValidUser until
''' undoImpersonation.
''' </summary>
Public Class Impersonation

    Private Const LOGON32_LOGON_INTERACTIVE As Integer = 2
    Private Const LOGON32_PROVIDER_DEFAULT As Integer = 0

    Private impersonationContext As Security.Principal.WindowsImpersonationContext

    <Runtime.InteropServices.DllImport("advapi32.dll", CharSet:=Runtime.InteropServices.CharSet.Unicode, SetLastError:=True)>
    Private Shared Function LogonUser(ByVal lpszUsername As String, ByVal lpszDomain As String, ByVal lpszPassword As String, ByVal dwLogonType As Integer, ByVal dwLogonProvider As Integer, ByRef phToken As IntPtr) As Boolean
    End Function

    <Runtime.InteropServices.DllImport("kernel32.dll")>
    Private Shared Function CloseHandle(ByVal hObject As IntPtr) As Boolean
    End Function

    ''' <summary>
    ''' Logs the user on and impersonates that identity. False when the logon fails.
    ''' </summary>
    Public Function impersonateValidUser(ByVal userName As String, ByVal domain As String, ByVal password As String) As Boolean

        Dim token As IntPtr = IntPtr.Zero
        If Not LogonUser(userName, domain, password, LOGON32_LOGON_INTERACTIVE, LOGON32_PROVIDER_DEFAULT, token) Then
            Return False
        End If
        Try
            ' WindowsIdentity keeps its own copy of the token, so this one can be closed.
            impersonationContext = New Security.Principal.WindowsIdentity(token).Impersonate()
        Finally
            CloseHandle(token)
        End Try
        Return True

    End Function

    Public Sub undoImpersonation()
        impersonationContext.Undo()
    End Sub

End Class
