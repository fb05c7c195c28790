Imports System.Collections.ObjectModel
Imports System.Reflection
Imports LanneVan

' Windows Forms under Mono is not safe with forms made on several threads at once.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the browser tests share: the settings folder left as it was found, and the browser window
''' started as Program starts it.
''' </summary>
Module TestBrowser

    ' Runs a test; the settings folder is left as it was found.
    Sub WithSettingsFolder(test As Action)
        Dim root As String = AppSettings.AddonBasePath
        Dim existed As Boolean = Directory.Exists(root)
        Dim files As New Dictionary(Of String, Byte())
        Dim dirs As New List(Of String)
        If existed Then
            For Each f In Directory.GetFiles(root) : files(f) = File.ReadAllBytes(f) : Next
            dirs.AddRange(Directory.GetDirectories(root))
        End If
        Try
            test()
        Finally
            If Not existed Then
                If Directory.Exists(root) Then Directory.Delete(root, True)
            Else
                For Each f In Directory.GetFiles(root)
                    If Not files.ContainsKey(f) Then File.Delete(f)
                Next
                For Each d In Directory.GetDirectories(root)
                    If Not dirs.Contains(d) Then Directory.Delete(d, True)
                Next
                For Each kv In files : File.WriteAllBytes(kv.Key, kv.Value) : Next
            End If
        End Try
    End Sub

    ' Sets My.Application.CommandLineArgs, which MainForm reads at start.
    Sub SetCommandLine(args As String())
        Dim app = GetType(MainForm).Assembly.GetType("LanneVan.My.MyProject").GetProperty("Application", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)
        app.GetType().GetProperty("InternalCommandLine", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(app, New ReadOnlyCollection(Of String)(args))
    End Sub

    ' Starts the browser window with these command-line arguments, no session to restore and no
    ' first-run wizard.
    Function StartWith(ParamArray args As String()) As MainForm
        Directory.CreateDirectory(AppSettings.SettingsPath)
        File.WriteAllText(AppSettings.SettingsPath & "general2.ini", "restore=False|firsttime=False")
        SetCommandLine(args)
        Dim f As New MainForm
        f.Show()
        Return f
    End Function

    ' Each tab selects itself when its opening slide ends; this returns once all have.
    Sub WaitForTabs(f As MainForm)
        Dim sw = Diagnostics.Stopwatch.StartNew()
        Do
            Application.DoEvents()
        Loop While f.TabControl1.Tabs.Any(Function(t) t.isAnimating) AndAlso sw.ElapsedMilliseconds < 5000
    End Sub

    Function Find(Of T As Control)(parent As Control, name As String) As T
        Return CType(parent.Controls.Find(name, True)(0), T)
    End Function

    ' Once a visible form matching isIt shows, act answers it.
    Sub WhenShown(isIt As Func(Of Form, Boolean), act As Action(Of Form))
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each fo As Form In Application.OpenForms
                                   If fo.Visible AndAlso isIt(fo) Then
                                       t.Dispose()
                                       act(fo)
                                       Exit Sub
                                   End If
                               Next
                           End Sub
        t.Start()
    End Sub

End Module
