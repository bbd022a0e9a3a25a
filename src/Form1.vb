' Declares the designer half of the main form: ToolStrip menu, status-bar, context-menu and
' tray-icon controls declared WithEvents so handlers can bind to them, a Win32 call for changing
' the desktop wallpaper with its flag constants, and fields that hold form state between handlers.
' The constructor builds the controls through InitializeComponent, and Dispose releases the
' designer's component container before the base form tears itself down.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Controls stay Nothing until InitializeComponent runs, so any setup that touches them belongs
    ''' after that call.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base form is disposed even if releasing the container throws.
        Try
            ' When disposing is False the call comes from finalization, so managed components are
            ' left alone; a container that was never created is Nothing and is skipped.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend exposes these controls to other code in the same assembly, and WithEvents lets
    ''' Handles clauses bind to them.
    ''' </summary>
    Friend WithEvents ReRandomizeOrderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AutoPositioningSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThumbnailsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AutoStartTimerOnProgramLoadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StopStartToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MakeCurrentWallpaperToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddWallpaperToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BlankToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PropertiesToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThumbnailsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SortingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RandomToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImageModifiedDateToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FilenameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileSizeToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UnsortedDbOrderToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DecendToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReRandomizeOrderToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PreviewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' contextMenu1 and exitMenuItem use the older ContextMenu and MenuItem classes rather than the
    ''' ToolStrip types used by the other menus.
    ''' </summary>
    Private contextMenu1 As ContextMenu
    ''' <summary>
    ''' Declared WithEvents like the ToolStrip items so its Click event can be handled.
    ''' </summary>
    Friend WithEvents exitMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents notifyIcon1 As System.Windows.Forms.NotifyIcon
    Private components2 As System.ComponentModel.IContainer

    ''' <summary>
    ''' This is the ANSI entry point of SystemParametersInfo, so String arguments are marshalled as
    ''' ANSI text; it returns nonzero on success and zero on failure.
    ''' </summary>
    Private Declare Function SystemParametersInfo Lib "user32" Alias "SystemParametersInfoA" _
        (ByVal uAction As Integer, _
        ByVal uParam As Integer, _
        ByVal lpvParam As String, _
        ByVal fuWinIni As Integer) _
        As Integer

    ''' <summary>
    ''' These flags combine with Or: SPIF_UPDATEINIFILE Or SPIF_SENDWININICHANGE gives 1 Or 2 = 3,
    ''' which saves the setting to the user profile and broadcasts the change to other windows.
    ''' </summary>
    Private Const SPIF_UPDATEINIFILE As Short = &H1
    ''' <summary>
    ''' Passed as uAction to make SystemParametersInfo set the desktop wallpaper from the path in
    ''' lpvParam.
    ''' </summary>
    Private Const SPI_SETDESKWALLPAPER As Short = 20
    Private Const SPIF_SENDWININICHANGE As Short = &H2
    ''' <summary>
    ''' The part of the form repainted when the preview changes: the preview box at 418,32 and the
    ''' space to its right and below, up to Label1, that the outline of a wide picture may reach.
    ''' </summary>
    Public RcDraw As System.Drawing.Rectangle = New System.Drawing.Rectangle(418, 32, 241, 188)
    Public PrevPosition As String
    Public DupCheckResult As Boolean
    Public dragndropfilecnt As Integer
    Public doingdelete As Boolean
    Public mysetnumber As Integer
    Public dragndropaddedcnt As Integer
    Public dragndroprejectedcnt As Integer
    Public TryAlive As Boolean
    ''' <summary>
    ''' Dim at class level makes these fields Private, unlike the Public ones above.
    ''' </summary>
    Dim CancelMissingPaper As Boolean
    Dim FileNoPath As String
    Dim PaperWidth As Long
    Dim ImgPerc As Long
    Dim NewSeq As Integer
    Dim MissingPaperCount As Integer

End Class
