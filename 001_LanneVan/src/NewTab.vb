' Declares a Windows Forms user control that holds context-menu items, buttons, a tooltip, a
' background worker and an Awesomium web session provider as designer-managed fields, alongside
' public and private state fields. Apart from Dispose, no logic is declared here; the fields are
' storage that code acting on the control sets and reads. Dispose releases the component container
' before handing off to the base control.
Imports System.Threading
Imports Ionic
Imports Ionic.Zip
Imports LanneVan.MainPage
Imports System.Data.OleDb
Imports System.Security.Permissions
Imports System.Security.Permissions.SecurityPermissionFlag
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Deployment.Application
Imports Awesomium.Windows.Forms
Imports Awesomium.Core
Imports HtmlAgilityPack
Imports Animator
Imports System.Math
Imports System.Drawing.Drawing2D
Imports System.Drawing
Imports System.Drawing.Text
Imports NCalc

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class NewTab
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally ensures MyBase.Dispose still runs when disposing the container throws, so
        ' the base control's own resources are released either way.
        Try
            ' The container is disposed only on explicit disposal (disposing True) and only when
            ' it exists; on a finalizer path the managed components are left untouched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BookmarkThisLinkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DeveloperToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MainSession As Awesomium.Windows.Forms.WebSessionProvider
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents AutoCompleteLB As LanneVan.ACBox
    ''' <summary>
    ''' A BackgroundWorker runs its DoWork handler on a thread-pool thread, so that handler must not
    ''' touch controls directly; results belong in RunWorkerCompleted, which WithEvents lets a
    ''' Handles clause attach to.
    ''' </summary>
    Friend WithEvents WOTAPIGet As System.ComponentModel.BackgroundWorker
    Friend WithEvents allfavs As LanneVan.ExButton
    Friend WithEvents AllFavContext As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ShareThisPageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents share As LanneVan.ExButton
    Friend WithEvents TranslateThisLinkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TranslateSelectionToolStripMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents resize As System.Windows.Forms.PictureBox
    Friend WithEvents takeascreenshot As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' With no initializer here this is Nothing until assigned, and the default string comparer is
    ''' case-sensitive, so keys differing only in letter case are separate entries.
    ''' </summary>
    Public FaviconMap As Dictionary(Of String, Image)
    Public BlockDialogs As Boolean
    Public MemorySize As Integer
    Public starturl As String
    Public extensioncount As Integer


    Public ExtensionsList As List(Of Extension)
    Public MainAPIsInit As Boolean
    ''' <summary>
    ''' Eight JSObject fields are declared here, mirrored by eight JavascriptMethodEventHandler
    ''' fields below that use matching name prefixes.
    ''' </summary>
    Public mainapi1 As JSObject
    Public histapi1 As JSObject
    Public favapi1 As JSObject
    Public devapi1 As JSObject
    Public topsiteapi1 As JSObject
    Public extensionapi1 As JSObject
    Public windowapi1 As JSObject
    Public notiapi1 As JSObject
    Public mainhandler As JavascriptMethodEventHandler
    Public histhandler As JavascriptMethodEventHandler
    Public favhandler As JavascriptMethodEventHandler
    Public devhandler As JavascriptMethodEventHandler
    Public tshandler As JavascriptMethodEventHandler
    Public extensionhandler As JavascriptMethodEventHandler
    Public windowhandler As JavascriptMethodEventHandler
    Public notihandler As JavascriptMethodEventHandler
    Public CopiedFile As String
    ''' <summary>
    ''' Two-level map: the outer key selects an inner dictionary of string key/value pairs, so a
    ''' lookup needs both keys and the inner dictionary must exist before it is written to.
    ''' </summary>
    Public ExtensionStorage As Dictionary(Of String, Dictionary(Of String, String))
    Dim ismousedown As Boolean
    Dim lastsize As Size
    Dim lastpoint As Point
    ''' <summary>
    ''' The links presented on the current page
    ''' </summary>
    ''' <remarks></remarks>
    Public CurrentLinkElements, CurrentLinks, CurrentImageLinks, CurrentCookies As String

    Public LastResourceURL As String
    ''' <summary>
    ''' The last value word returned by GetSecurity()
    ''' </summary>
    ''' <remarks></remarks>
    Public SecurityString, ContentString As String
    Public VisitedCount As Integer
    ''' <summary>
    ''' If the browse deteects a malicious page, it stores the url here and doesn't warn you again until you successfully browse to it.
    ''' </summary>
    ''' <remarks></remarks>
    Public LastWarnedURL As String
    ''' <summary>
    ''' Raising this event when no handler is attached does nothing, and the BrowserDoneEventHandler
    ''' delegate fixes what handlers receive.
    ''' </summary>
    Public Event BrowserDone As BrowserDoneEventHandler
    Public _findingicons, _loadingicons As Image()
    ''' <summary>
    ''' A Byte holds 0 to 255; under Visual Basic's default overflow checking, incrementing past 255
    ''' throws OverflowException, so any counter stored here has to be wrapped or reset first.
    ''' </summary>
    Public _loadingindex As Byte
    Public _timercount As Byte
    Public LastFaviconURL As String

    ''' <summary>
    ''' Gets the link URL from the current context menu (irrelevant if not opened from context menu)
    ''' </summary>
    ''' <remarks></remarks>
    Private cminfo As WebContextMenuInfo
    Private linkurl As String
    Private mediaurl As String
    Private mousepoint As Point
    Private selectedtext As String
    Private mediatype As MediaType
    Private mediastate As MediaState
    ''' <summary>
    ''' Declared As Object, so any member call on it is late-bound and resolved only at run time.
    ''' </summary>
    Private SAPI As Object

    ''' <summary>
    ''' The String lists and the ACItem lists are kept separately, so code filling one kind does not
    ''' update the other.
    ''' </summary>
    Private histitems As List(Of String)
    Private dbitems As List(Of String)
    Private favitems As List(Of String)
    Private searches As List(Of ACItem)
    Private histacs As List(Of ACItem)
    Private favacs As List(Of ACItem)
    Private shist As List(Of String)
    Private dbacs As List(Of ACItem)

End Class
