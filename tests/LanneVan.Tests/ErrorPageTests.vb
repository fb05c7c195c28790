' Checks that NewTab.CreateErrorPage returns an HTML5 document, starting with its doctype, that
' contains the given message.
Imports LanneVan

Public Class ErrorPageTests
    <Fact>
    Public Sub ErrorPageHoldsTheMessage()
        Dim page As String = NewTab.CreateErrorPage("No connection to the internet!")
        Assert.StartsWith("<!DOCTYPE html>", page)
        Assert.Contains("No connection to the internet!", page)
    End Sub
End Class
