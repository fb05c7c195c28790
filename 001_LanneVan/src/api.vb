' Declares a delegate type that receives one reply string.
Imports System.Security.Permissions
Imports Microsoft.Win32
Imports Microsoft.VisualBasic
Public Delegate Sub DelegateMessage(ByVal Reply As String)
