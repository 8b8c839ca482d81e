<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMenu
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMenu))
        Me.cmdConfigurar = New System.Windows.Forms.Button
        Me.cmdProdutos = New System.Windows.Forms.Button
        Me.cmdClientes = New System.Windows.Forms.Button
        Me.cmdCertificados = New System.Windows.Forms.Button
        Me.cmdVazio = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Rodape = New System.Windows.Forms.Panel
        Me.cmdAtivar = New System.Windows.Forms.Button
        Me.lblDemonstracao = New System.Windows.Forms.Label
        Me.lblBanco = New System.Windows.Forms.Label
        Me.lblWay2 = New System.Windows.Forms.Label
        Me.lblWay1 = New System.Windows.Forms.Label
        Me.pnCentro = New System.Windows.Forms.Panel
        Me.lblVersaoBanco = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblNomeEmpresa = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.mnuConfigurar = New System.Windows.Forms.Panel
        Me.cmdBancoDeDados = New System.Windows.Forms.Button
        Me.cmdRestaurar = New System.Windows.Forms.Button
        Me.cmdRetornar = New System.Windows.Forms.Button
        Me.cmdCfgCertificado = New System.Windows.Forms.Button
        Me.cmdBackup = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.cmdObservacoes = New System.Windows.Forms.Button
        Me.Crypt = New WindowsControlLibrary11.WayCrypt
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtVersoes = New System.Windows.Forms.TextBox
        Me.cmdAtualizar = New System.Windows.Forms.Button
        Me.Rodape.SuspendLayout()
        Me.pnCentro.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuConfigurar.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdConfigurar
        '
        Me.cmdConfigurar.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdConfigurar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdConfigurar.FlatAppearance.BorderSize = 0
        Me.cmdConfigurar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdConfigurar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdConfigurar.ForeColor = System.Drawing.Color.White
        Me.cmdConfigurar.Location = New System.Drawing.Point(2, 83)
        Me.cmdConfigurar.Name = "cmdConfigurar"
        Me.cmdConfigurar.Size = New System.Drawing.Size(149, 21)
        Me.cmdConfigurar.TabIndex = 0
        Me.cmdConfigurar.Text = "Configuração e Backup"
        Me.cmdConfigurar.UseVisualStyleBackColor = False
        '
        'cmdProdutos
        '
        Me.cmdProdutos.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdProdutos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdProdutos.FlatAppearance.BorderSize = 0
        Me.cmdProdutos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdProdutos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdProdutos.ForeColor = System.Drawing.Color.White
        Me.cmdProdutos.Location = New System.Drawing.Point(313, 83)
        Me.cmdProdutos.Name = "cmdProdutos"
        Me.cmdProdutos.Size = New System.Drawing.Size(66, 21)
        Me.cmdProdutos.TabIndex = 2
        Me.cmdProdutos.Text = "Produtos"
        Me.cmdProdutos.UseVisualStyleBackColor = False
        '
        'cmdClientes
        '
        Me.cmdClientes.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdClientes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdClientes.FlatAppearance.BorderSize = 0
        Me.cmdClientes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdClientes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClientes.ForeColor = System.Drawing.Color.White
        Me.cmdClientes.Location = New System.Drawing.Point(156, 83)
        Me.cmdClientes.Name = "cmdClientes"
        Me.cmdClientes.Size = New System.Drawing.Size(152, 21)
        Me.cmdClientes.TabIndex = 1
        Me.cmdClientes.Text = "Clientes e Fornecedores"
        Me.cmdClientes.UseVisualStyleBackColor = False
        '
        'cmdCertificados
        '
        Me.cmdCertificados.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdCertificados.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdCertificados.FlatAppearance.BorderSize = 0
        Me.cmdCertificados.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdCertificados.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCertificados.ForeColor = System.Drawing.Color.White
        Me.cmdCertificados.Location = New System.Drawing.Point(576, 83)
        Me.cmdCertificados.Name = "cmdCertificados"
        Me.cmdCertificados.Size = New System.Drawing.Size(83, 21)
        Me.cmdCertificados.TabIndex = 4
        Me.cmdCertificados.Text = "Certificados"
        Me.cmdCertificados.UseVisualStyleBackColor = False
        '
        'cmdVazio
        '
        Me.cmdVazio.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdVazio.FlatAppearance.BorderSize = 0
        Me.cmdVazio.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdVazio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdVazio.ForeColor = System.Drawing.Color.White
        Me.cmdVazio.Location = New System.Drawing.Point(734, 83)
        Me.cmdVazio.Name = "cmdVazio"
        Me.cmdVazio.Size = New System.Drawing.Size(54, 21)
        Me.cmdVazio.TabIndex = 7
        Me.cmdVazio.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(108, 67)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 13)
        Me.Label1.TabIndex = 8
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(256, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(0, 13)
        Me.Label2.TabIndex = 9
        '
        'Rodape
        '
        Me.Rodape.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Rodape.BackColor = System.Drawing.Color.Navy
        Me.Rodape.Controls.Add(Me.cmdAtivar)
        Me.Rodape.Controls.Add(Me.lblDemonstracao)
        Me.Rodape.Controls.Add(Me.lblBanco)
        Me.Rodape.Controls.Add(Me.lblWay2)
        Me.Rodape.Controls.Add(Me.lblWay1)
        Me.Rodape.Location = New System.Drawing.Point(0, 523)
        Me.Rodape.Name = "Rodape"
        Me.Rodape.Size = New System.Drawing.Size(787, 41)
        Me.Rodape.TabIndex = 10
        '
        'cmdAtivar
        '
        Me.cmdAtivar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmdAtivar.Location = New System.Drawing.Point(198, 6)
        Me.cmdAtivar.Name = "cmdAtivar"
        Me.cmdAtivar.Size = New System.Drawing.Size(84, 22)
        Me.cmdAtivar.TabIndex = 4
        Me.cmdAtivar.Text = "Ativar"
        Me.cmdAtivar.UseVisualStyleBackColor = True
        Me.cmdAtivar.Visible = False
        '
        'lblDemonstracao
        '
        Me.lblDemonstracao.AutoSize = True
        Me.lblDemonstracao.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblDemonstracao.Location = New System.Drawing.Point(4, 8)
        Me.lblDemonstracao.Name = "lblDemonstracao"
        Me.lblDemonstracao.Size = New System.Drawing.Size(177, 13)
        Me.lblDemonstracao.TabIndex = 3
        Me.lblDemonstracao.Text = "VERSÃO PARA DEMONSTRAÇÃO"
        Me.lblDemonstracao.Visible = False
        '
        'lblBanco
        '
        Me.lblBanco.AutoSize = True
        Me.lblBanco.Location = New System.Drawing.Point(4, 24)
        Me.lblBanco.Name = "lblBanco"
        Me.lblBanco.Size = New System.Drawing.Size(39, 13)
        Me.lblBanco.TabIndex = 2
        Me.lblBanco.Text = "Label8"
        Me.lblBanco.Visible = False
        '
        'lblWay2
        '
        Me.lblWay2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblWay2.AutoSize = True
        Me.lblWay2.BackColor = System.Drawing.Color.Navy
        Me.lblWay2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWay2.ForeColor = System.Drawing.Color.White
        Me.lblWay2.Location = New System.Drawing.Point(362, 22)
        Me.lblWay2.Name = "lblWay2"
        Me.lblWay2.Size = New System.Drawing.Size(148, 14)
        Me.lblWay2.TabIndex = 1
        Me.lblWay2.Text = "Todos os direitos reservados"
        '
        'lblWay1
        '
        Me.lblWay1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblWay1.AutoSize = True
        Me.lblWay1.BackColor = System.Drawing.Color.Navy
        Me.lblWay1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWay1.ForeColor = System.Drawing.Color.White
        Me.lblWay1.Location = New System.Drawing.Point(346, 7)
        Me.lblWay1.Name = "lblWay1"
        Me.lblWay1.Size = New System.Drawing.Size(183, 14)
        Me.lblWay1.TabIndex = 0
        Me.lblWay1.Text = "WelvaBex Tecnologia e Sistemas Ltda."
        '
        'pnCentro
        '
        Me.pnCentro.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.pnCentro.Controls.Add(Me.lblVersaoBanco)
        Me.pnCentro.Controls.Add(Me.Label8)
        Me.pnCentro.Controls.Add(Me.lblNomeEmpresa)
        Me.pnCentro.Controls.Add(Me.Label3)
        Me.pnCentro.Controls.Add(Me.PictureBox2)
        Me.pnCentro.Controls.Add(Me.Label4)
        Me.pnCentro.Location = New System.Drawing.Point(228, 189)
        Me.pnCentro.Name = "pnCentro"
        Me.pnCentro.Size = New System.Drawing.Size(354, 162)
        Me.pnCentro.TabIndex = 11
        '
        'lblVersaoBanco
        '
        Me.lblVersaoBanco.AutoSize = True
        Me.lblVersaoBanco.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersaoBanco.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblVersaoBanco.Location = New System.Drawing.Point(240, 87)
        Me.lblVersaoBanco.Name = "lblVersaoBanco"
        Me.lblVersaoBanco.Size = New System.Drawing.Size(18, 19)
        Me.lblVersaoBanco.TabIndex = 21
        Me.lblVersaoBanco.Text = "2"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(187, 87)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 19)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "D.B."
        '
        'lblNomeEmpresa
        '
        Me.lblNomeEmpresa.BackColor = System.Drawing.Color.Gainsboro
        Me.lblNomeEmpresa.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeEmpresa.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblNomeEmpresa.Location = New System.Drawing.Point(1, 140)
        Me.lblNomeEmpresa.Name = "lblNomeEmpresa"
        Me.lblNomeEmpresa.Size = New System.Drawing.Size(352, 18)
        Me.lblNomeEmpresa.TabIndex = 2
        Me.lblNomeEmpresa.Text = "."
        Me.lblNomeEmpresa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(136, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(207, 19)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Certificados De Qualidade"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(-12, -13)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(171, 166)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 18
        Me.PictureBox2.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(184, 57)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(101, 19)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Versão 1.0.8"
        '
        'mnuConfigurar
        '
        Me.mnuConfigurar.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.mnuConfigurar.Controls.Add(Me.cmdBancoDeDados)
        Me.mnuConfigurar.Controls.Add(Me.cmdRestaurar)
        Me.mnuConfigurar.Controls.Add(Me.cmdRetornar)
        Me.mnuConfigurar.Controls.Add(Me.cmdCfgCertificado)
        Me.mnuConfigurar.Controls.Add(Me.cmdBackup)
        Me.mnuConfigurar.Controls.Add(Me.Label6)
        Me.mnuConfigurar.Controls.Add(Me.Label7)
        Me.mnuConfigurar.Location = New System.Drawing.Point(2, 107)
        Me.mnuConfigurar.Name = "mnuConfigurar"
        Me.mnuConfigurar.Size = New System.Drawing.Size(149, 198)
        Me.mnuConfigurar.TabIndex = 12
        Me.mnuConfigurar.Visible = False
        '
        'cmdBancoDeDados
        '
        Me.cmdBancoDeDados.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdBancoDeDados.FlatAppearance.BorderSize = 0
        Me.cmdBancoDeDados.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdBancoDeDados.ForeColor = System.Drawing.Color.White
        Me.cmdBancoDeDados.Location = New System.Drawing.Point(3, 14)
        Me.cmdBancoDeDados.Name = "cmdBancoDeDados"
        Me.cmdBancoDeDados.Size = New System.Drawing.Size(143, 22)
        Me.cmdBancoDeDados.TabIndex = 6
        Me.cmdBancoDeDados.Text = "Banco de dados"
        Me.cmdBancoDeDados.UseVisualStyleBackColor = True
        '
        'cmdRestaurar
        '
        Me.cmdRestaurar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdRestaurar.FlatAppearance.BorderSize = 0
        Me.cmdRestaurar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdRestaurar.ForeColor = System.Drawing.Color.White
        Me.cmdRestaurar.Location = New System.Drawing.Point(3, 114)
        Me.cmdRestaurar.Name = "cmdRestaurar"
        Me.cmdRestaurar.Size = New System.Drawing.Size(143, 22)
        Me.cmdRestaurar.TabIndex = 9
        Me.cmdRestaurar.Text = "Restauração"
        Me.cmdRestaurar.UseVisualStyleBackColor = True
        '
        'cmdRetornar
        '
        Me.cmdRetornar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdRetornar.FlatAppearance.BorderSize = 0
        Me.cmdRetornar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdRetornar.ForeColor = System.Drawing.Color.White
        Me.cmdRetornar.Location = New System.Drawing.Point(3, 153)
        Me.cmdRetornar.Name = "cmdRetornar"
        Me.cmdRetornar.Size = New System.Drawing.Size(143, 22)
        Me.cmdRetornar.TabIndex = 10
        Me.cmdRetornar.Text = "Retornar"
        Me.cmdRetornar.UseVisualStyleBackColor = True
        '
        'cmdCfgCertificado
        '
        Me.cmdCfgCertificado.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdCfgCertificado.FlatAppearance.BorderSize = 0
        Me.cmdCfgCertificado.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdCfgCertificado.ForeColor = System.Drawing.Color.White
        Me.cmdCfgCertificado.Location = New System.Drawing.Point(3, 46)
        Me.cmdCfgCertificado.Name = "cmdCfgCertificado"
        Me.cmdCfgCertificado.Size = New System.Drawing.Size(143, 22)
        Me.cmdCfgCertificado.TabIndex = 7
        Me.cmdCfgCertificado.Text = "Config. Certificado"
        Me.cmdCfgCertificado.UseVisualStyleBackColor = True
        '
        'cmdBackup
        '
        Me.cmdBackup.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdBackup.FlatAppearance.BorderSize = 0
        Me.cmdBackup.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdBackup.ForeColor = System.Drawing.Color.White
        Me.cmdBackup.Location = New System.Drawing.Point(3, 82)
        Me.cmdBackup.Name = "cmdBackup"
        Me.cmdBackup.Size = New System.Drawing.Size(143, 22)
        Me.cmdBackup.TabIndex = 8
        Me.cmdBackup.Text = "Efetuar o Backup"
        Me.cmdBackup.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Silver
        Me.Label6.Location = New System.Drawing.Point(-2, 62)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(169, 13)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "___________________________"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Silver
        Me.Label7.Location = New System.Drawing.Point(-10, 135)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(169, 13)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "___________________________"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImage = Global.BranoLio.My.Resources.Resources.img1mnu
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.Image = Global.BranoLio.My.Resources.Resources.WelvaBexGif
        Me.PictureBox1.Location = New System.Drawing.Point(0, 1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(745, 100)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'cmdObservacoes
        '
        Me.cmdObservacoes.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdObservacoes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdObservacoes.FlatAppearance.BorderSize = 0
        Me.cmdObservacoes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdObservacoes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdObservacoes.ForeColor = System.Drawing.Color.White
        Me.cmdObservacoes.Location = New System.Drawing.Point(383, 83)
        Me.cmdObservacoes.Name = "cmdObservacoes"
        Me.cmdObservacoes.Size = New System.Drawing.Size(188, 21)
        Me.cmdObservacoes.TabIndex = 3
        Me.cmdObservacoes.Text = "Observações para certificados"
        Me.cmdObservacoes.UseVisualStyleBackColor = False
        '
        'Crypt
        '
        Me.Crypt.Location = New System.Drawing.Point(468, 136)
        Me.Crypt.Name = "Crypt"
        Me.Crypt.Size = New System.Drawing.Size(62, 22)
        Me.Crypt.TabIndex = 15
        Me.Crypt.Visible = False
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(2, 103)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(148, 15)
        Me.Label5.TabIndex = 16
        '
        'txtVersoes
        '
        Me.txtVersoes.Location = New System.Drawing.Point(198, 394)
        Me.txtVersoes.Multiline = True
        Me.txtVersoes.Name = "txtVersoes"
        Me.txtVersoes.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtVersoes.Size = New System.Drawing.Size(404, 113)
        Me.txtVersoes.TabIndex = 17
        Me.txtVersoes.Text = resources.GetString("txtVersoes.Text")
        Me.txtVersoes.Visible = False
        '
        'cmdAtualizar
        '
        Me.cmdAtualizar.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdAtualizar.FlatAppearance.BorderSize = 0
        Me.cmdAtualizar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAtualizar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAtualizar.ForeColor = System.Drawing.Color.White
        Me.cmdAtualizar.Location = New System.Drawing.Point(664, 83)
        Me.cmdAtualizar.Name = "cmdAtualizar"
        Me.cmdAtualizar.Size = New System.Drawing.Size(66, 21)
        Me.cmdAtualizar.TabIndex = 5
        Me.cmdAtualizar.Text = "Atualizar"
        Me.cmdAtualizar.UseVisualStyleBackColor = False
        '
        'frmMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = Global.BranoLio.My.Resources.Resources.fundo
        Me.ClientSize = New System.Drawing.Size(788, 566)
        Me.Controls.Add(Me.cmdAtualizar)
        Me.Controls.Add(Me.txtVersoes)
        Me.Controls.Add(Me.Crypt)
        Me.Controls.Add(Me.cmdObservacoes)
        Me.Controls.Add(Me.pnCentro)
        Me.Controls.Add(Me.mnuConfigurar)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdVazio)
        Me.Controls.Add(Me.cmdCertificados)
        Me.Controls.Add(Me.cmdClientes)
        Me.Controls.Add(Me.cmdProdutos)
        Me.Controls.Add(Me.cmdConfigurar)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Rodape)
        Me.Controls.Add(Me.Label5)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "frmMenu"
        Me.Text = "WelvaBex Certificados - Menu Principal"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Rodape.ResumeLayout(False)
        Me.Rodape.PerformLayout()
        Me.pnCentro.ResumeLayout(False)
        Me.pnCentro.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuConfigurar.ResumeLayout(False)
        Me.mnuConfigurar.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdConfigurar As System.Windows.Forms.Button
    Friend WithEvents cmdProdutos As System.Windows.Forms.Button
    Friend WithEvents cmdClientes As System.Windows.Forms.Button
    Friend WithEvents cmdCertificados As System.Windows.Forms.Button
    Friend WithEvents cmdVazio As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Rodape As System.Windows.Forms.Panel
    Friend WithEvents lblWay2 As System.Windows.Forms.Label
    Friend WithEvents lblWay1 As System.Windows.Forms.Label
    Friend WithEvents pnCentro As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblNomeEmpresa As System.Windows.Forms.Label
    Friend WithEvents mnuConfigurar As System.Windows.Forms.Panel
    Friend WithEvents cmdBackup As System.Windows.Forms.Button
    Friend WithEvents cmdCfgCertificado As System.Windows.Forms.Button
    Friend WithEvents cmdRetornar As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdObservacoes As System.Windows.Forms.Button
    Friend WithEvents Crypt As WindowsControlLibrary11.WayCrypt
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmdRestaurar As System.Windows.Forms.Button
    Friend WithEvents lblBanco As System.Windows.Forms.Label
    Friend WithEvents cmdBancoDeDados As System.Windows.Forms.Button
    Friend WithEvents lblDemonstracao As System.Windows.Forms.Label
    Friend WithEvents txtVersoes As System.Windows.Forms.TextBox
    Friend WithEvents cmdAtivar As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdAtualizar As System.Windows.Forms.Button
    Friend WithEvents lblVersaoBanco As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
End Class
