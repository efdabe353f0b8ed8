''' <summary>
''' SessionState's table and HttpContext.Current are shared by the process; the tests of one class
''' run one at a time.
''' </summary>
Public Class SessionStateTests

    <Fact>
    Public Sub OutsideARequestValuesLiveInTheSharedTable()
        ' Without HttpContext.Current, values go to the process-wide table, and the Item setter
        ' replaces the earlier value.
        SessionState.Item("outside") = "first"
        SessionState.Item("outside") = "second"
        Assert.Equal("second", SessionState.ItemAsString("outside"))
        Assert.False(SessionState.ItemAsBoolean("outside missing"))
        SessionState.Item("outside flag") = True
        Assert.True(SessionState.ItemAsBoolean("outside flag"))
        ' Add, unlike the Item setter, throws ArgumentException on a key already present.
        Assert.Throws(Of ArgumentException)(Sub() SessionState.Add("outside", "third"))
        SessionState.Remove("outside")
        Assert.Null(SessionState.Item("outside"))
    End Sub

    <Fact>
    Public Sub InsideARequestValuesLiveInItsSession()
        Dim context As New HttpContext(New HttpRequest("", "http://localhost/", ""), New HttpResponse(IO.TextWriter.Null))
        ' The in-process session container gives the context a Session for SessionState to use
        ' once the context becomes current.
        SessionStateUtility.AddHttpSessionStateToContext(context, New HttpSessionStateContainer("id", New SessionStateItemCollection, New HttpStaticObjectsCollection, 20, True, HttpCookieMode.UseCookies, SessionStateMode.InProc, False))
        HttpContext.Current = context
        Try
            SessionState.Item("inside") = "value"
            SessionState.Add("inside added", 1)
            Assert.Equal("value", HttpContext.Current.Session("inside"))
            Assert.Equal("value", SessionState.Item(0))
            Assert.Equal(1, HttpContext.Current.Session("inside added"))
            SessionState.Remove("inside")
            Assert.Null(HttpContext.Current.Session("inside"))
        Finally
            ' Resetting Current keeps the check below, and later tests, outside any request.
            HttpContext.Current = Nothing
        End Try
        ' The value added inside the request went only to its session, so the shared table lacks
        ' it.
        Assert.Null(SessionState.Item("inside added"))
    End Sub

End Class
