' Builds and lazily fills the file tree on the main form, picks an icon for each file by its
' extension, and prepares the code editor's highlight styles. load_files_treeview is the entry
' point: it clears tvArquivos, adds a root node for the given folder, hands each top-level folder
' to addSubFolder, which lists one level through loadFolders, and finally lists the root's own
' files with loadFiles. Deeper folders get a single "temp" child, and BeforeExpand swaps it for
' the real contents only when the user opens them. Every node keeps its full path in Tag, which
' later loads read back.
Imports System.Data
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Security.Permissions
Imports System.IO
Imports System.Runtime.InteropServices
Imports FastColoredTextBoxNS

Partial Public Class principal
    Inherits System.Windows.Forms.Form

    Dim BancoDados As String = criarbanco.ValidaBanco()
    ''' <summary>
    ''' The Jet 4.0 OLE DB provider points at the database path returned by criarbanco.ValidaBanco,
    ''' so the path is fixed when the form is created.
    ''' </summary>
    Dim strconn As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + BancoDados
    Dim conect_banco As New OleDbConnection
    Dim ds As New DataSet
    Dim dt As New DataTable

    ''' <summary>
    ''' Fonts and language come from the user's saved program settings under the Opcoes section,
    ''' falling back to the given defaults when nothing is stored.
    ''' </summary>
    Dim NomeFonte As String = GetSetting(Application.ProductName, "Opcoes", "Fonte", "Courier New")
    Dim TamanhoFonte As Integer = GetSetting(Application.ProductName, "Opcoes", "Tamanho", 9)
    Dim NomeFonteNote As String = GetSetting(Application.ProductName, "Opcoes", "FonteNote", "Arial")
    Dim TamanhoFonteNote As Integer = GetSetting(Application.ProductName, "Opcoes", "TamanhoNote", 8)
    Dim NomePrograma As String = My.Application.Info.Title
    Dim VersaoPrograma As String = "v." & Application.ProductVersion
    Dim NomeLinguagem As String = GetSetting(Application.ProductName, "Opcoes", "Linguagem", "")
    Dim lang As String = "PHP"

    ' FastColoredTextBox setup
    Dim BlueStyle As TextStyle = New TextStyle(Brushes.Blue, Nothing, FontStyle.Regular)
    Dim BoldStyle As TextStyle = New TextStyle(Nothing, Nothing, FontStyle.Bold Or FontStyle.Underline)
    Dim GrayStyle As TextStyle = New TextStyle(Brushes.Gray, Nothing, FontStyle.Regular)
    Dim MagentaStyle As TextStyle = New TextStyle(Brushes.Magenta, Nothing, FontStyle.Regular)
    Dim GreenStyle As TextStyle = New TextStyle(Brushes.Green, Nothing, FontStyle.Italic)
    Dim BrownStyle As TextStyle = New TextStyle(Brushes.Brown, Nothing, FontStyle.Italic)
    Dim MaroonStyle As TextStyle = New TextStyle(Brushes.Maroon, Nothing, FontStyle.Regular)
    ''' <summary>
    ''' Alpha 40 of 255 makes this a faint gray marker for repeated words, so the text beneath stays
    ''' readable.
    ''' </summary>
    Dim SameWordsStyle As MarkerStyle = New MarkerStyle(New SolidBrush(Color.FromArgb(40, Color.Gray)))
    Dim icoList As List(Of Integer) = New List(Of Integer)()
    ''' <summary>
    ''' Counts the images AddImages has appended to ImageList3.
    ''' </summary>
    Dim nIndex As Object = 0

    Private Const MAX_PATH As Integer = 260

    ''' <summary>
    ''' Asks the shell for the small icon of the given file, converts it to a bitmap and appends it
    ''' to ImageList3, counting each addition in nIndex.
    ''' </summary>
    Private Sub AddImages(ByVal strFileName As String)

        Dim IcoHandle As IntPtr
        Dim myIcon As System.Drawing.Icon
        Dim myBitmap As System.Drawing.Bitmap
        Dim fi As New SHFILEINFO()

        ' The name strings are filled with null characters to lengths 260 and 80, giving
        ' SHGetFileInfo buffers of those sizes to write into.
        fi.szDisplayName = New String(ControlChars.NullChar, MAX_PATH)
        fi.szTypeName = New String(ControlChars.NullChar, 80)
        ' Gets the handle of the icon
        IcoHandle = SHGetFileInfo(strFileName, 0, fi, Marshal.SizeOf(fi), SHGFI_ICON Or SHGFI_SMALLICON)
        ' Creates the icon from the handle

        myIcon = Icon.FromHandle(fi.hIcon)
        ' Converts the icon to a bitmap
        myBitmap = myIcon.ToBitmap
        ' Adds the bitmap to the imagelist
        ImageList3.Images.Add(myBitmap)
        ' Moves the counter to the next image
        nIndex = nIndex + 1


    End Sub

    Public Sub getIcons(ByVal fnode As TreeNode, ByVal fname As String)

        ' Any runtime error, such as Mid getting a negative length for a name without extension,
        ' is skipped and execution moves to the next statement.
        On Error Resume Next

        Dim extension As String = IO.Path.GetExtension(fname)
        Dim encontrado As Boolean
        encontrado = False
        ' Drops the leading dot: "style.css" gives ".css" and then "css". The match below is
        ' case-sensitive, so callers pass lowercased names.
        extension = Mid(extension, 2, extension.Length - 1)

        ' Keys are lowercased and stripped of their own extension, so "CSS.png" matches "css". The
        ' first matching position becomes the image index, which assumes the tree shows images in
        ' ImageList4's order.
        For index As Integer = 0 To ImageList4.Images.Count - 1
            Dim nomeImagem As String = System.IO.Path.GetFileNameWithoutExtension(ImageList4.Images.Keys(index).ToLower)
            If extension = nomeImagem Then
                fnode.ImageIndex = index
                fnode.SelectedImageIndex = index
                encontrado = True
                Exit For
            End If
        Next

        ' Unmatched extensions fall back to image 18.
        If encontrado = False Then
            fnode.ImageIndex = 18
            fnode.SelectedImageIndex = 18
        End If

    End Sub

    Public Function getFolder(ByVal str As String)

        ' If there is no backslash or slash, LastIndexOfAny returns -1 and the whole string is returned. A
        ' trailing backslash yields an empty name.
        Dim index As Integer = str.LastIndexOfAny({"\"c, "/"c})
        ' Example: "C:\site\css" gives index 7 and returns "css".
        Dim folderName As String = str.Substring(index + 1)
        Return folderName

    End Function

    Public Sub load_files_treeview(ByVal Caminho As String)
        Dim rootstr As String
        Dim dir As String
        Try
            tvArquivos.Nodes.Clear()
            rootstr = Caminho
            ' rootNode must be set before the loop, since addSubFolder attaches every top-level
            ' folder to it.
            rootNode = tvArquivos.Nodes.Add(rootstr)
            rootNode.Tag = rootstr
            rootNode.Text = "Local"
            rootNode.ImageIndex = 7
            rootNode.SelectedImageIndex = 17
            For Each dir In My.Computer.FileSystem.GetDirectories(rootstr)
                addSubFolder(dir)
            Next
            ' Root files are added after all folders, so folders list first.
            loadFiles(rootNode, rootstr)
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub addSubFolder(ByVal dir As String)
        ' DoEvents lets the form repaint and take input while large folders are scanned.
        Application.DoEvents()
        Try
            Dim Folder As String = CStr(getFolder(dir))
            tNode = rootNode.Nodes.Add(Folder)
            tNode.Tag = dir
            tNode.ImageIndex = 7
            tNode.SelectedImageIndex = 17
            loadFolders(tNode, dir)
        Catch exp As System.Exception
            MessageBox.Show(exp.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Public Sub loadFolders(ByVal parentNode As TreeNode, ByVal fPath As String)
        Application.DoEvents()
        Dim dir As String
        Dim folder As String
        Dim childNode As TreeNode
        For Each dir In Directory.GetDirectories(fPath)
            folder = CStr(getFolder(dir))
            childNode = parentNode.Nodes.Add(folder)
            childNode.Tag = dir
            ' One "temp" child gives the folder an expand sign without reading its contents now;
            ' BeforeExpand replaces it later.
            childNode.Nodes.Add("temp")
        Next

        loadFiles(parentNode, fPath)
    End Sub

    Public Sub loadFiles(ByVal fnode As TreeNode, ByVal dir As String)
        Application.DoEvents()
        Dim file As String
        Dim childNode As TreeNode

        For Each file In Directory.GetFiles(dir)
            childNode = fnode.Nodes.Add(file)
            ' Tag keeps the full lowercased path for getIcons and later loads, while Text shows
            ' only the file name.
            childNode.Tag = file.ToLower
            childNode.Text = System.IO.Path.GetFileName(file.ToLower)
            getIcons(childNode, file.ToLower)
        Next
    End Sub

    Private Sub tvArquivos_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs)

        Try
            ' A node whose only child is the placeholder just loses it; any other node, even one
            ' with no children, is cleared and reloaded from the path in Tag, so selecting a
            ' loaded folder refreshes it from disk.
            If tvArquivos.SelectedNode.Nodes.Count = _
          1 And tvArquivos.SelectedNode.Nodes(0).Text = "temp" Then

                tvArquivos.SelectedNode.Nodes.Clear()

            Else
                tvArquivos.SelectedNode.Nodes.Clear()
                loadFolders(tvArquivos.SelectedNode, tvArquivos.SelectedNode.Tag.ToString)
            End If

            ' TreeNode.ToString includes the node text, so a dot there marks a likely file name.
            If tvArquivos.SelectedNode.ToString.Contains(".") = True Then
                getIcons(tvArquivos.SelectedNode, tvArquivos.SelectedNode.Tag)
            End If
        Catch ex As Exception
        End Try

    End Sub


    Private Sub tvArquivos_BeforeExpand(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles tvArquivos.BeforeExpand

        Try
            ' Only a node still holding the placeholder is loaded, so reopening a folder keeps its
            ' children instead of reading the disk again.
            If e.Node.Nodes.Count = 1 Then
                If e.Node.Nodes(0).Text = "temp" Then
                    e.Node.Nodes.Clear()
                    loadFolders(e.Node, e.Node.Tag.ToString)
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' InitStylesPriority runs after InitializeComponent because it uses fastCodigo, which exists
    ''' only afterwards.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitStylesPriority()

    End Sub

    Private Sub InitStylesPriority()
        ' Emptying the buffer first makes the same-words marker the first registered style, ahead
        ' of any style added later.
        fastCodigo.ClearStylesBuffer()
        fastCodigo.AddStyle(SameWordsStyle)
    End Sub
End Class
