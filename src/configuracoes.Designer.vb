<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class configuracoes
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblTitulo = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmdOk = New System.Windows.Forms.Button()
        Me.cmdCancelar = New System.Windows.Forms.Button()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtAutor = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtArquivoImportar = New System.Windows.Forms.TextBox()
        Me.cmdProcurar = New System.Windows.Forms.Button()
        Me.cmdImportar = New System.Windows.Forms.Button()
        Me.cmdExportar = New System.Windows.Forms.Button()
        Me.chkWeb = New System.Windows.Forms.CheckBox()
        Me.chkTexto = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtFonte = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtTamanho = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtFonteNote = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtTamanhoNote = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtLinguagem = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtTipo = New System.Windows.Forms.ComboBox()
        Me.chkMinimizarX = New System.Windows.Forms.CheckBox()
        Me.chkMinimizar = New System.Windows.Forms.CheckBox()
        Me.chkInicializar = New System.Windows.Forms.CheckBox()
        Me.chkIniciar = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtExecutavel = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtCompilador = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtObjeto = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'lblTitulo
        '
        Me.lblTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitulo.Size = New System.Drawing.Size(460, 30)
        Me.lblTitulo.Text = "Configurações"
        Me.lblTitulo.Name = "lblTitulo"
        '
        'Panel1
        '
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Size = New System.Drawing.Size(460, 40)
        Me.Panel1.Name = "Panel1"
        '
        'cmdOk
        '
        Me.cmdOk.Location = New System.Drawing.Point(290, 8)
        Me.cmdOk.Size = New System.Drawing.Size(75, 23)
        Me.cmdOk.Text = "Ok"
        Me.cmdOk.Name = "cmdOk"
        Me.Panel1.Controls.Add(Me.cmdOk)
        '
        'cmdCancelar
        '
        Me.cmdCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancelar.Location = New System.Drawing.Point(373, 8)
        Me.cmdCancelar.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancelar.Text = "Cancelar"
        Me.cmdCancelar.Name = "cmdCancelar"
        Me.Panel1.Controls.Add(Me.cmdCancelar)
        '
        'Panel5
        '
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Name = "Panel5"
        '
        'Panel7
        '
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Name = "Panel7"
        '
        'Panel9
        '
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Name = "Panel9"
        '
        'Panel11
        '
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel11.Name = "Panel11"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 13)
        Me.Label1.Text = "Autor"
        Me.Label1.Name = "Label1"
        Me.Panel5.Controls.Add(Me.Label1)
        '
        'txtAutor
        '
        Me.txtAutor.Location = New System.Drawing.Point(170, 10)
        Me.txtAutor.Size = New System.Drawing.Size(250, 20)
        Me.txtAutor.Name = "txtAutor"
        Me.Panel5.Controls.Add(Me.txtAutor)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 13)
        Me.Label2.Text = "Arquivo (.mdb)"
        Me.Label2.Name = "Label2"
        Me.Panel7.Controls.Add(Me.Label2)
        '
        'txtArquivoImportar
        '
        Me.txtArquivoImportar.Location = New System.Drawing.Point(170, 10)
        Me.txtArquivoImportar.Size = New System.Drawing.Size(200, 20)
        Me.txtArquivoImportar.Name = "txtArquivoImportar"
        Me.Panel7.Controls.Add(Me.txtArquivoImportar)
        '
        'cmdProcurar
        '
        Me.cmdProcurar.Location = New System.Drawing.Point(375, 9)
        Me.cmdProcurar.Size = New System.Drawing.Size(30, 22)
        Me.cmdProcurar.Text = "..."
        Me.cmdProcurar.Name = "cmdProcurar"
        Me.Panel7.Controls.Add(Me.cmdProcurar)
        '
        'cmdImportar
        '
        Me.cmdImportar.Location = New System.Drawing.Point(170, 40)
        Me.cmdImportar.Size = New System.Drawing.Size(100, 23)
        Me.cmdImportar.Text = "Importar"
        Me.cmdImportar.Name = "cmdImportar"
        Me.Panel7.Controls.Add(Me.cmdImportar)
        '
        'cmdExportar
        '
        Me.cmdExportar.Location = New System.Drawing.Point(280, 40)
        Me.cmdExportar.Size = New System.Drawing.Size(100, 23)
        Me.cmdExportar.Text = "Exportar..."
        Me.cmdExportar.Name = "cmdExportar"
        Me.Panel7.Controls.Add(Me.cmdExportar)
        '
        'chkWeb
        '
        Me.chkWeb.AutoSize = True
        Me.chkWeb.Location = New System.Drawing.Point(12, 12)
        Me.chkWeb.Text = "Permitir impressão em HTML (com imagens)"
        Me.chkWeb.Name = "chkWeb"
        Me.Panel9.Controls.Add(Me.chkWeb)
        '
        'chkTexto
        '
        Me.chkTexto.AutoSize = True
        Me.chkTexto.Location = New System.Drawing.Point(12, 38)
        Me.chkTexto.Text = "Permitir impressão em texto"
        Me.chkTexto.Name = "chkTexto"
        Me.Panel9.Controls.Add(Me.chkTexto)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 13)
        Me.Label3.Text = "Fonte do código"
        Me.Label3.Name = "Label3"
        Me.Panel11.Controls.Add(Me.Label3)
        '
        'txtFonte
        '
        Me.txtFonte.Location = New System.Drawing.Point(170, 10)
        Me.txtFonte.Size = New System.Drawing.Size(250, 20)
        Me.txtFonte.Name = "txtFonte"
        Me.Panel11.Controls.Add(Me.txtFonte)
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 40)
        Me.Label4.Text = "Tamanho do código"
        Me.Label4.Name = "Label4"
        Me.Panel11.Controls.Add(Me.Label4)
        '
        'txtTamanho
        '
        Me.txtTamanho.Location = New System.Drawing.Point(170, 37)
        Me.txtTamanho.Size = New System.Drawing.Size(250, 20)
        Me.txtTamanho.Name = "txtTamanho"
        Me.Panel11.Controls.Add(Me.txtTamanho)
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 67)
        Me.Label5.Text = "Fonte das anotações"
        Me.Label5.Name = "Label5"
        Me.Panel11.Controls.Add(Me.Label5)
        '
        'txtFonteNote
        '
        Me.txtFonteNote.Location = New System.Drawing.Point(170, 64)
        Me.txtFonteNote.Size = New System.Drawing.Size(250, 20)
        Me.txtFonteNote.Name = "txtFonteNote"
        Me.Panel11.Controls.Add(Me.txtFonteNote)
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 94)
        Me.Label6.Text = "Tamanho das anotações"
        Me.Label6.Name = "Label6"
        Me.Panel11.Controls.Add(Me.Label6)
        '
        'txtTamanhoNote
        '
        Me.txtTamanhoNote.Location = New System.Drawing.Point(170, 91)
        Me.txtTamanhoNote.Size = New System.Drawing.Size(250, 20)
        Me.txtTamanhoNote.Name = "txtTamanhoNote"
        Me.Panel11.Controls.Add(Me.txtTamanhoNote)
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 121)
        Me.Label7.Text = "Linguagem padrão"
        Me.Label7.Name = "Label7"
        Me.Panel11.Controls.Add(Me.Label7)
        '
        'txtLinguagem
        '
        Me.txtLinguagem.Location = New System.Drawing.Point(170, 118)
        Me.txtLinguagem.Size = New System.Drawing.Size(250, 20)
        Me.txtLinguagem.Name = "txtLinguagem"
        Me.txtLinguagem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Panel11.Controls.Add(Me.txtLinguagem)
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 148)
        Me.Label8.Text = "Tipo padrão"
        Me.Label8.Name = "Label8"
        Me.Panel11.Controls.Add(Me.Label8)
        '
        'txtTipo
        '
        Me.txtTipo.Location = New System.Drawing.Point(170, 145)
        Me.txtTipo.Size = New System.Drawing.Size(250, 20)
        Me.txtTipo.Name = "txtTipo"
        Me.txtTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Panel11.Controls.Add(Me.txtTipo)
        '
        'chkMinimizarX
        '
        Me.chkMinimizarX.AutoSize = True
        Me.chkMinimizarX.Location = New System.Drawing.Point(12, 172)
        Me.chkMinimizarX.Text = "Minimizar ao fechar (X)"
        Me.chkMinimizarX.Name = "chkMinimizarX"
        Me.Panel11.Controls.Add(Me.chkMinimizarX)
        '
        'chkMinimizar
        '
        Me.chkMinimizar.AutoSize = True
        Me.chkMinimizar.Location = New System.Drawing.Point(12, 196)
        Me.chkMinimizar.Text = "Ocultar ao minimizar"
        Me.chkMinimizar.Name = "chkMinimizar"
        Me.Panel11.Controls.Add(Me.chkMinimizar)
        '
        'chkInicializar
        '
        Me.chkInicializar.AutoSize = True
        Me.chkInicializar.Location = New System.Drawing.Point(12, 220)
        Me.chkInicializar.Text = "Iniciar maximizado"
        Me.chkInicializar.Name = "chkInicializar"
        Me.Panel11.Controls.Add(Me.chkInicializar)
        '
        'chkIniciar
        '
        Me.chkIniciar.AutoSize = True
        Me.chkIniciar.Location = New System.Drawing.Point(12, 244)
        Me.chkIniciar.Text = "Iniciar junto com o sistema"
        Me.chkIniciar.Name = "chkIniciar"
        Me.Panel11.Controls.Add(Me.chkIniciar)
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 275)
        Me.Label9.Text = "Compilador (executável)"
        Me.Label9.Name = "Label9"
        Me.Panel11.Controls.Add(Me.Label9)
        '
        'txtExecutavel
        '
        Me.txtExecutavel.Location = New System.Drawing.Point(170, 272)
        Me.txtExecutavel.Size = New System.Drawing.Size(250, 20)
        Me.txtExecutavel.Name = "txtExecutavel"
        Me.Panel11.Controls.Add(Me.txtExecutavel)
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 302)
        Me.Label10.Text = "Parâmetro de compilação"
        Me.Label10.Name = "Label10"
        Me.Panel11.Controls.Add(Me.Label10)
        '
        'txtCompilador
        '
        Me.txtCompilador.Location = New System.Drawing.Point(170, 299)
        Me.txtCompilador.Size = New System.Drawing.Size(250, 20)
        Me.txtCompilador.Name = "txtCompilador"
        Me.Panel11.Controls.Add(Me.txtCompilador)
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 329)
        Me.Label11.Text = "Parâmetro do objeto"
        Me.Label11.Name = "Label11"
        Me.Panel11.Controls.Add(Me.Label11)
        '
        'txtObjeto
        '
        Me.txtObjeto.Location = New System.Drawing.Point(170, 326)
        Me.txtObjeto.Size = New System.Drawing.Size(250, 20)
        Me.txtObjeto.Name = "txtObjeto"
        Me.Panel11.Controls.Add(Me.txtObjeto)
        '
        'configuracoes
        '
        Me.AcceptButton = Me.cmdOk
        Me.CancelButton = Me.cmdCancelar
        Me.ClientSize = New System.Drawing.Size(460, 440)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Panel11)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblTitulo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "configuracoes"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Configurações"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblTitulo As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmdOk As System.Windows.Forms.Button
    Friend WithEvents cmdCancelar As System.Windows.Forms.Button
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtAutor As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtArquivoImportar As System.Windows.Forms.TextBox
    Friend WithEvents cmdProcurar As System.Windows.Forms.Button
    Friend WithEvents cmdImportar As System.Windows.Forms.Button
    Friend WithEvents cmdExportar As System.Windows.Forms.Button
    Friend WithEvents chkWeb As System.Windows.Forms.CheckBox
    Friend WithEvents chkTexto As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtFonte As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtTamanho As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtFonteNote As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtTamanhoNote As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtLinguagem As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtTipo As System.Windows.Forms.ComboBox
    Friend WithEvents chkMinimizarX As System.Windows.Forms.CheckBox
    Friend WithEvents chkMinimizar As System.Windows.Forms.CheckBox
    Friend WithEvents chkInicializar As System.Windows.Forms.CheckBox
    Friend WithEvents chkIniciar As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtExecutavel As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtCompilador As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtObjeto As System.Windows.Forms.TextBox

End Class
