Partial Class principal
    Inherits System.Windows.Forms.Form

    Friend WithEvents RibbonOrbRecentItem1 As System.Windows.Forms.RibbonOrbRecentItem
    Friend WithEvents RibbonTab2 As System.Windows.Forms.RibbonTab
    Friend WithEvents RibbonOrbMenuItem5 As System.Windows.Forms.RibbonOrbMenuItem
    Friend WithEvents RibbonOrbMenuItem6 As System.Windows.Forms.RibbonOrbMenuItem
    Friend WithEvents RibbonOrbMenuItem7 As System.Windows.Forms.RibbonOrbMenuItem
    Friend WithEvents RibbonOrbMenuItem8 As System.Windows.Forms.RibbonOrbMenuItem
    Friend WithEvents RibbonOrbMenuItem9 As System.Windows.Forms.RibbonOrbMenuItem
    Friend WithEvents Ribbon1 As System.Windows.Forms.Ribbon
    Friend WithEvents RibbonButton2 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton3 As System.Windows.Forms.RibbonButton
    Friend WithEvents PainelInicial As System.Windows.Forms.RibbonTab
    Friend WithEvents RibbonOrbMenuItem10 As System.Windows.Forms.RibbonOrbMenuItem
    Friend WithEvents RibbonOrbMenuItem11 As System.Windows.Forms.RibbonOrbMenuItem
    Friend WithEvents RibbonOrbMenuItem12 As System.Windows.Forms.RibbonOrbMenuItem
    Friend WithEvents RibbonSeparator1 As System.Windows.Forms.RibbonSeparator
    Friend WithEvents RibbonOrbMenuItem13 As System.Windows.Forms.RibbonOrbMenuItem
    Friend WithEvents RibbonButton4 As System.Windows.Forms.RibbonButton
    Friend WithEvents PainelImpressao As System.Windows.Forms.RibbonPanel
    Friend WithEvents ImprimirToolStripMenuItem As System.Windows.Forms.RibbonButton
    Friend WithEvents PainelCategorias As System.Windows.Forms.RibbonPanel
    Friend WithEvents NovaCategoria As System.Windows.Forms.RibbonButton
    Friend WithEvents EditarCategoria As System.Windows.Forms.RibbonButton
    Friend WithEvents ExcluirCategoria As System.Windows.Forms.RibbonButton
    Friend WithEvents PainelCodigos As System.Windows.Forms.RibbonPanel
    Friend WithEvents NovoCodigo As System.Windows.Forms.RibbonButton
    Friend WithEvents EditarCodigo As System.Windows.Forms.RibbonButton
    Friend WithEvents ExcluirCodigo As System.Windows.Forms.RibbonButton
    Friend WithEvents PainelAtualizar As System.Windows.Forms.RibbonPanel
    Friend WithEvents AtualizarToolStripMenuItem As System.Windows.Forms.RibbonButton
    Friend WithEvents PainelDePesquisa As System.Windows.Forms.RibbonTab
    Friend WithEvents PainelPesquisar As System.Windows.Forms.RibbonPanel
    Friend WithEvents RibbonSeparator2 As System.Windows.Forms.RibbonSeparator
    Friend WithEvents cmdMoverPara As System.Windows.Forms.RibbonButton
    Friend WithEvents PainelAnotacoes As System.Windows.Forms.RibbonTab
    Friend WithEvents RibbonPanel1 As System.Windows.Forms.RibbonPanel
    Friend WithEvents RibbonButton14 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonLabel2 As System.Windows.Forms.RibbonLabel
    Friend WithEvents txtProcurarCategoria As System.Windows.Forms.RibbonTextBox
    Friend WithEvents Pesquisar As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonOrbOptionButton1 As System.Windows.Forms.RibbonOrbOptionButton
    Friend WithEvents lblCategoria As System.Windows.Forms.Label
    Friend WithEvents Linguagem As System.Windows.Forms.ColumnHeader
    Friend WithEvents chkTodos As System.Windows.Forms.RibbonCheckBox
    Friend WithEvents TiposImpressao As System.Windows.Forms.RibbonButtonList
    Friend WithEvents cmdHtml As System.Windows.Forms.RibbonButton
    Friend WithEvents cmdTexto As System.Windows.Forms.RibbonButton
    Friend WithEvents MenuCodigoDetalhes As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents EditarCodigoDetalhes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExcluirCodigoDetalhes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MoverCodigoDetalhes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RibbonOrbRecentItem2 As System.Windows.Forms.RibbonOrbRecentItem
    Friend WithEvents RibbonButton5 As System.Windows.Forms.RibbonButton

End Class
