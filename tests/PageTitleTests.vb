''' <summary>
''' Requests the stub Default.aspx from a local server. With tab=Home, both the skin and Head labels
''' must show the tab name; with no query, no PortalSettings exists, so the page must show a
''' null-reference message.
''' </summary>
Public Class PageTitleTests
    Private ReadOnly Client As New System.Net.Http.HttpClient With {.BaseAddress = New Uri("http://127.0.0.1:8080/stubs/Default.aspx")}

    <Fact> Public Async Function ShowsTabNameInBothLabels() As Task
        Dim html = Await Client.GetStringAsync("?tab=Home")
        Assert.Contains("class=""skin"">Home<", html)
        Assert.Contains("class=""Head"">Home<", html)
    End Function

    <Fact> Public Async Function ShowsFailureWithoutPortalSettings() As Task
        Assert.Contains("Object reference not set", Await Client.GetStringAsync(""))
    End Function
End Class
