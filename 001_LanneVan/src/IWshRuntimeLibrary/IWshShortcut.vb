Imports LanneVan
Imports System.Reflection
Imports System.Runtime.InteropServices

Namespace Global.IWshRuntimeLibrary
''' <summary>
''' The Guid and DispId values must stay as declared to bind to the Windows Script Host shortcut
''' object. Strings marshal as BSTR. FullName is the default member for late-bound access.
''' </summary>
<ComImport()> 
<DefaultMember("FullName")> 
<Guid("F935DC23-1CF0-11D0-ADB9-00C04FD58A0B")> 
Public Interface IWshShortcut

    ''' Full path of the shortcut file.
    <DispId(0)> 
    ReadOnly Property FullName() As <MarshalAs(UnmanagedType.BStr)> String

    ''' Arguments for the shortcut.
    <DispId(1000)> 
    Property Arguments() As <MarshalAs(UnmanagedType.BStr)> String

    ''' Description for the shortcut.
    <DispId(1001)> 
    Property Description() As <MarshalAs(UnmanagedType.BStr)> String

    ''' File name of a custom icon to use the shortcut with.
    <DispId(1003)> 
    Property IconLocation() As <MarshalAs(UnmanagedType.BStr)> String

    ''' Full path to the program that is to be launched with this shortcut.
    <DispId(1005)> 
    Property TargetPath() As <MarshalAs(UnmanagedType.BStr)> String

    ''' Window style that will be applied to the program when it is first run.
    <DispId(1006)> 
    Property WindowStyle() As Integer

    ''' Program's working directory.
    <DispId(1007)> 
    Property WorkingDirectory() As <MarshalAs(UnmanagedType.BStr)> String

    ''' Saves the shortcut.
    <DispId(2001)> 
    Sub Save()
End Interface

End Namespace
