' Tests extension handling on the real add-on folder. Toggling an ExtensionManagerPanel rewrites
' its visible.txt, and a user script made from a temp file is then listed by NewTab. Each test
' creates its own folder under AppSettings.AddonBasePath\extensions and removes it in Finally, so
' it is removed even when an assertion fails.
Imports System.Reflection
Imports LanneVan

Public Class ExtensionsTests
    ''' <summary>
    ''' The path is joined with backslashes, so it ends with a separator and the extension folder
    ''' names can be appended directly.
    ''' </summary>
    Private ReadOnly ExtFolder As String = AppSettings.AddonBasePath & "\extensions\"

    ' The designer's controls are Friend.
    Private Shared Function Part(Of T)(owner As Object, name As String) As T
        ' Reads a non-public instance property by name. If the name is wrong, GetProperty returns
        ' Nothing and the call throws before any cast happens.
        Return CType(owner.GetType().GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(owner), T)
    End Function

    <Fact>
    Public Sub EnableAndDisableWriteVisibleTxt()
        Directory.CreateDirectory(ExtFolder & "ext_test_panel")
        Try
            Using f As New Form, p As New ExtensionManagerPanel("ext_test_panel", Nothing, True)
                f.Controls.Add(p)
                ' Showing the form makes the panel and its buttons visible. Button.PerformClick
                ' only raises Click when the button can be selected, and a hidden button cannot
                ' be.
                f.Show()
                Part(Of Button)(p, "Disable").PerformClick()
                Assert.Equal("hide", File.ReadAllText(ExtFolder & "ext_test_panel\visible.txt"))
                Assert.Equal("Disabled!", Part(Of Label)(p, "status").Text)
                Part(Of Button)(p, "Enable").PerformClick()
                Assert.Equal("show", File.ReadAllText(ExtFolder & "ext_test_panel\visible.txt"))
            End Using
        Finally
            Directory.Delete(ExtFolder & "ext_test_panel", True)
        End Try
    End Sub

    <Fact>
    Public Sub UserScriptCreatorWritesAnExtensionThatGetExtensionsLoads()
        Dim js As String = Path.Combine(Path.GetTempPath(), "ext_test_us.js")
        File.WriteAllText(js, "window.extTest = 1;")
        Try
            Using u As New UserScriptCreator(js, MainForm.GetMainformHook())
                u.CreateUserScript()
            End Using
            Using nt As New NewTab(Nothing, Nothing, 0)
                ' Single fails if no extension folder, or more than one, is named ext_test_us.
                ' That is the name the test expects CreateUserScript to give the folder, taken
                ' from the script file's name.
                Dim ext As Extension = nt.GetExtensions2(nt).Single(Function(x) x.mypath = "ext_test_us")
                Assert.Equal(Extension.ExtType.UserScript, ext.ExtensionType)
                Assert.False(ext.IsHidden)
                Assert.Equal("window.extTest = 1;", ext.BackgroundScript)
            End Using
        Finally
            File.Delete(js)
            ' The folder is deleted only if it exists, because CreateUserScript may have failed
            ' before creating it.
            If Directory.Exists(ExtFolder & "ext_test_us") Then Directory.Delete(ExtFolder & "ext_test_us", True)
        End Try
    End Sub
End Class
