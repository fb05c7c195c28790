''' <summary>
''' Keeps separate main and extension console logs as string lists, raising ConsoleMessageAdded
''' after each change so listeners can redraw, and logs a blank separator and the script before
''' running JavaScript in the given browser.
''' </summary>
Public Class DevConsole

    Public ConsoleItems As New List(Of String)
    Public ConsoleExtensionItems As New List(Of String)


    Public Sub AddMessageToConsole(message As String)
        ConsoleItems.Add(message)
        RaiseEvent ConsoleMessageAdded()

    End Sub

    Public Sub AddJavascriptIntoConsole(js As String, browser As Awesomium.Windows.Forms.WebControl)

        AddMessageToConsole("")
        AddMessageToConsole(js)

        browser.ExecuteJavascript(js)

        ' Listeners get the event three times per script: once for each logged line and once after
        ' execution.
        RaiseEvent ConsoleMessageAdded()

    End Sub

    Public Sub AddMessageToExtensionConsole(message As String)
        ConsoleExtensionItems.Add(message)
        RaiseEvent ConsoleMessageAdded()

    End Sub

    Public Sub AddJavascriptIntoExtensionConsole(js As String, browser As Awesomium.Windows.Forms.WebControl)

        AddMessageToExtensionConsole("")
        AddMessageToExtensionConsole(js)

        browser.ExecuteJavascript(js)

        RaiseEvent ConsoleMessageAdded()

    End Sub

    ''' <summary>
    ''' Only the main log is cleared; the extension log keeps its entries.
    ''' </summary>
    Public Sub ClearConsole()
        ConsoleItems.Clear()
        RaiseEvent ConsoleMessageAdded()

    End Sub

    Public Event ConsoleMessageAdded()

End Class
