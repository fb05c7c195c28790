Imports System.Collections.ObjectModel
Imports System.Reflection
Imports LanneVan
Public Class ZzMainFormDiag
    <Fact>
    Public Sub Diag()
        AddHandler Application.ThreadException, Sub(s, e) Console.WriteLine("THREADEX " & e.Exception.ToString)
        Dim app = GetType(MainForm).Assembly.GetType("LanneVan.My.MyProject").GetProperty("Application", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)
        app.GetType().GetProperty("InternalCommandLine", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(app, New ReadOnlyCollection(Of String)({"http://diag.test/"}))
        Console.WriteLine("startup " & Application.StartupPath & " thread " & Threading.Thread.CurrentThread.GetApartmentState().ToString)
        Dim f As New MainForm
        Try
            f.Show()
        Catch ex As Exception
            Console.WriteLine("SHOW " & ex.ToString)
        End Try
        Application.DoEvents()
        Console.WriteLine("tabs " & f.TabControl1.Tabs.Count & " visible " & f.Visible)
        For Each t In f.TabControl1.Tabs
            Dim nt = CType(t.AttachedControl, NewTab)
            Console.WriteLine(" tab " & nt.starturl & " src=" & If(nt.browser.Source Is Nothing, "nothing", nt.browser.Source.ToString))
        Next
        f.Close()
    End Sub
End Class
