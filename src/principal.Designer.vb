Partial Class principal
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(principal))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblTotalRegistros = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusCaminho = New System.Windows.Forms.ToolStripStatusLabel()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.tvCategorias = New System.Windows.Forms.TreeView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.gbPesquisa = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.txtProcurarCategoria2 = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.txtTipoLinguagem = New System.Windows.Forms.ComboBox()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.wbNote = New System.Windows.Forms.WebBrowser()
        Me.fastCodigo = New FastColoredTextBoxNS.FastColoredTextBox()
        Me.rtbCodigo = New System.Windows.Forms.RichTextBox()
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip()
        Me.StatusWeb = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblTitulo = New System.Windows.Forms.Label()
        Me.rtbNote = New System.Windows.Forms.RichTextBox()
        Me.lvDetalhes = New System.Windows.Forms.ListView()
        Me.Nome = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Tipo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Autor = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Criado = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Alterado = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Linguagem = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.MenuCodigoDetalhes = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.EditarCodigoDetalhes = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExcluirCodigoDetalhes = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MoverCodigoDetalhes = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblCategoria = New System.Windows.Forms.Label()
        Me.MenuCodigo = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.EditarCódigoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExcluirCódigoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuCategoria = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.NovoCodigoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.AlterarCategoriaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExcluirCategoriaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.MenuAplicacao = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.NovaCategoriaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.NovoCodigoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.SairToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.SobreToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColorDlg = New System.Windows.Forms.ColorDialog()
        Me.RibbonUpDown1 = New System.Windows.Forms.RibbonUpDown()
        Me.RibbonTab1 = New System.Windows.Forms.RibbonTab()
        Me.RibbonTab2 = New System.Windows.Forms.RibbonTab()
        Me.RibbonSeparator1 = New System.Windows.Forms.RibbonSeparator()
        Me.PainelInicial = New System.Windows.Forms.RibbonTab()
        Me.PainelCategorias = New System.Windows.Forms.RibbonPanel()
        Me.NovaCategoria = New System.Windows.Forms.RibbonButton()
        Me.EditarCategoria = New System.Windows.Forms.RibbonButton()
        Me.ExcluirCategoria = New System.Windows.Forms.RibbonButton()
        Me.PainelCodigos = New System.Windows.Forms.RibbonPanel()
        Me.NovoCodigo = New System.Windows.Forms.RibbonButton()
        Me.EditarCodigo = New System.Windows.Forms.RibbonButton()
        Me.ExcluirCodigo = New System.Windows.Forms.RibbonButton()
        Me.RibbonSeparator2 = New System.Windows.Forms.RibbonSeparator()
        Me.cmdMoverPara = New System.Windows.Forms.RibbonButton()
        Me.PainelAtualizar = New System.Windows.Forms.RibbonPanel()
        Me.AtualizarToolStripMenuItem = New System.Windows.Forms.RibbonButton()
        Me.PainelImpressao = New System.Windows.Forms.RibbonPanel()
        Me.ImprimirToolStripMenuItem = New System.Windows.Forms.RibbonButton()
        Me.TiposImpressao = New System.Windows.Forms.RibbonButtonList()
        Me.cmdHtml = New System.Windows.Forms.RibbonButton()
        Me.cmdTexto = New System.Windows.Forms.RibbonButton()
        Me.PainelDePesquisa = New System.Windows.Forms.RibbonTab()
        Me.PainelPesquisar = New System.Windows.Forms.RibbonPanel()
        Me.RibbonLabel2 = New System.Windows.Forms.RibbonLabel()
        Me.txtProcurarCategoria = New System.Windows.Forms.RibbonTextBox()
        Me.chkTodos = New System.Windows.Forms.RibbonCheckBox()
        Me.Pesquisar = New System.Windows.Forms.RibbonButton()
        Me.PainelAnotacoes = New System.Windows.Forms.RibbonTab()
        Me.RibbonPanel1 = New System.Windows.Forms.RibbonPanel()
        Me.RibbonButton14 = New System.Windows.Forms.RibbonButton()
        Me.Ribbon1 = New System.Windows.Forms.Ribbon()
        Me.RibbonOrbMenuItem10 = New System.Windows.Forms.RibbonOrbMenuItem()
        Me.RibbonOrbMenuItem11 = New System.Windows.Forms.RibbonOrbMenuItem()
        Me.RibbonOrbMenuItem12 = New System.Windows.Forms.RibbonOrbMenuItem()
        Me.RibbonOrbMenuItem13 = New System.Windows.Forms.RibbonOrbMenuItem()
        Me.RibbonOrbOptionButton1 = New System.Windows.Forms.RibbonOrbOptionButton()
        Me.RibbonOrbRecentItem2 = New System.Windows.Forms.RibbonOrbRecentItem()
        Me.RibbonButton2 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton3 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton4 = New System.Windows.Forms.RibbonButton()
        Me.PainelTreeView = New System.Windows.Forms.RibbonTab()
        Me.RibbonPanel2 = New System.Windows.Forms.RibbonPanel()
        Me.RibbonButtonList1 = New System.Windows.Forms.RibbonButtonList()
        Me.RibbonButton12 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton13 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton1 = New System.Windows.Forms.RibbonButton()
        Me.RibbonOrbMenuItem1 = New System.Windows.Forms.RibbonOrbMenuItem()
        Me.RibbonOrbMenuItem2 = New System.Windows.Forms.RibbonOrbMenuItem()
        Me.RibbonOrbMenuItem3 = New System.Windows.Forms.RibbonOrbMenuItem()
        Me.RibbonOrbMenuItem4 = New System.Windows.Forms.RibbonOrbMenuItem()
        Me.RibbonOrbRecentItem1 = New System.Windows.Forms.RibbonOrbRecentItem()
        Me.RibbonOrbMenuItem5 = New System.Windows.Forms.RibbonOrbMenuItem()
        Me.RibbonOrbMenuItem6 = New System.Windows.Forms.RibbonOrbMenuItem()
        Me.RibbonOrbMenuItem7 = New System.Windows.Forms.RibbonOrbMenuItem()
        Me.RibbonOrbMenuItem8 = New System.Windows.Forms.RibbonOrbMenuItem()
        Me.RibbonOrbMenuItem9 = New System.Windows.Forms.RibbonOrbMenuItem()
        Me.RibbonButton5 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton6 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton7 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton8 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton9 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton10 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton11 = New System.Windows.Forms.RibbonButton()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer()
        Me.tvArquivos = New System.Windows.Forms.TreeView()
        Me.ImageList4 = New System.Windows.Forms.ImageList(Me.components)
        Me.wbOutros = New System.Windows.Forms.WebBrowser()
        Me.FastTexto = New FastColoredTextBoxNS.FastColoredTextBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ImageList3 = New System.Windows.Forms.ImageList(Me.components)
        Me.StatusStrip1.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.gbPesquisa.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.fastCodigo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.MenuCodigoDetalhes.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.MenuCodigo.SuspendLayout()
        Me.MenuCategoria.SuspendLayout()
        Me.MenuAplicacao.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        CType(Me.FastTexto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        'StatusStrip1
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.lblTotalRegistros, Me.Label4, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3, Me.StatusCaminho})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 721)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.StatusStrip1.Size = New System.Drawing.Size(984, 22)
        Me.StatusStrip1.TabIndex = 0
        Me.StatusStrip1.Text = "StatusStrip1"
        'ToolStripStatusLabel1
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(0, 17)
        'lblTotalRegistros
        Me.lblTotalRegistros.Name = "lblTotalRegistros"
        Me.lblTotalRegistros.Size = New System.Drawing.Size(0, 17)
        'Label4
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(42, 17)
        Me.Label4.Text = "Versão"
        'ToolStripStatusLabel2
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(39, 17)
        Me.ToolStripStatusLabel2.Text = "Status"
        'ToolStripStatusLabel3
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(0, 17)
        'StatusCaminho
        Me.StatusCaminho.Name = "StatusCaminho"
        Me.StatusCaminho.Size = New System.Drawing.Size(0, 17)
        'SplitContainer1
        Me.SplitContainer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer1.Name = "SplitContainer1"
        'SplitContainer1.Panel1
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.SplitContainer1.Panel1.Controls.Add(Me.tvCategorias)
        Me.SplitContainer1.Panel1.Controls.Add(Me.gbPesquisa)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel3)
        Me.SplitContainer1.Panel1.Padding = New System.Windows.Forms.Padding(10)
        Me.SplitContainer1.Panel1MinSize = 250
        'SplitContainer1.Panel2
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Panel2MinSize = 400
        Me.SplitContainer1.Size = New System.Drawing.Size(970, 543)
        Me.SplitContainer1.SplitterDistance = 250
        Me.SplitContainer1.SplitterWidth = 5
        Me.SplitContainer1.TabIndex = 3
        'tvCategorias
        Me.tvCategorias.AllowDrop = True
        Me.tvCategorias.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tvCategorias.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvCategorias.FullRowSelect = True
        Me.tvCategorias.HotTracking = True
        Me.tvCategorias.ImageIndex = 1
        Me.tvCategorias.ImageList = Me.ImageList1
        Me.tvCategorias.Location = New System.Drawing.Point(10, 96)
        Me.tvCategorias.Name = "tvCategorias"
        Me.tvCategorias.SelectedImageIndex = 0
        Me.tvCategorias.ShowNodeToolTips = True
        Me.tvCategorias.Size = New System.Drawing.Size(230, 437)
        Me.tvCategorias.StateImageList = Me.ImageList1
        Me.tvCategorias.TabIndex = 0
        'ImageList1
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "folder_open.gif")
        Me.ImageList1.Images.SetKeyName(1, "folder_close.gif")
        Me.ImageList1.Images.SetKeyName(2, "page-white-code-icon.png")
        Me.ImageList1.Images.SetKeyName(3, "settings.png")
        Me.ImageList1.Images.SetKeyName(4, "file-edit-2.png")
        Me.ImageList1.Images.SetKeyName(5, "asp.png")
        Me.ImageList1.Images.SetKeyName(6, "aspnet.png")
        Me.ImageList1.Images.SetKeyName(7, "csharp.png")
        Me.ImageList1.Images.SetKeyName(8, "css.gif")
        Me.ImageList1.Images.SetKeyName(9, "java.gif")
        Me.ImageList1.Images.SetKeyName(10, "javascript.png")
        Me.ImageList1.Images.SetKeyName(11, "pdf.png")
        Me.ImageList1.Images.SetKeyName(12, "php.png")
        Me.ImageList1.Images.SetKeyName(13, "protheus.png")
        Me.ImageList1.Images.SetKeyName(14, "sql.gif")
        Me.ImageList1.Images.SetKeyName(15, "unknown.jpg")
        Me.ImageList1.Images.SetKeyName(16, "vb.png")
        Me.ImageList1.Images.SetKeyName(17, "vbscript.gif")
        Me.ImageList1.Images.SetKeyName(18, "xml.png")
        Me.ImageList1.Images.SetKeyName(19, "classe.png")
        Me.ImageList1.Images.SetKeyName(20, "metodo.png")
        Me.ImageList1.Images.SetKeyName(21, "modulo.png")
        Me.ImageList1.Images.SetKeyName(22, "procedure.gif")
        Me.ImageList1.Images.SetKeyName(23, "parameter.gif")
        Me.ImageList1.Images.SetKeyName(24, "report.png")
        'gbPesquisa
        Me.gbPesquisa.Controls.Add(Me.Button1)
        Me.gbPesquisa.Controls.Add(Me.txtProcurarCategoria2)
        Me.gbPesquisa.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbPesquisa.Location = New System.Drawing.Point(10, 40)
        Me.gbPesquisa.Margin = New System.Windows.Forms.Padding(10)
        Me.gbPesquisa.Name = "gbPesquisa"
        Me.gbPesquisa.Size = New System.Drawing.Size(230, 56)
        Me.gbPesquisa.TabIndex = 1
        Me.gbPesquisa.TabStop = False
        Me.gbPesquisa.Text = "&Procurar:"
        Me.gbPesquisa.Visible = False
        'Button1
        Me.Button1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(160, 18)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(62, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Procurar"
        Me.Button1.UseVisualStyleBackColor = True
        'txtProcurarCategoria2
        Me.txtProcurarCategoria2.AcceptsReturn = True
        Me.txtProcurarCategoria2.AcceptsTab = True
        Me.txtProcurarCategoria2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtProcurarCategoria2.Location = New System.Drawing.Point(7, 20)
        Me.txtProcurarCategoria2.Name = "txtProcurarCategoria2"
        Me.txtProcurarCategoria2.Size = New System.Drawing.Size(147, 20)
        Me.txtProcurarCategoria2.TabIndex = 0
        'Panel3
        Me.Panel3.Controls.Add(Me.txtTipoLinguagem)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(10, 10)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(0, 0, 0, 10)
        Me.Panel3.Size = New System.Drawing.Size(230, 30)
        Me.Panel3.TabIndex = 3
        'txtTipoLinguagem
        Me.txtTipoLinguagem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTipoLinguagem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtTipoLinguagem.FormattingEnabled = True
        Me.txtTipoLinguagem.Location = New System.Drawing.Point(0, 0)
        Me.txtTipoLinguagem.MaxDropDownItems = 16
        Me.txtTipoLinguagem.Name = "txtTipoLinguagem"
        Me.txtTipoLinguagem.Size = New System.Drawing.Size(230, 21)
        Me.txtTipoLinguagem.TabIndex = 2
        'SplitContainer2
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        'SplitContainer2.Panel1
        Me.SplitContainer2.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.SplitContainer2.Panel1.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer2.Panel1.Controls.Add(Me.StatusStrip2)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Panel1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.rtbNote)
        Me.SplitContainer2.Panel1.Margin = New System.Windows.Forms.Padding(3)
        Me.SplitContainer2.Panel1.Padding = New System.Windows.Forms.Padding(10)
        'SplitContainer2.Panel2
        Me.SplitContainer2.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.SplitContainer2.Panel2.Controls.Add(Me.lvDetalhes)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Panel2)
        Me.SplitContainer2.Panel2.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.SplitContainer2.Size = New System.Drawing.Size(715, 543)
        Me.SplitContainer2.SplitterDistance = 417
        Me.SplitContainer2.TabIndex = 0
        'SplitContainer3
        Me.SplitContainer3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(10, 40)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        'SplitContainer3.Panel1
        Me.SplitContainer3.Panel1.Controls.Add(Me.wbNote)
        'SplitContainer3.Panel2
        Me.SplitContainer3.Panel2.Controls.Add(Me.fastCodigo)
        Me.SplitContainer3.Panel2.Controls.Add(Me.rtbCodigo)
        Me.SplitContainer3.Size = New System.Drawing.Size(695, 345)
        Me.SplitContainer3.SplitterDistance = 172
        Me.SplitContainer3.TabIndex = 9
        'wbNote
        Me.wbNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wbNote.Location = New System.Drawing.Point(0, 0)
        Me.wbNote.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbNote.Name = "wbNote"
        Me.wbNote.Size = New System.Drawing.Size(695, 172)
        Me.wbNote.TabIndex = 5
        'fastCodigo
        Me.fastCodigo.AllowSeveralTextStyleDrawing = True
        Me.fastCodigo.AutoCompleteBracketsList = New Char() {Global.Microsoft.VisualBasic.ChrW(40), Global.Microsoft.VisualBasic.ChrW(41), Global.Microsoft.VisualBasic.ChrW(123), Global.Microsoft.VisualBasic.ChrW(125), Global.Microsoft.VisualBasic.ChrW(91), Global.Microsoft.VisualBasic.ChrW(93), Global.Microsoft.VisualBasic.ChrW(34), Global.Microsoft.VisualBasic.ChrW(34), Global.Microsoft.VisualBasic.ChrW(39), Global.Microsoft.VisualBasic.ChrW(39)}
        Me.fastCodigo.AutoScrollMinSize = New System.Drawing.Size(2, 14)
        Me.fastCodigo.BackBrush = Nothing
        Me.fastCodigo.BracketsHighlightStrategy = FastColoredTextBoxNS.BracketsHighlightStrategy.Strategy2
        Me.fastCodigo.CharHeight = 14
        Me.fastCodigo.CharWidth = 8
        Me.fastCodigo.CommentPrefix = "#"
        Me.fastCodigo.CurrentLineColor = System.Drawing.Color.Khaki
        Me.fastCodigo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.fastCodigo.DescriptionFile = ""
        Me.fastCodigo.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.fastCodigo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fastCodigo.IndentBackColor = System.Drawing.Color.Transparent
        Me.fastCodigo.IsReplaceMode = False
        Me.fastCodigo.Language = FastColoredTextBoxNS.Language.SQL
        Me.fastCodigo.LeftBracket = Global.Microsoft.VisualBasic.ChrW(40)
        Me.fastCodigo.LeftBracket2 = Global.Microsoft.VisualBasic.ChrW(123)
        Me.fastCodigo.LineNumberColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.fastCodigo.Location = New System.Drawing.Point(0, 0)
        Me.fastCodigo.Name = "fastCodigo"
        Me.fastCodigo.Paddings = New System.Windows.Forms.Padding(0)
        Me.fastCodigo.ReadOnly = True
        Me.fastCodigo.RightBracket = Global.Microsoft.VisualBasic.ChrW(41)
        Me.fastCodigo.RightBracket2 = Global.Microsoft.VisualBasic.ChrW(125)
        Me.fastCodigo.SelectionColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.fastCodigo.ServiceLinesColor = System.Drawing.Color.Transparent
        Me.fastCodigo.ShowFoldingLines = True
        Me.fastCodigo.Size = New System.Drawing.Size(695, 169)
        Me.fastCodigo.TabIndex = 7
        Me.fastCodigo.Zoom = 100
        'rtbCodigo
        Me.rtbCodigo.Location = New System.Drawing.Point(424, 22)
        Me.rtbCodigo.Name = "rtbCodigo"
        Me.rtbCodigo.Size = New System.Drawing.Size(259, 157)
        Me.rtbCodigo.TabIndex = 8
        Me.rtbCodigo.Text = ""
        'StatusStrip2
        Me.StatusStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusWeb})
        Me.StatusStrip2.Location = New System.Drawing.Point(10, 385)
        Me.StatusStrip2.Name = "StatusStrip2"
        Me.StatusStrip2.Size = New System.Drawing.Size(695, 22)
        Me.StatusStrip2.TabIndex = 6
        Me.StatusStrip2.Text = "StatusStrip2"
        'StatusWeb
        Me.StatusWeb.Name = "StatusWeb"
        Me.StatusWeb.Size = New System.Drawing.Size(128, 17)
        Me.StatusWeb.Text = "CTRL+F para pesquisar"
        'Panel1
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel1.Controls.Add(Me.lblTitulo)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(10, 10)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(695, 30)
        Me.Panel1.TabIndex = 1
        'lblTitulo
        Me.lblTitulo.AutoSize = True
        Me.lblTitulo.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitulo.Location = New System.Drawing.Point(4, 6)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(123, 16)
        Me.lblTitulo.TabIndex = 0
        Me.lblTitulo.Text = "Titulo do Código"
        'rtbNote
        Me.rtbNote.Location = New System.Drawing.Point(314, 58)
        Me.rtbNote.Name = "rtbNote"
        Me.rtbNote.Size = New System.Drawing.Size(19, 22)
        Me.rtbNote.TabIndex = 8
        Me.rtbNote.Text = ""
        'lvDetalhes
        Me.lvDetalhes.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Nome, Me.Tipo, Me.Autor, Me.Criado, Me.Alterado, Me.Linguagem, Me.ID})
        Me.lvDetalhes.ContextMenuStrip = Me.MenuCodigoDetalhes
        Me.lvDetalhes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvDetalhes.FullRowSelect = True
        Me.lvDetalhes.GridLines = True
        Me.lvDetalhes.Location = New System.Drawing.Point(10, 10)
        Me.lvDetalhes.Margin = New System.Windows.Forms.Padding(10)
        Me.lvDetalhes.MultiSelect = False
        Me.lvDetalhes.Name = "lvDetalhes"
        Me.lvDetalhes.ShowItemToolTips = True
        Me.lvDetalhes.Size = New System.Drawing.Size(705, 102)
        Me.lvDetalhes.SmallImageList = Me.ImageList1
        Me.lvDetalhes.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvDetalhes.TabIndex = 2
        Me.lvDetalhes.UseCompatibleStateImageBehavior = False
        Me.lvDetalhes.View = System.Windows.Forms.View.Details
        'Nome
        Me.Nome.Text = "Nome"
        Me.Nome.Width = 268
        'Tipo
        Me.Tipo.Text = "Tipo"
        Me.Tipo.Width = 90
        'Autor
        Me.Autor.Text = "Autor"
        Me.Autor.Width = 128
        'Criado
        Me.Criado.Text = "Criado em"
        Me.Criado.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Criado.Width = 93
        'Alterado
        Me.Alterado.Text = "Alterado em"
        Me.Alterado.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Alterado.Width = 85
        'Linguagem
        Me.Linguagem.Text = "Linguagem"
        Me.Linguagem.Width = 96
        'ID
        Me.ID.Text = "ID"
        Me.ID.Width = 1
        'MenuCodigoDetalhes
        Me.MenuCodigoDetalhes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditarCodigoDetalhes, Me.ExcluirCodigoDetalhes, Me.ToolStripSeparator1, Me.MoverCodigoDetalhes})
        Me.MenuCodigoDetalhes.Name = "MenuCodigo"
        Me.MenuCodigoDetalhes.Size = New System.Drawing.Size(151, 76)
        'EditarCodigoDetalhes
        Me.EditarCodigoDetalhes.Name = "EditarCodigoDetalhes"
        Me.EditarCodigoDetalhes.Size = New System.Drawing.Size(150, 22)
        Me.EditarCodigoDetalhes.Text = "Editar Código"
        'ExcluirCodigoDetalhes
        Me.ExcluirCodigoDetalhes.Name = "ExcluirCodigoDetalhes"
        Me.ExcluirCodigoDetalhes.Size = New System.Drawing.Size(150, 22)
        Me.ExcluirCodigoDetalhes.Text = "Excluir Código"
        'ToolStripSeparator1
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(147, 6)
        'MoverCodigoDetalhes
        Me.MoverCodigoDetalhes.Name = "MoverCodigoDetalhes"
        Me.MoverCodigoDetalhes.Size = New System.Drawing.Size(150, 22)
        Me.MoverCodigoDetalhes.Text = "Mover para"
        'Panel2
        Me.Panel2.Controls.Add(Me.lblCategoria)
        Me.Panel2.Location = New System.Drawing.Point(659, 10)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(70, 110)
        Me.Panel2.TabIndex = 1
        'lblCategoria
        Me.lblCategoria.AutoSize = True
        Me.lblCategoria.Location = New System.Drawing.Point(13, 44)
        Me.lblCategoria.Name = "lblCategoria"
        Me.lblCategoria.Size = New System.Drawing.Size(0, 13)
        Me.lblCategoria.TabIndex = 4
        'MenuCodigo
        Me.MenuCodigo.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditarCódigoToolStripMenuItem, Me.ExcluirCódigoToolStripMenuItem, Me.ToolStripSeparator13, Me.ToolStripMenuItem9})
        Me.MenuCodigo.Name = "MenuCodigo"
        Me.MenuCodigo.Size = New System.Drawing.Size(151, 76)
        'EditarCódigoToolStripMenuItem
        Me.EditarCódigoToolStripMenuItem.Name = "EditarCódigoToolStripMenuItem"
        Me.EditarCódigoToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.EditarCódigoToolStripMenuItem.Text = "Editar Código"
        'ExcluirCódigoToolStripMenuItem
        Me.ExcluirCódigoToolStripMenuItem.Image = Global.BaseDeConhecimento.My.Resources.Resources.file_delete_1
        Me.ExcluirCódigoToolStripMenuItem.Name = "ExcluirCódigoToolStripMenuItem"
        Me.ExcluirCódigoToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.ExcluirCódigoToolStripMenuItem.Text = "Excluir Código"
        'ToolStripSeparator13
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(147, 6)
        'ToolStripMenuItem9
        Me.ToolStripMenuItem9.Image = Global.BaseDeConhecimento.My.Resources.Resources.movetofolder
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(150, 22)
        Me.ToolStripMenuItem9.Text = "Mover para"
        'MenuCategoria
        Me.MenuCategoria.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NovoCodigoToolStripMenuItem, Me.ToolStripSeparator9, Me.AlterarCategoriaToolStripMenuItem, Me.ExcluirCategoriaToolStripMenuItem})
        Me.MenuCategoria.Name = "MenuCategoria"
        Me.MenuCategoria.Size = New System.Drawing.Size(163, 76)
        'NovoCodigoToolStripMenuItem
        Me.NovoCodigoToolStripMenuItem.Image = Global.BaseDeConhecimento.My.Resources.Resources.file_add_1
        Me.NovoCodigoToolStripMenuItem.Name = "NovoCodigoToolStripMenuItem"
        Me.NovoCodigoToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.NovoCodigoToolStripMenuItem.Text = "Novo Código"
        'ToolStripSeparator9
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(159, 6)
        'AlterarCategoriaToolStripMenuItem
        Me.AlterarCategoriaToolStripMenuItem.Image = Global.BaseDeConhecimento.My.Resources.Resources.folder_edit_icon
        Me.AlterarCategoriaToolStripMenuItem.Name = "AlterarCategoriaToolStripMenuItem"
        Me.AlterarCategoriaToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.AlterarCategoriaToolStripMenuItem.Text = "Editar Categoria"
        'ExcluirCategoriaToolStripMenuItem
        Me.ExcluirCategoriaToolStripMenuItem.Image = Global.BaseDeConhecimento.My.Resources.Resources.folder_delete_icon
        Me.ExcluirCategoriaToolStripMenuItem.Name = "ExcluirCategoriaToolStripMenuItem"
        Me.ExcluirCategoriaToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.ExcluirCategoriaToolStripMenuItem.Text = "Excluir Categoria"
        'PrintDialog1
        Me.PrintDialog1.AllowCurrentPage = True
        Me.PrintDialog1.AllowSelection = True
        Me.PrintDialog1.AllowSomePages = True
        Me.PrintDialog1.Document = Me.PrintDocument1
        Me.PrintDialog1.UseEXDialog = True
        'PrintPreviewDialog1
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        'ToolTip1
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        'NotifyIcon1
        Me.NotifyIcon1.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyIcon1.ContextMenuStrip = Me.MenuAplicacao
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Visible = True
        'MenuAplicacao
        Me.MenuAplicacao.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripSeparator4, Me.ToolStripMenuItem6, Me.ToolStripSeparator10, Me.NovaCategoriaToolStripMenuItem, Me.ToolStripMenuItem3, Me.NovoCodigoToolStripMenuItem1, Me.ToolStripMenuItem4, Me.SairToolStripMenuItem1, Me.ToolStripMenuItem5, Me.SobreToolStripMenuItem1})
        Me.MenuAplicacao.Name = "MenuAplicacao"
        Me.MenuAplicacao.Size = New System.Drawing.Size(180, 166)
        'ToolStripMenuItem1
        Me.ToolStripMenuItem1.Image = Global.BaseDeConhecimento.My.Resources.Resources.iconc
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(179, 22)
        Me.ToolStripMenuItem1.Text = "Compilador C"
        'ToolStripSeparator4
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(176, 6)
        'ToolStripMenuItem6
        Me.ToolStripMenuItem6.Image = Global.BaseDeConhecimento.My.Resources.Resources.file_edit
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(179, 22)
        Me.ToolStripMenuItem6.Text = "Bloco de Anotações"
        'ToolStripSeparator10
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(176, 6)
        'NovaCategoriaToolStripMenuItem
        Me.NovaCategoriaToolStripMenuItem.Enabled = False
        Me.NovaCategoriaToolStripMenuItem.Image = Global.BaseDeConhecimento.My.Resources.Resources.folder_add_icon
        Me.NovaCategoriaToolStripMenuItem.Name = "NovaCategoriaToolStripMenuItem"
        Me.NovaCategoriaToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.NovaCategoriaToolStripMenuItem.Text = "Nova Categoria"
        'ToolStripMenuItem3
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(176, 6)
        'NovoCodigoToolStripMenuItem1
        Me.NovoCodigoToolStripMenuItem1.Enabled = False
        Me.NovoCodigoToolStripMenuItem1.Image = Global.BaseDeConhecimento.My.Resources.Resources.file_add_1
        Me.NovoCodigoToolStripMenuItem1.Name = "NovoCodigoToolStripMenuItem1"
        Me.NovoCodigoToolStripMenuItem1.Size = New System.Drawing.Size(179, 22)
        Me.NovoCodigoToolStripMenuItem1.Text = "Novo Código"
        'ToolStripMenuItem4
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(176, 6)
        'SairToolStripMenuItem1
        Me.SairToolStripMenuItem1.Image = Global.BaseDeConhecimento.My.Resources.Resources.final
        Me.SairToolStripMenuItem1.Name = "SairToolStripMenuItem1"
        Me.SairToolStripMenuItem1.Size = New System.Drawing.Size(179, 22)
        Me.SairToolStripMenuItem1.Text = "Sair"
        Me.SairToolStripMenuItem1.Visible = False
        'ToolStripMenuItem5
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(176, 6)
        Me.ToolStripMenuItem5.Visible = False
        'SobreToolStripMenuItem1
        Me.SobreToolStripMenuItem1.Image = Global.BaseDeConhecimento.My.Resources.Resources.Actions_help_about_icon
        Me.SobreToolStripMenuItem1.Name = "SobreToolStripMenuItem1"
        Me.SobreToolStripMenuItem1.Size = New System.Drawing.Size(179, 22)
        Me.SobreToolStripMenuItem1.Text = "Sobre"
        'ColorDlg
        Me.ColorDlg.SolidColorOnly = True
        'RibbonUpDown1
        Me.RibbonUpDown1.TextBoxText = ""
        Me.RibbonUpDown1.TextBoxWidth = 50
        'RibbonTab1
        Me.RibbonTab1.Text = "Início"
        'RibbonTab2
        Me.RibbonTab2.Text = "Início"
        'PainelInicial
        Me.PainelInicial.Panels.Add(Me.PainelCategorias)
        Me.PainelInicial.Panels.Add(Me.PainelCodigos)
        Me.PainelInicial.Panels.Add(Me.PainelAtualizar)
        Me.PainelInicial.Panels.Add(Me.PainelImpressao)
        Me.PainelInicial.Text = "Início"
        'PainelCategorias
        Me.PainelCategorias.ButtonMoreVisible = False
        Me.PainelCategorias.Items.Add(Me.NovaCategoria)
        Me.PainelCategorias.Items.Add(Me.EditarCategoria)
        Me.PainelCategorias.Items.Add(Me.ExcluirCategoria)
        Me.PainelCategorias.Text = "Categorias"
        'NovaCategoria
        Me.NovaCategoria.Image = Global.BaseDeConhecimento.My.Resources.Resources.folder_add_icon
        Me.NovaCategoria.SmallImage = Global.BaseDeConhecimento.My.Resources.Resources.folder_add_icon
        Me.NovaCategoria.Text = "Adicionar"
        'EditarCategoria
        Me.EditarCategoria.Enabled = False
        Me.EditarCategoria.Image = Global.BaseDeConhecimento.My.Resources.Resources.folder_edit_icon
        Me.EditarCategoria.SmallImage = CType(resources.GetObject("EditarCategoria.SmallImage"), System.Drawing.Image)
        Me.EditarCategoria.Text = "Editar"
        'ExcluirCategoria
        Me.ExcluirCategoria.Enabled = False
        Me.ExcluirCategoria.Image = Global.BaseDeConhecimento.My.Resources.Resources.folder_delete_icon
        Me.ExcluirCategoria.SmallImage = CType(resources.GetObject("ExcluirCategoria.SmallImage"), System.Drawing.Image)
        Me.ExcluirCategoria.Text = "Excluir"
        'PainelCodigos
        Me.PainelCodigos.ButtonMoreVisible = False
        Me.PainelCodigos.Items.Add(Me.NovoCodigo)
        Me.PainelCodigos.Items.Add(Me.EditarCodigo)
        Me.PainelCodigos.Items.Add(Me.ExcluirCodigo)
        Me.PainelCodigos.Items.Add(Me.RibbonSeparator2)
        Me.PainelCodigos.Items.Add(Me.cmdMoverPara)
        Me.PainelCodigos.Text = "Códigos Fontes"
        'NovoCodigo
        Me.NovoCodigo.Enabled = False
        Me.NovoCodigo.Image = Global.BaseDeConhecimento.My.Resources.Resources.file_add_1
        Me.NovoCodigo.SmallImage = CType(resources.GetObject("NovoCodigo.SmallImage"), System.Drawing.Image)
        Me.NovoCodigo.Text = "Adicionar"
        'EditarCodigo
        Me.EditarCodigo.Enabled = False
        Me.EditarCodigo.Image = Global.BaseDeConhecimento.My.Resources.Resources.file_edit_2
        Me.EditarCodigo.SmallImage = CType(resources.GetObject("EditarCodigo.SmallImage"), System.Drawing.Image)
        Me.EditarCodigo.Text = "Editar"
        'ExcluirCodigo
        Me.ExcluirCodigo.Enabled = False
        Me.ExcluirCodigo.Image = Global.BaseDeConhecimento.My.Resources.Resources.file_delete_1
        Me.ExcluirCodigo.SmallImage = CType(resources.GetObject("ExcluirCodigo.SmallImage"), System.Drawing.Image)
        Me.ExcluirCodigo.Text = "Excluir"
        'cmdMoverPara
        Me.cmdMoverPara.Enabled = False
        Me.cmdMoverPara.Image = Global.BaseDeConhecimento.My.Resources.Resources.movetofolder
        Me.cmdMoverPara.MinimumSize = New System.Drawing.Size(50, 0)
        Me.cmdMoverPara.SmallImage = Global.BaseDeConhecimento.My.Resources.Resources.movetofolder
        Me.cmdMoverPara.Text = "Mover para..."
        'PainelAtualizar
        Me.PainelAtualizar.ButtonMoreVisible = False
        Me.PainelAtualizar.Items.Add(Me.AtualizarToolStripMenuItem)
        Me.PainelAtualizar.Text = ""
        'AtualizarToolStripMenuItem
        Me.AtualizarToolStripMenuItem.Enabled = False
        Me.AtualizarToolStripMenuItem.Image = Global.BaseDeConhecimento.My.Resources.Resources._48px_Gnome_view_refresh_svg
        Me.AtualizarToolStripMenuItem.SmallImage = CType(resources.GetObject("AtualizarToolStripMenuItem.SmallImage"), System.Drawing.Image)
        Me.AtualizarToolStripMenuItem.Text = "Atualizar"
        'PainelImpressao
        Me.PainelImpressao.ButtonMoreVisible = False
        Me.PainelImpressao.Items.Add(Me.ImprimirToolStripMenuItem)
        Me.PainelImpressao.Items.Add(Me.TiposImpressao)
        Me.PainelImpressao.Text = ""
        'ImprimirToolStripMenuItem
        Me.ImprimirToolStripMenuItem.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Right
        Me.ImprimirToolStripMenuItem.DropDownResizable = True
        Me.ImprimirToolStripMenuItem.Enabled = False
        Me.ImprimirToolStripMenuItem.Image = Global.BaseDeConhecimento.My.Resources.Resources.print_icon
        Me.ImprimirToolStripMenuItem.SmallImage = CType(resources.GetObject("ImprimirToolStripMenuItem.SmallImage"), System.Drawing.Image)
        Me.ImprimirToolStripMenuItem.Text = "Imprimir"
        'TiposImpressao
        Me.TiposImpressao.Buttons.Add(Me.cmdHtml)
        Me.TiposImpressao.Buttons.Add(Me.cmdTexto)
        Me.TiposImpressao.ButtonsSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium
        Me.TiposImpressao.FlowToBottom = True
        Me.TiposImpressao.ItemsSizeInDropwDownMode = New System.Drawing.Size(7, 5)
        Me.TiposImpressao.ItemsWideInLargeMode = 5
        Me.TiposImpressao.ItemsWideInMediumMode = 2
        Me.TiposImpressao.Visible = False
        'cmdHtml
        Me.cmdHtml.Enabled = False
        Me.cmdHtml.Image = CType(resources.GetObject("cmdHtml.Image"), System.Drawing.Image)
        Me.cmdHtml.SmallImage = Global.BaseDeConhecimento.My.Resources.Resources.ico_htm
        Me.cmdHtml.Text = "Formato Html"
        'cmdTexto
        Me.cmdTexto.Enabled = False
        Me.cmdTexto.Image = CType(resources.GetObject("cmdTexto.Image"), System.Drawing.Image)
        Me.cmdTexto.SmallImage = Global.BaseDeConhecimento.My.Resources.Resources.texto
        Me.cmdTexto.Text = "Formato Texto"
        'PainelDePesquisa
        Me.PainelDePesquisa.Panels.Add(Me.PainelPesquisar)
        Me.PainelDePesquisa.Text = "Pesquisar"
        'PainelPesquisar
        Me.PainelPesquisar.ButtonMoreVisible = False
        Me.PainelPesquisar.Items.Add(Me.RibbonLabel2)
        Me.PainelPesquisar.Items.Add(Me.txtProcurarCategoria)
        Me.PainelPesquisar.Items.Add(Me.chkTodos)
        Me.PainelPesquisar.Items.Add(Me.Pesquisar)
        Me.PainelPesquisar.Text = ""
        'RibbonLabel2
        Me.RibbonLabel2.Text = "Pesquisar por:"
        'txtProcurarCategoria
        Me.txtProcurarCategoria.TextBoxText = ""
        Me.txtProcurarCategoria.TextBoxWidth = 192
        'chkTodos
        Me.chkTodos.Text = "Pesquisar em todas as linguagem"
        'Pesquisar
        Me.Pesquisar.Image = Global.BaseDeConhecimento.My.Resources.Resources.icon_search
        Me.Pesquisar.SmallImage = CType(resources.GetObject("Pesquisar.SmallImage"), System.Drawing.Image)
        Me.Pesquisar.Text = "Ok"
        'PainelAnotacoes
        Me.PainelAnotacoes.Panels.Add(Me.RibbonPanel1)
        Me.PainelAnotacoes.Text = "Anotações"
        'RibbonPanel1
        Me.RibbonPanel1.ButtonMoreVisible = False
        Me.RibbonPanel1.Items.Add(Me.RibbonButton14)
        Me.RibbonPanel1.Text = ""
        'RibbonButton14
        Me.RibbonButton14.DropDownArrowSize = New System.Drawing.Size(30, 3)
        Me.RibbonButton14.DropDownResizable = True
        Me.RibbonButton14.Image = Global.BaseDeConhecimento.My.Resources.Resources.file_edit2
        Me.RibbonButton14.SmallImage = CType(resources.GetObject("RibbonButton14.SmallImage"), System.Drawing.Image)
        Me.RibbonButton14.Text = "Bloco de Anotações"
        Me.RibbonButton14.TextAlignment = System.Windows.Forms.RibbonItem.RibbonItemTextAlignment.Center
        Me.RibbonButton14.ToolTip = "Bloco de Anotações"
        'Ribbon1
        Me.Ribbon1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ribbon1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Ribbon1.Location = New System.Drawing.Point(0, 0)
        Me.Ribbon1.Minimized = False
        Me.Ribbon1.Name = "Ribbon1"
        Me.Ribbon1.OrbDropDown.BorderRoundness = 8
        Me.Ribbon1.OrbDropDown.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ribbon1.OrbDropDown.Dock = System.Windows.Forms.DockStyle.Left
        Me.Ribbon1.OrbDropDown.Location = New System.Drawing.Point(0, 0)
        Me.Ribbon1.OrbDropDown.MenuItems.Add(Me.RibbonOrbMenuItem10)
        Me.Ribbon1.OrbDropDown.MenuItems.Add(Me.RibbonOrbMenuItem11)
        Me.Ribbon1.OrbDropDown.MenuItems.Add(Me.RibbonOrbMenuItem12)
        Me.Ribbon1.OrbDropDown.MenuItems.Add(Me.RibbonSeparator1)
        Me.Ribbon1.OrbDropDown.MenuItems.Add(Me.RibbonOrbMenuItem13)
        Me.Ribbon1.OrbDropDown.Name = ""
        Me.Ribbon1.OrbDropDown.OptionItems.Add(Me.RibbonOrbOptionButton1)
        Me.Ribbon1.OrbDropDown.RecentItems.Add(Me.RibbonOrbRecentItem2)
        Me.Ribbon1.OrbDropDown.RecentItemsCaption = ""
        Me.Ribbon1.OrbDropDown.Size = New System.Drawing.Size(527, 251)
        Me.Ribbon1.OrbDropDown.TabIndex = 0
        Me.Ribbon1.OrbImage = Nothing
        Me.Ribbon1.OrbStyle = System.Windows.Forms.RibbonOrbStyle.Office_2010
        Me.Ribbon1.OrbText = "Configurações"
        Me.Ribbon1.QuickAcessToolbar.Items.Add(Me.RibbonButton2)
        Me.Ribbon1.QuickAcessToolbar.Items.Add(Me.RibbonButton3)
        Me.Ribbon1.RibbonTabFont = New Font("Trebuchet MS", 9.0!)
        Me.Ribbon1.Size = New System.Drawing.Size(984, 143)
        Me.Ribbon1.TabIndex = 0
        Me.Ribbon1.Tabs.Add(Me.PainelInicial)
        Me.Ribbon1.Tabs.Add(Me.PainelDePesquisa)
        Me.Ribbon1.Tabs.Add(Me.PainelAnotacoes)
        Me.Ribbon1.Tabs.Add(Me.PainelTreeView)
        Me.Ribbon1.TabsMargin = New System.Windows.Forms.Padding(12, 26, 20, 0)
        Me.Ribbon1.ThemeColor = System.Windows.Forms.RibbonTheme.Black
        'RibbonOrbMenuItem10
        Me.RibbonOrbMenuItem10.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.RibbonOrbMenuItem10.Image = CType(resources.GetObject("RibbonOrbMenuItem10.Image"), System.Drawing.Image)
        Me.RibbonOrbMenuItem10.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Overflow
        Me.RibbonOrbMenuItem10.SmallImage = CType(resources.GetObject("RibbonOrbMenuItem10.SmallImage"), System.Drawing.Image)
        Me.RibbonOrbMenuItem10.Text = "Informações Gerais"
        'RibbonOrbMenuItem11
        Me.RibbonOrbMenuItem11.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.RibbonOrbMenuItem11.Image = CType(resources.GetObject("RibbonOrbMenuItem11.Image"), System.Drawing.Image)
        Me.RibbonOrbMenuItem11.SmallImage = CType(resources.GetObject("RibbonOrbMenuItem11.SmallImage"), System.Drawing.Image)
        Me.RibbonOrbMenuItem11.Text = "Importar / Exportar"
        'RibbonOrbMenuItem12
        Me.RibbonOrbMenuItem12.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.RibbonOrbMenuItem12.Image = CType(resources.GetObject("RibbonOrbMenuItem12.Image"), System.Drawing.Image)
        Me.RibbonOrbMenuItem12.SmallImage = CType(resources.GetObject("RibbonOrbMenuItem12.SmallImage"), System.Drawing.Image)
        Me.RibbonOrbMenuItem12.Text = "Impressão"
        'RibbonOrbMenuItem13
        Me.RibbonOrbMenuItem13.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.RibbonOrbMenuItem13.Image = CType(resources.GetObject("RibbonOrbMenuItem13.Image"), System.Drawing.Image)
        Me.RibbonOrbMenuItem13.SmallImage = CType(resources.GetObject("RibbonOrbMenuItem13.SmallImage"), System.Drawing.Image)
        Me.RibbonOrbMenuItem13.Text = "Opções"
        'RibbonOrbOptionButton1
        Me.RibbonOrbOptionButton1.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.RibbonOrbOptionButton1.Image = Global.BaseDeConhecimento.My.Resources.Resources.sair
        Me.RibbonOrbOptionButton1.SmallImage = Global.BaseDeConhecimento.My.Resources.Resources.sair
        Me.RibbonOrbOptionButton1.Text = "Sair"
        Me.RibbonOrbOptionButton1.ToolTipImage = Global.BaseDeConhecimento.My.Resources.Resources.sair
        'RibbonOrbRecentItem2
        Me.RibbonOrbRecentItem2.Image = CType(resources.GetObject("RibbonOrbRecentItem2.Image"), System.Drawing.Image)
        Me.RibbonOrbRecentItem2.SmallImage = CType(resources.GetObject("RibbonOrbRecentItem2.SmallImage"), System.Drawing.Image)
        Me.RibbonOrbRecentItem2.Text = "RibbonOrbRecentItem2"
        'RibbonButton2
        Me.RibbonButton2.AltKey = "F1"
        Me.RibbonButton2.FlashEnabled = True
        Me.RibbonButton2.FlashImage = Global.BaseDeConhecimento.My.Resources.Resources.Actions_help_about_icon
        Me.RibbonButton2.FlashSmallImage = Global.BaseDeConhecimento.My.Resources.Resources.Actions_help_about_icon
        Me.RibbonButton2.Image = Global.BaseDeConhecimento.My.Resources.Resources.Actions_help_about_icon
        Me.RibbonButton2.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.RibbonButton2.SmallImage = Global.BaseDeConhecimento.My.Resources.Resources.Actions_help_about_icon
        Me.RibbonButton2.Text = "Sobre"
        Me.RibbonButton2.ToolTip = "Sobre"
        'RibbonButton3
        Me.RibbonButton3.DropDownItems.Add(Me.RibbonButton4)
        Me.RibbonButton3.Image = Global.BaseDeConhecimento.My.Resources.Resources.sair
        Me.RibbonButton3.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.RibbonButton3.SmallImage = Global.BaseDeConhecimento.My.Resources.Resources.sair
        Me.RibbonButton3.Text = "Sair"
        Me.RibbonButton3.ToolTip = "Sair"
        'RibbonButton4
        Me.RibbonButton4.Image = CType(resources.GetObject("RibbonButton4.Image"), System.Drawing.Image)
        Me.RibbonButton4.SmallImage = CType(resources.GetObject("RibbonButton4.SmallImage"), System.Drawing.Image)
        Me.RibbonButton4.Text = "RibbonButton4"
        'PainelTreeView
        Me.PainelTreeView.Panels.Add(Me.RibbonPanel2)
        Me.PainelTreeView.Text = "Categorias"
        'RibbonPanel2
        Me.RibbonPanel2.Items.Add(Me.RibbonButtonList1)
        Me.RibbonPanel2.Text = ""
        'RibbonButtonList1
        Me.RibbonButtonList1.Buttons.Add(Me.RibbonButton12)
        Me.RibbonButtonList1.Buttons.Add(Me.RibbonButton13)
        Me.RibbonButtonList1.ButtonsSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium
        Me.RibbonButtonList1.FlowToBottom = False
        Me.RibbonButtonList1.ItemsSizeInDropwDownMode = New System.Drawing.Size(7, 5)
        'RibbonButton12
        Me.RibbonButton12.Image = CType(resources.GetObject("RibbonButton12.Image"), System.Drawing.Image)
        Me.RibbonButton12.SmallImage = Global.BaseDeConhecimento.My.Resources.Resources.expandall
        Me.RibbonButton12.Text = "Expandir todas as categorias"
        'RibbonButton13
        Me.RibbonButton13.Image = CType(resources.GetObject("RibbonButton13.Image"), System.Drawing.Image)
        Me.RibbonButton13.SmallImage = Global.BaseDeConhecimento.My.Resources.Resources.collapseall
        Me.RibbonButton13.Text = "Fechar todas as categorias"
        'RibbonButton1
        Me.RibbonButton1.Image = CType(resources.GetObject("RibbonButton1.Image"), System.Drawing.Image)
        Me.RibbonButton1.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.RibbonButton1.SmallImage = CType(resources.GetObject("RibbonButton1.SmallImage"), System.Drawing.Image)
        Me.RibbonButton1.Text = "RibbonButton1"
        'RibbonOrbMenuItem1
        Me.RibbonOrbMenuItem1.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.RibbonOrbMenuItem1.Image = CType(resources.GetObject("RibbonOrbMenuItem1.Image"), System.Drawing.Image)
        Me.RibbonOrbMenuItem1.SmallImage = CType(resources.GetObject("RibbonOrbMenuItem1.SmallImage"), System.Drawing.Image)
        Me.RibbonOrbMenuItem1.Text = "Informações"
        'RibbonOrbMenuItem2
        Me.RibbonOrbMenuItem2.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.RibbonOrbMenuItem2.Image = CType(resources.GetObject("RibbonOrbMenuItem2.Image"), System.Drawing.Image)
        Me.RibbonOrbMenuItem2.SmallImage = CType(resources.GetObject("RibbonOrbMenuItem2.SmallImage"), System.Drawing.Image)
        Me.RibbonOrbMenuItem2.Text = "Importar / Exportar"
        'RibbonOrbMenuItem3
        Me.RibbonOrbMenuItem3.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.RibbonOrbMenuItem3.Image = CType(resources.GetObject("RibbonOrbMenuItem3.Image"), System.Drawing.Image)
        Me.RibbonOrbMenuItem3.SmallImage = CType(resources.GetObject("RibbonOrbMenuItem3.SmallImage"), System.Drawing.Image)
        Me.RibbonOrbMenuItem3.Text = "Impressão"
        'RibbonOrbMenuItem4
        Me.RibbonOrbMenuItem4.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.RibbonOrbMenuItem4.Image = CType(resources.GetObject("RibbonOrbMenuItem4.Image"), System.Drawing.Image)
        Me.RibbonOrbMenuItem4.SmallImage = CType(resources.GetObject("RibbonOrbMenuItem4.SmallImage"), System.Drawing.Image)
        Me.RibbonOrbMenuItem4.Text = "Geral"
        'RibbonOrbRecentItem1
        Me.RibbonOrbRecentItem1.Image = CType(resources.GetObject("RibbonOrbRecentItem1.Image"), System.Drawing.Image)
        Me.RibbonOrbRecentItem1.SmallImage = CType(resources.GetObject("RibbonOrbRecentItem1.SmallImage"), System.Drawing.Image)
        Me.RibbonOrbRecentItem1.Text = "Informações"
        'RibbonOrbMenuItem5
        Me.RibbonOrbMenuItem5.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.RibbonOrbMenuItem5.Image = CType(resources.GetObject("RibbonOrbMenuItem5.Image"), System.Drawing.Image)
        Me.RibbonOrbMenuItem5.SmallImage = CType(resources.GetObject("RibbonOrbMenuItem5.SmallImage"), System.Drawing.Image)
        Me.RibbonOrbMenuItem5.Text = "Informações Gerais"
        'RibbonOrbMenuItem6
        Me.RibbonOrbMenuItem6.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.RibbonOrbMenuItem6.Image = CType(resources.GetObject("RibbonOrbMenuItem6.Image"), System.Drawing.Image)
        Me.RibbonOrbMenuItem6.SmallImage = CType(resources.GetObject("RibbonOrbMenuItem6.SmallImage"), System.Drawing.Image)
        Me.RibbonOrbMenuItem6.Text = "Impressão"
        'RibbonOrbMenuItem7
        Me.RibbonOrbMenuItem7.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.RibbonOrbMenuItem7.Image = CType(resources.GetObject("RibbonOrbMenuItem7.Image"), System.Drawing.Image)
        Me.RibbonOrbMenuItem7.SmallImage = CType(resources.GetObject("RibbonOrbMenuItem7.SmallImage"), System.Drawing.Image)
        Me.RibbonOrbMenuItem7.Text = "Importar / Exportar"
        'RibbonOrbMenuItem8
        Me.RibbonOrbMenuItem8.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.RibbonOrbMenuItem8.Image = CType(resources.GetObject("RibbonOrbMenuItem8.Image"), System.Drawing.Image)
        Me.RibbonOrbMenuItem8.SmallImage = CType(resources.GetObject("RibbonOrbMenuItem8.SmallImage"), System.Drawing.Image)
        Me.RibbonOrbMenuItem8.Text = "Opções"
        'RibbonOrbMenuItem9
        Me.RibbonOrbMenuItem9.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.RibbonOrbMenuItem9.Image = CType(resources.GetObject("RibbonOrbMenuItem9.Image"), System.Drawing.Image)
        Me.RibbonOrbMenuItem9.SmallImage = CType(resources.GetObject("RibbonOrbMenuItem9.SmallImage"), System.Drawing.Image)
        Me.RibbonOrbMenuItem9.Text = "RibbonOrbMenuItem9"
        'RibbonButton5
        Me.RibbonButton5.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.RibbonButton5.Image = CType(resources.GetObject("RibbonButton5.Image"), System.Drawing.Image)
        Me.RibbonButton5.SmallImage = CType(resources.GetObject("RibbonButton5.SmallImage"), System.Drawing.Image)
        Me.RibbonButton5.Text = "1"
        'RibbonButton6
        Me.RibbonButton6.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.RibbonButton6.Image = CType(resources.GetObject("RibbonButton6.Image"), System.Drawing.Image)
        Me.RibbonButton6.SmallImage = CType(resources.GetObject("RibbonButton6.SmallImage"), System.Drawing.Image)
        Me.RibbonButton6.Text = "2"
        'RibbonButton7
        Me.RibbonButton7.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.RibbonButton7.Image = CType(resources.GetObject("RibbonButton7.Image"), System.Drawing.Image)
        Me.RibbonButton7.SmallImage = CType(resources.GetObject("RibbonButton7.SmallImage"), System.Drawing.Image)
        Me.RibbonButton7.Text = "3"
        'RibbonButton8
        Me.RibbonButton8.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.RibbonButton8.Image = CType(resources.GetObject("RibbonButton8.Image"), System.Drawing.Image)
        Me.RibbonButton8.SmallImage = CType(resources.GetObject("RibbonButton8.SmallImage"), System.Drawing.Image)
        Me.RibbonButton8.Text = "4"
        'RibbonButton9
        Me.RibbonButton9.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.RibbonButton9.Image = CType(resources.GetObject("RibbonButton9.Image"), System.Drawing.Image)
        Me.RibbonButton9.SmallImage = CType(resources.GetObject("RibbonButton9.SmallImage"), System.Drawing.Image)
        Me.RibbonButton9.Text = "5"
        'RibbonButton10
        Me.RibbonButton10.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.RibbonButton10.Image = CType(resources.GetObject("RibbonButton10.Image"), System.Drawing.Image)
        Me.RibbonButton10.SmallImage = Global.BaseDeConhecimento.My.Resources.Resources.atualizar
        Me.RibbonButton10.Text = "6"
        'RibbonButton11
        Me.RibbonButton11.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.RibbonButton11.Image = CType(resources.GetObject("RibbonButton11.Image"), System.Drawing.Image)
        Me.RibbonButton11.SmallImage = Global.BaseDeConhecimento.My.Resources.Resources._100
        Me.RibbonButton11.Text = "7"
        'ImageList2
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "asp.png")
        Me.ImageList2.Images.SetKeyName(1, "aspnet.png")
        Me.ImageList2.Images.SetKeyName(2, "csharp.png")
        Me.ImageList2.Images.SetKeyName(3, "css.gif")
        Me.ImageList2.Images.SetKeyName(4, "java.gif")
        Me.ImageList2.Images.SetKeyName(5, "javascript.png")
        Me.ImageList2.Images.SetKeyName(6, "pdf.png")
        Me.ImageList2.Images.SetKeyName(7, "php.png")
        Me.ImageList2.Images.SetKeyName(8, "protheus.png")
        Me.ImageList2.Images.SetKeyName(9, "sql.gif")
        Me.ImageList2.Images.SetKeyName(10, "unknown.jpg")
        Me.ImageList2.Images.SetKeyName(11, "vb.png")
        Me.ImageList2.Images.SetKeyName(12, "vbscript.gif")
        Me.ImageList2.Images.SetKeyName(13, "xml.png")
        'TabControl1
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.HotTrack = True
        Me.TabControl1.Location = New System.Drawing.Point(0, 143)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(984, 578)
        Me.TabControl1.TabIndex = 4
        'TabPage1
        Me.TabPage1.Controls.Add(Me.SplitContainer1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(976, 549)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Banco de Dados"
        Me.TabPage1.UseVisualStyleBackColor = True
        'TabPage2
        Me.TabPage2.Controls.Add(Me.SplitContainer4)
        Me.TabPage2.Controls.Add(Me.ToolStrip1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(976, 549)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Arquivos Fontes"
        Me.TabPage2.UseVisualStyleBackColor = True
        'SplitContainer4
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.Location = New System.Drawing.Point(3, 28)
        Me.SplitContainer4.Name = "SplitContainer4"
        'SplitContainer4.Panel1
        Me.SplitContainer4.Panel1.Controls.Add(Me.tvArquivos)
        'SplitContainer4.Panel2
        Me.SplitContainer4.Panel2.Controls.Add(Me.wbOutros)
        Me.SplitContainer4.Panel2.Controls.Add(Me.FastTexto)
        Me.SplitContainer4.Size = New System.Drawing.Size(970, 518)
        Me.SplitContainer4.SplitterDistance = 255
        Me.SplitContainer4.TabIndex = 0
        'tvArquivos
        Me.tvArquivos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvArquivos.FullRowSelect = True
        Me.tvArquivos.HotTracking = True
        Me.tvArquivos.ImageIndex = 0
        Me.tvArquivos.ImageList = Me.ImageList4
        Me.tvArquivos.Location = New System.Drawing.Point(0, 0)
        Me.tvArquivos.Name = "tvArquivos"
        Me.tvArquivos.SelectedImageIndex = 0
        Me.tvArquivos.ShowNodeToolTips = True
        Me.tvArquivos.Size = New System.Drawing.Size(255, 518)
        Me.tvArquivos.TabIndex = 0
        'ImageList4
        Me.ImageList4.ImageStream = CType(resources.GetObject("ImageList4.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList4.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList4.Images.SetKeyName(0, "7z.png")
        Me.ImageList4.Images.SetKeyName(1, "asp.png")
        Me.ImageList4.Images.SetKeyName(2, "aspx.png")
        Me.ImageList4.Images.SetKeyName(3, "avi.gif")
        Me.ImageList4.Images.SetKeyName(4, "bmp.png")
        Me.ImageList4.Images.SetKeyName(5, "ch.gif")
        Me.ImageList4.Images.SetKeyName(6, "classe.png")
        Me.ImageList4.Images.SetKeyName(7, "close.png")
        Me.ImageList4.Images.SetKeyName(8, "cs.png")
        Me.ImageList4.Images.SetKeyName(9, "css.gif")
        Me.ImageList4.Images.SetKeyName(10, "doc.gif")
        Me.ImageList4.Images.SetKeyName(11, "docx.gif")
        Me.ImageList4.Images.SetKeyName(12, "eml.gif")
        Me.ImageList4.Images.SetKeyName(13, "gif.png")
        Me.ImageList4.Images.SetKeyName(14, "java.gif")
        Me.ImageList4.Images.SetKeyName(15, "jpg.png")
        Me.ImageList4.Images.SetKeyName(16, "js.png")
        Me.ImageList4.Images.SetKeyName(17, "open.gif")
        Me.ImageList4.Images.SetKeyName(18, "outros.jpg")
        Me.ImageList4.Images.SetKeyName(19, "pdf.png")
        Me.ImageList4.Images.SetKeyName(20, "php.png")
        Me.ImageList4.Images.SetKeyName(21, "png.png")
        Me.ImageList4.Images.SetKeyName(22, "ppt.png")
        Me.ImageList4.Images.SetKeyName(23, "pptx.gif")
        Me.ImageList4.Images.SetKeyName(24, "prw.png")
        Me.ImageList4.Images.SetKeyName(25, "prx.png")
        Me.ImageList4.Images.SetKeyName(26, "rar.gif")
        Me.ImageList4.Images.SetKeyName(27, "rpt.png")
        Me.ImageList4.Images.SetKeyName(28, "sql.gif")
        Me.ImageList4.Images.SetKeyName(29, "txt.gif")
        Me.ImageList4.Images.SetKeyName(30, "vb.png")
        Me.ImageList4.Images.SetKeyName(31, "wmv.gif")
        Me.ImageList4.Images.SetKeyName(32, "xls.png")
        Me.ImageList4.Images.SetKeyName(33, "xlsx.gif")
        Me.ImageList4.Images.SetKeyName(34, "xml.png")
        Me.ImageList4.Images.SetKeyName(35, "zip.gif")
        Me.ImageList4.Images.SetKeyName(36, "cab.gif")
        Me.ImageList4.Images.SetKeyName(37, "csv.gif")
        Me.ImageList4.Images.SetKeyName(38, "htm.gif")
        Me.ImageList4.Images.SetKeyName(39, "html.gif")
        'wbOutros
        Me.wbOutros.Location = New System.Drawing.Point(388, 3)
        Me.wbOutros.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbOutros.Name = "wbOutros"
        Me.wbOutros.Size = New System.Drawing.Size(250, 250)
        Me.wbOutros.TabIndex = 9
        'FastTexto
        Me.FastTexto.AllowSeveralTextStyleDrawing = True
        Me.FastTexto.AutoCompleteBracketsList = New Char() {Global.Microsoft.VisualBasic.ChrW(40), Global.Microsoft.VisualBasic.ChrW(41), Global.Microsoft.VisualBasic.ChrW(123), Global.Microsoft.VisualBasic.ChrW(125), Global.Microsoft.VisualBasic.ChrW(91), Global.Microsoft.VisualBasic.ChrW(93), Global.Microsoft.VisualBasic.ChrW(34), Global.Microsoft.VisualBasic.ChrW(34), Global.Microsoft.VisualBasic.ChrW(39), Global.Microsoft.VisualBasic.ChrW(39)}
        Me.FastTexto.AutoScrollMinSize = New System.Drawing.Size(2, 14)
        Me.FastTexto.BackBrush = Nothing
        Me.FastTexto.BracketsHighlightStrategy = FastColoredTextBoxNS.BracketsHighlightStrategy.Strategy2
        Me.FastTexto.CharHeight = 14
        Me.FastTexto.CharWidth = 8
        Me.FastTexto.CommentPrefix = "#"
        Me.FastTexto.CurrentLineColor = System.Drawing.Color.Khaki
        Me.FastTexto.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.FastTexto.DescriptionFile = ""
        Me.FastTexto.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.FastTexto.IndentBackColor = System.Drawing.Color.Transparent
        Me.FastTexto.IsReplaceMode = False
        Me.FastTexto.Language = FastColoredTextBoxNS.Language.SQL
        Me.FastTexto.LeftBracket = Global.Microsoft.VisualBasic.ChrW(40)
        Me.FastTexto.LeftBracket2 = Global.Microsoft.VisualBasic.ChrW(123)
        Me.FastTexto.LineNumberColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.FastTexto.Location = New System.Drawing.Point(0, 0)
        Me.FastTexto.Name = "FastTexto"
        Me.FastTexto.Paddings = New System.Windows.Forms.Padding(0)
        Me.FastTexto.ReadOnly = True
        Me.FastTexto.RightBracket = Global.Microsoft.VisualBasic.ChrW(41)
        Me.FastTexto.RightBracket2 = Global.Microsoft.VisualBasic.ChrW(125)
        Me.FastTexto.SelectionColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.FastTexto.ServiceLinesColor = System.Drawing.Color.Transparent
        Me.FastTexto.ShowFoldingLines = True
        Me.FastTexto.Size = New System.Drawing.Size(373, 518)
        Me.FastTexto.TabIndex = 8
        Me.FastTexto.Zoom = 100
        'ToolStrip1
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripSeparator2, Me.ToolStripButton3, Me.ToolStripSeparator3, Me.ToolStripButton4})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 3)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(970, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        'ToolStripButton1
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = Global.BaseDeConhecimento.My.Resources.Resources.folder_open
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.Text = "Abrir arquivo"
        'ToolStripButton2
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Enabled = False
        Me.ToolStripButton2.Image = Global.BaseDeConhecimento.My.Resources.Resources.trash
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton2.Text = "Excluir arquivo"
        'ToolStripSeparator2
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        'ToolStripButton3
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = Global.BaseDeConhecimento.My.Resources.Resources.atualizar
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton3.Text = "Atualizar Lista"
        'ToolStripSeparator3
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        'ToolStripButton4
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = Global.BaseDeConhecimento.My.Resources.Resources._100
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton4.Text = "Imprimir arquivo"
        'ImageList3
        Me.ImageList3.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList3.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList3.TransparentColor = System.Drawing.Color.Transparent
        'principal
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 743)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Ribbon1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(1000, 600)
        Me.Name = "principal"
        Me.Text = "Base de Conhecimento"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.gbPesquisa.ResumeLayout(False)
        Me.gbPesquisa.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        CType(Me.fastCodigo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip2.ResumeLayout(False)
        Me.StatusStrip2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.MenuCodigoDetalhes.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.MenuCodigo.ResumeLayout(False)
        Me.MenuCategoria.ResumeLayout(False)
        Me.MenuAplicacao.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer4.ResumeLayout(False)
        CType(Me.FastTexto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
