''' <summary>
''' Creates the virtual directory named by the first argument for the folder in the second, and
''' prints the result kept in SessionState and the manager's messages.
''' </summary>
Module Program

    Sub Main(ByVal args() As String)

        Dim manager As New VirtualDirectoryManager
        SessionState.Item(args(0)) = manager.CreateVirtualDirWithoutImpersonation(args(1), args(0), True, Nothing, VirtualDirectoryManager.Trinary.True, VirtualDirectoryManager.Trinary.Unspecified, VirtualDirectoryManager.Trinary.Unspecified)
        Console.WriteLine(SessionState.ItemAsBoolean(args(0)))
        Console.Write(manager.returnMessage)

    End Sub

End Module
