' Declares the designer-side half of a Windows Forms form: its controls, form-level state and two
' shell32 entry points. The controls include ribbon buttons, panels, two FastColoredTextBox
' editors, rich text boxes, a tree view, a web browser and status labels. Alongside them sit an
' OleDb connection and adapter, a DataRow, an SQL string, a flag, a PrintDocument and TreeNode
' slots. Dispose releases the designer's component container and then hands off to the base form.
Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports FastColoredTextBoxNS
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class principal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Container that designer-created components are added to. It stays Nothing when none were
    ''' added, which is why Dispose checks it before calling into it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring controls WithEvents lets Handles clauses attach handlers to them, and assigning a
    ''' new control to the field moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents RibbonButton6 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton7 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton8 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton9 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton10 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton11 As System.Windows.Forms.RibbonButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents fastCodigo As FastColoredTextBoxNS.FastColoredTextBox
    Friend WithEvents rtbNote As System.Windows.Forms.RichTextBox
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents rtbCodigo As System.Windows.Forms.RichTextBox
    Friend WithEvents PainelTreeView As System.Windows.Forms.RibbonTab
    Friend WithEvents RibbonPanel2 As System.Windows.Forms.RibbonPanel
    Friend WithEvents RibbonButtonList1 As System.Windows.Forms.RibbonButtonList
    Friend WithEvents RibbonButton12 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton13 As System.Windows.Forms.RibbonButton
    Friend WithEvents Label4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents FastTexto As FastColoredTextBoxNS.FastColoredTextBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusCaminho As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ImageList3 As System.Windows.Forms.ImageList
    Friend WithEvents tvArquivos As System.Windows.Forms.TreeView
    Friend WithEvents ImageList4 As System.Windows.Forms.ImageList
    Friend WithEvents wbOutros As System.Windows.Forms.WebBrowser
    Friend WithEvents lblTotalRegistros As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator

    ''' <summary>
    ''' The connection and adapter are declared without being created, so both are Nothing until
    ''' assigned.
    ''' </summary>
    Dim conn As OleDbConnection
    Dim da As OleDbDataAdapter

    Dim dr As DataRow
    Dim sql As String

    ''' <summary>
    ''' A Boolean field starts as False until code sets it.
    ''' </summary>
    Dim emExecucao As Boolean

    ' ============================================= Imprimindo
    Private WithEvents m_PrintDocument As PrintDocument



    ''' <summary>
    ''' All three node references start as Nothing; nothing here creates them.
    ''' </summary>
    Dim rootNode As TreeNode
    Dim tNode As TreeNode
    Dim tempNode As TreeNode

    ''' <summary>
    ''' These flags are combined with Or into the uFlags argument of SHGetFileInfo. For example, 256
    ''' Or 1 = 257 asks for the small icon, while 256 Or 0 = 256 asks for the large one.
    ''' </summary>
    Const SHGFI_ICON As Integer = 256
    Const SHGFI_SMALLICON As Integer = 1
    Const SHGFI_LARGEICON As Integer = 0

    ''' <summary>
    ''' A Declare without Auto or Unicode marshals strings as ANSI, which matches the ShellExecuteA
    ''' entry point. In Win32, a returned value above 32 means the launch succeeded.
    ''' </summary>
    Public Declare Function ShellEx Lib "SHELL32.DLL" Alias "ShellExecuteA" (ByVal hwnd As IntPtr, ByVal lpszOp As String, ByVal lpszFile As String, ByVal lpszParams As String, ByVal LpszDir As String, ByVal FsShowCmd As Integer) As IntPtr

    ''' <summary>
    ''' Auto lets the runtime choose the entry point and string encoding for the platform. The
    ''' structure passed ByRef is filled in by the call, and cbFileInfo is expected to give its size
    ''' in bytes.
    ''' </summary>
    Private Declare Auto Function SHGetFileInfo Lib "shell32.dll" (ByVal pszPath As String, ByVal dwFileAttributes As Integer, ByRef psfi As SHFILEINFO, ByVal cbFileInfo As Integer, ByVal uFlags As Integer) As IntPtr

    ''' <summary>
    ''' The debugger steps over this method instead of stopping inside it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally guarantees the base form is disposed even if disposing the components throws.
        Try
            ' disposing is False on the finalizer path, and components are only touched when it is
            ' True.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
