Imports System.Reflection
Imports NotiCenter

''' <summary>
''' noticenter.exe's crash watch: an error logged in lasterror.txt beside the program raises the
''' crash balloon and the file is emptied, so the error is reported once.
''' </summary>
<Collection("MelvaTra_Config")>
Public Class MyApplicationContextTests
    <Fact>
    Public Sub CrashCheckEmptiesLastError()
        Dim lastError As String = Path.Combine(Application.StartupPath, "lasterror.txt")
        Dim before As String = If(File.Exists(lastError), File.ReadAllText(lastError), Nothing)
        File.WriteAllText(lastError, "System.Exception: boom")
        Dim context As New MyApplicationContext
        Try
            ' The check runs on the context's 1 s timer, so messages are pumped until it has run.
            Dim deadline As Date = Date.Now.AddSeconds(5)
            While File.ReadAllText(lastError) <> "" AndAlso Date.Now < deadline
                Application.DoEvents()
                Threading.Thread.Sleep(50)
            End While
            Assert.Equal("", File.ReadAllText(lastError))
        Finally
            CType(GetType(MyApplicationContext).GetField("timer", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(context), Timer).Stop()
            context.TrayIcon.Dispose()
            If before Is Nothing Then File.Delete(lastError) Else File.WriteAllText(lastError, before)
        End Try
    End Sub
End Class
