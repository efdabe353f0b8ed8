''' <summary>
''' Helpers shared by the designer's classes.
''' </summary>
Public Class SharedUtils

    <Runtime.InteropServices.DllImport("kernel32.dll", CharSet:=Runtime.InteropServices.CharSet.Auto)>
    Private Shared Function GetLongPathName(ByVal lpszShortPath As String, ByVal lpszLongPath As Text.StringBuilder, ByVal cchBuffer As Integer) As Integer
    End Function

    ''' <summary>
    ''' The long form of a path that may hold 8.3 short names, or the path as given where Windows
    ''' can't expand it.
    ''' </summary>
    Public Shared Function GetLongFilename(ByVal sPath As String) As String

        Dim sLongPath As New Text.StringBuilder(260)
        Dim iLength As Integer
        Try
            iLength = GetLongPathName(sPath, sLongPath, sLongPath.Capacity)
            ' A return larger than the buffer is the size the long path needs.
            If iLength > sLongPath.Capacity Then
                sLongPath = New Text.StringBuilder(iLength)
                iLength = GetLongPathName(sPath, sLongPath, sLongPath.Capacity)
            End If
            If iLength > 0 AndAlso iLength <= sLongPath.Capacity Then
                Return sLongPath.ToString
            End If
        Catch ex As Exception
        End Try
        Return sPath

    End Function

End Class
