' Stores values by key in the current ASP.NET session when a request with a session exists, and
' otherwise in one process-wide Hashtable shared by all callers. Every accessor calls
' UseHttpContext each time, so the same key can go to different stores depending on the calling
' context.
Imports System.Web

Public Class SessionState : Inherits Collections.Specialized.NameObjectCollectionBase
    Private Shared _collection As Hashtable = New Hashtable
    Private Sub New()

    End Sub

    Public Shared Property Item(ByVal key As String) As Object
        Get
            If UseHttpContext() Then
                Return (HttpContext.Current.Session(key))
            Else
                Return _collection(key)
            End If
        End Get
        Set(ByVal Value As Object)
            If UseHttpContext() Then
                HttpContext.Current.Session(key) = Value
            Else
                SyncLock _collection.GetType()
                    ' Removing before adding lets the setter overwrite an existing key, whereas
                    ' Add below throws ArgumentException on a duplicate key.
                    If _collection.Contains(key) Then
                        _collection.Remove(key)
                    End If
                    _collection.Add(key, Value)
                End SyncLock
            End If
        End Set
    End Property
    Public Shared ReadOnly Property Item(ByVal index As Integer) As Object
        Get
            If UseHttpContext() Then
                Return (HttpContext.Current.Session(index))
            Else
                ' The index counts into a fresh copy of the Hashtable's values in hash order,
                ' which is not insertion order.
                Return New ArrayList(_collection.Values).Item(index)
            End If
        End Get
    End Property
    Public Shared ReadOnly Property ItemAsString(ByVal key As String) As String
        Get
            Return CStr(Item(key))
        End Get
    End Property
    Public Shared ReadOnly Property ItemAsBoolean(ByVal key As String) As Boolean
        Get
            Dim o As Object = Item(key)
            ' A missing key yields Nothing, reported as False; any other value goes through CBool,
            ' so the string "True" gives True.
            If IsNothing(o) Then
                Return False
            Else
                Return CBool(o)
            End If
        End Get
    End Property

    Public Shared Sub Add(ByVal name As String, ByVal value As Object)
        If UseHttpContext() Then
            HttpContext.Current.Session.Add(name, value)
        Else
            SyncLock _collection.GetType()
                _collection.Add(name, value)
            End SyncLock
        End If
    End Sub
    Public Shared Sub Remove(ByVal name As String)
        If UseHttpContext() Then
            HttpContext.Current.Session.Remove(name)
        Else
            SyncLock _collection.GetType()
                _collection.Remove(name)
            End SyncLock
        End If
    End Sub

    Private Shared Function UseHttpContext() As Boolean
        ' Both the context and its session must exist, so code outside a request falls back to the
        ' shared Hashtable.
        If Not IsNothing(HttpContext.Current) AndAlso Not IsNothing(HttpContext.Current.Session) Then
            Return True
        Else
            Return False
        End If
    End Function

End Class
