<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmClientes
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmClientes))
        Me.cmdNovo = New System.Windows.Forms.Button
        Me.cmdAlterar = New System.Windows.Forms.Button
        Me.cmdExcluir = New System.Windows.Forms.Button
        Me.cmdListagem = New System.Windows.Forms.Button
        Me.cmdGravar = New System.Windows.Forms.Button
        Me.cmdDesfazer = New System.Windows.Forms.Button
        Me.cmdPrimeiro = New System.Windows.Forms.Button
        Me.cmdUltimo = New System.Windows.Forms.Button
        Me.cmdProximo = New System.Windows.Forms.Button
        Me.cmdAnterior = New System.Windows.Forms.Button
        Me.panel1 = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.Prev = New WindowsControlLibrary1.WayPreview
        Me.Busca = New DalteTia.GaltaDex
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblDivisor = New System.Windows.Forms.Label
        Me.pnDados = New System.Windows.Forms.Panel
        Me.Web = New System.Windows.Forms.WebBrowser
        Me.cmdEmail = New System.Windows.Forms.Button
        Me.txtObservacoes = New BelneRex.WayText
        Me.Label20 = New System.Windows.Forms.Label
        Me.pnAtuacao = New System.Windows.Forms.GroupBox
        Me.chkFornecedor = New System.Windows.Forms.CheckBox
        Me.chkCliente = New System.Windows.Forms.CheckBox
        Me.txtSite = New BelneRex.WayText
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtEmail = New BelneRex.WayText
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtFax = New BelneRex.WayText
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtContato = New BelneRex.WayText
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtTelefone = New BelneRex.WayText
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtEstado = New BelneRex.WayText
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtCidade = New BelneRex.WayText
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtBairro = New BelneRex.WayText
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtComplemento = New BelneRex.WayText
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtNumero = New BelneRex.WayText
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtLogradouro = New BelneRex.WayText
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtTipoLog = New BelneRex.WayText
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtCep = New BelneRex.WayText
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtInscricao = New BelneRex.WayText
        Me.lblInscricao = New System.Windows.Forms.Label
        Me.txtCNPJ = New BelneRex.WayText
        Me.lblCNPJ = New System.Windows.Forms.Label
        Me.txtFantasia = New BelneRex.WayText
        Me.lblFantasia = New System.Windows.Forms.Label
        Me.optFisica = New System.Windows.Forms.RadioButton
        Me.optJuridica = New System.Windows.Forms.RadioButton
        Me.txtNome = New BelneRex.WayText
        Me.lblNome = New System.Windows.Forms.Label
        Me.txtCodigo = New BelneRex.WayText
        Me.Label3 = New System.Windows.Forms.Label
        Me.panel1.SuspendLayout()
        Me.pnDados.SuspendLayout()
        Me.pnAtuacao.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdNovo
        '
        Me.cmdNovo.BackColor = System.Drawing.Color.Transparent
        Me.cmdNovo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdNovo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdNovo.Location = New System.Drawing.Point(3, 56)
        Me.cmdNovo.Name = "cmdNovo"
        Me.cmdNovo.Size = New System.Drawing.Size(66, 23)
        Me.cmdNovo.TabIndex = 5
        Me.cmdNovo.Text = "&Novo"
        Me.cmdNovo.UseVisualStyleBackColor = False
        '
        'cmdAlterar
        '
        Me.cmdAlterar.BackColor = System.Drawing.Color.Transparent
        Me.cmdAlterar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdAlterar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAlterar.Location = New System.Drawing.Point(73, 56)
        Me.cmdAlterar.Name = "cmdAlterar"
        Me.cmdAlterar.Size = New System.Drawing.Size(66, 23)
        Me.cmdAlterar.TabIndex = 6
        Me.cmdAlterar.Text = "&Alterar"
        Me.cmdAlterar.UseVisualStyleBackColor = False
        '
        'cmdExcluir
        '
        Me.cmdExcluir.BackColor = System.Drawing.Color.Transparent
        Me.cmdExcluir.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdExcluir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdExcluir.Location = New System.Drawing.Point(143, 56)
        Me.cmdExcluir.Name = "cmdExcluir"
        Me.cmdExcluir.Size = New System.Drawing.Size(66, 23)
        Me.cmdExcluir.TabIndex = 7
        Me.cmdExcluir.Text = "&Excluir"
        Me.cmdExcluir.UseVisualStyleBackColor = False
        '
        'cmdListagem
        '
        Me.cmdListagem.BackColor = System.Drawing.Color.Transparent
        Me.cmdListagem.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdListagem.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdListagem.Location = New System.Drawing.Point(213, 56)
        Me.cmdListagem.Name = "cmdListagem"
        Me.cmdListagem.Size = New System.Drawing.Size(66, 23)
        Me.cmdListagem.TabIndex = 8
        Me.cmdListagem.Text = "&Listagem"
        Me.cmdListagem.UseVisualStyleBackColor = False
        '
        'cmdGravar
        '
        Me.cmdGravar.BackColor = System.Drawing.Color.Transparent
        Me.cmdGravar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdGravar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdGravar.Location = New System.Drawing.Point(230, 56)
        Me.cmdGravar.Name = "cmdGravar"
        Me.cmdGravar.Size = New System.Drawing.Size(66, 23)
        Me.cmdGravar.TabIndex = 32
        Me.cmdGravar.Text = "&Gravar"
        Me.cmdGravar.UseVisualStyleBackColor = False
        Me.cmdGravar.Visible = False
        '
        'cmdDesfazer
        '
        Me.cmdDesfazer.BackColor = System.Drawing.Color.Transparent
        Me.cmdDesfazer.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdDesfazer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdDesfazer.Location = New System.Drawing.Point(301, 56)
        Me.cmdDesfazer.Name = "cmdDesfazer"
        Me.cmdDesfazer.Size = New System.Drawing.Size(66, 23)
        Me.cmdDesfazer.TabIndex = 33
        Me.cmdDesfazer.Text = "&Desfazer"
        Me.cmdDesfazer.UseVisualStyleBackColor = False
        Me.cmdDesfazer.Visible = False
        '
        'cmdPrimeiro
        '
        Me.cmdPrimeiro.BackColor = System.Drawing.Color.Gainsboro
        Me.cmdPrimeiro.BackgroundImage = CType(resources.GetObject("cmdPrimeiro.BackgroundImage"), System.Drawing.Image)
        Me.cmdPrimeiro.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdPrimeiro.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdPrimeiro.FlatAppearance.BorderSize = 0
        Me.cmdPrimeiro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPrimeiro.ImageKey = "(none)"
        Me.cmdPrimeiro.Location = New System.Drawing.Point(481, 54)
        Me.cmdPrimeiro.Name = "cmdPrimeiro"
        Me.cmdPrimeiro.Size = New System.Drawing.Size(26, 25)
        Me.cmdPrimeiro.TabIndex = 1
        Me.cmdPrimeiro.UseVisualStyleBackColor = False
        '
        'cmdUltimo
        '
        Me.cmdUltimo.BackColor = System.Drawing.Color.Gainsboro
        Me.cmdUltimo.BackgroundImage = CType(resources.GetObject("cmdUltimo.BackgroundImage"), System.Drawing.Image)
        Me.cmdUltimo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdUltimo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdUltimo.FlatAppearance.BorderSize = 0
        Me.cmdUltimo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdUltimo.ImageKey = "(none)"
        Me.cmdUltimo.Location = New System.Drawing.Point(565, 54)
        Me.cmdUltimo.Name = "cmdUltimo"
        Me.cmdUltimo.Size = New System.Drawing.Size(25, 25)
        Me.cmdUltimo.TabIndex = 4
        Me.cmdUltimo.UseVisualStyleBackColor = False
        '
        'cmdProximo
        '
        Me.cmdProximo.BackColor = System.Drawing.Color.Gainsboro
        Me.cmdProximo.BackgroundImage = CType(resources.GetObject("cmdProximo.BackgroundImage"), System.Drawing.Image)
        Me.cmdProximo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdProximo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdProximo.FlatAppearance.BorderSize = 0
        Me.cmdProximo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdProximo.ImageKey = "(none)"
        Me.cmdProximo.Location = New System.Drawing.Point(537, 54)
        Me.cmdProximo.Name = "cmdProximo"
        Me.cmdProximo.Size = New System.Drawing.Size(26, 25)
        Me.cmdProximo.TabIndex = 3
        Me.cmdProximo.UseVisualStyleBackColor = False
        '
        'cmdAnterior
        '
        Me.cmdAnterior.BackColor = System.Drawing.Color.Gainsboro
        Me.cmdAnterior.BackgroundImage = CType(resources.GetObject("cmdAnterior.BackgroundImage"), System.Drawing.Image)
        Me.cmdAnterior.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdAnterior.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdAnterior.FlatAppearance.BorderSize = 0
        Me.cmdAnterior.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAnterior.ImageKey = "(none)"
        Me.cmdAnterior.Location = New System.Drawing.Point(509, 54)
        Me.cmdAnterior.Name = "cmdAnterior"
        Me.cmdAnterior.Size = New System.Drawing.Size(26, 25)
        Me.cmdAnterior.TabIndex = 2
        Me.cmdAnterior.UseVisualStyleBackColor = False
        '
        'panel1
        '
        Me.panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panel1.BackColor = System.Drawing.Color.White
        Me.panel1.BackgroundImage = My.Resources.Resources.img1mnu
        Me.panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.panel1.Controls.Add(Me.Label5)
        Me.panel1.Controls.Add(Me.cmdNovo)
        Me.panel1.Controls.Add(Me.cmdUltimo)
        Me.panel1.Controls.Add(Me.cmdProximo)
        Me.panel1.Controls.Add(Me.cmdAlterar)
        Me.panel1.Controls.Add(Me.cmdAnterior)
        Me.panel1.Controls.Add(Me.cmdExcluir)
        Me.panel1.Controls.Add(Me.cmdListagem)
        Me.panel1.Controls.Add(Me.cmdPrimeiro)
        Me.panel1.Controls.Add(Me.cmdGravar)
        Me.panel1.Controls.Add(Me.cmdDesfazer)
        Me.panel1.Controls.Add(Me.Prev)
        Me.panel1.Controls.Add(Me.Busca)
        Me.panel1.Controls.Add(Me.Label2)
        Me.panel1.Controls.Add(Me.Label1)
        Me.panel1.Controls.Add(Me.lblDivisor)
        Me.panel1.Location = New System.Drawing.Point(-1, 0)
        Me.panel1.Name = "panel1"
        Me.panel1.Size = New System.Drawing.Size(626, 80)
        Me.panel1.TabIndex = 19
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(76, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 14)
        Me.Label5.TabIndex = 45
        Me.Label5.Text = "Localizar"
        '
        'Prev
        '
        Me.Prev.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Prev.BackgroundImage = CType(resources.GetObject("Prev.BackgroundImage"), System.Drawing.Image)
        Me.Prev.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Prev.DiretoImpressora = False
        Me.Prev.Location = New System.Drawing.Point(490, 38)
        Me.Prev.Name = "Prev"
        Me.Prev.Orientacao = WindowsControlLibrary1.WayPreview.TipoOrientacao.Retrato
        Me.Prev.Size = New System.Drawing.Size(35, 29)
        Me.Prev.TabIndex = 40
        Me.Prev.Visible = False
        Me.Prev.Zoom = 100
        '
        'Busca
        '
        Me.Busca.Descricao = ""
        Me.Busca.ID = ""
        Me.Busca.Location = New System.Drawing.Point(128, 21)
        Me.Busca.Name = "Busca"
        Me.Busca.Way_ReadOnly = False
        Me.Busca.Size = New System.Drawing.Size(337, 20)
        Me.Busca.TabIndex = 0
        Me.Busca.TipoConexao = DalteTia.GaltaDex.TipoBancoDados.FireBird
        Me.Busca.Way_AlturaBrowse = CType(0, Single)
        Me.Busca.Way_ApresentarBrowse = True
        Me.Busca.Way_ApresentarID = True
        Me.Busca.Way_ColDescricao = 1
        Me.Busca.Way_ColId = 0
        Me.Busca.Way_IdCharCasing = DalteTia.GaltaDex.CharCase.Normal
        Me.Busca.Way_LarguraBrowse = CType(600, Single)
        Me.Busca.Way_LarguraID = CType(64, Single)
        Me.Busca.Way_NomeDescricao = "Nome_Fantasia"
        Me.Busca.Way_NomeID = "Id_Pessoa"
        Me.Busca.Way_SoNumeros = True
        Me.Busca.Way_SQLBuscarDescricao = "Select Id_Pessoa,  Fantasia as Nome_Fantasia, Nome from Pessoas where upper(Fant" & _
            "asia) like  upper('#DESCRICAO%') order by Fantasia"
        Me.Busca.Way_SQLBuscarID = "Select Id_Pessoa,  Fantasia as Nome_Fantasia, Nome from Pessoas where Id_Pessoa = #ID"
        Me.Busca.Way_StringConexao = ""
        Me.Busca.Way_TxtCharCasing = DalteTia.GaltaDex.CharCase.Upper
        Me.Busca.Way_ValorDefault = "0"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(189, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 13)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Nome fantasia"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(125, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Código"
        '
        'lblDivisor
        '
        Me.lblDivisor.BackColor = System.Drawing.Color.Gainsboro
        Me.lblDivisor.Location = New System.Drawing.Point(-41, 77)
        Me.lblDivisor.Name = "lblDivisor"
        Me.lblDivisor.Size = New System.Drawing.Size(599, 10)
        Me.lblDivisor.TabIndex = 44
        '
        'pnDados
        '
        Me.pnDados.BackColor = System.Drawing.Color.White
        Me.pnDados.Controls.Add(Me.Web)
        Me.pnDados.Controls.Add(Me.cmdEmail)
        Me.pnDados.Controls.Add(Me.txtObservacoes)
        Me.pnDados.Controls.Add(Me.Label20)
        Me.pnDados.Controls.Add(Me.pnAtuacao)
        Me.pnDados.Controls.Add(Me.txtSite)
        Me.pnDados.Controls.Add(Me.Label19)
        Me.pnDados.Controls.Add(Me.txtEmail)
        Me.pnDados.Controls.Add(Me.Label18)
        Me.pnDados.Controls.Add(Me.txtFax)
        Me.pnDados.Controls.Add(Me.Label17)
        Me.pnDados.Controls.Add(Me.txtContato)
        Me.pnDados.Controls.Add(Me.Label16)
        Me.pnDados.Controls.Add(Me.txtTelefone)
        Me.pnDados.Controls.Add(Me.Label15)
        Me.pnDados.Controls.Add(Me.txtEstado)
        Me.pnDados.Controls.Add(Me.Label14)
        Me.pnDados.Controls.Add(Me.txtCidade)
        Me.pnDados.Controls.Add(Me.Label13)
        Me.pnDados.Controls.Add(Me.txtBairro)
        Me.pnDados.Controls.Add(Me.Label12)
        Me.pnDados.Controls.Add(Me.txtComplemento)
        Me.pnDados.Controls.Add(Me.Label11)
        Me.pnDados.Controls.Add(Me.txtNumero)
        Me.pnDados.Controls.Add(Me.Label10)
        Me.pnDados.Controls.Add(Me.txtLogradouro)
        Me.pnDados.Controls.Add(Me.Label9)
        Me.pnDados.Controls.Add(Me.txtTipoLog)
        Me.pnDados.Controls.Add(Me.Label8)
        Me.pnDados.Controls.Add(Me.txtCep)
        Me.pnDados.Controls.Add(Me.Label7)
        Me.pnDados.Controls.Add(Me.txtInscricao)
        Me.pnDados.Controls.Add(Me.lblInscricao)
        Me.pnDados.Controls.Add(Me.txtCNPJ)
        Me.pnDados.Controls.Add(Me.lblCNPJ)
        Me.pnDados.Controls.Add(Me.txtFantasia)
        Me.pnDados.Controls.Add(Me.lblFantasia)
        Me.pnDados.Controls.Add(Me.optFisica)
        Me.pnDados.Controls.Add(Me.optJuridica)
        Me.pnDados.Controls.Add(Me.txtNome)
        Me.pnDados.Controls.Add(Me.lblNome)
        Me.pnDados.Controls.Add(Me.txtCodigo)
        Me.pnDados.Controls.Add(Me.Label3)
        Me.pnDados.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pnDados.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.pnDados.Location = New System.Drawing.Point(0, 82)
        Me.pnDados.Name = "pnDados"
        Me.pnDados.Size = New System.Drawing.Size(614, 386)
        Me.pnDados.TabIndex = 20
        '
        'Web
        '
        Me.Web.Location = New System.Drawing.Point(508, 106)
        Me.Web.MinimumSize = New System.Drawing.Size(20, 20)
        Me.Web.Name = "Web"
        Me.Web.Size = New System.Drawing.Size(29, 21)
        Me.Web.TabIndex = 41
        Me.Web.Visible = False
        '
        'cmdEmail
        '
        Me.cmdEmail.BackColor = System.Drawing.Color.Transparent
        Me.cmdEmail.BackgroundImage = My.Resources.Resources.Correio
        Me.cmdEmail.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdEmail.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdEmail.Location = New System.Drawing.Point(500, 258)
        Me.cmdEmail.Name = "cmdEmail"
        Me.cmdEmail.Size = New System.Drawing.Size(38, 30)
        Me.cmdEmail.TabIndex = 40
        Me.cmdEmail.TabStop = False
        Me.cmdEmail.UseVisualStyleBackColor = False
        '
        'txtObservacoes
        '
        Me.txtObservacoes.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtObservacoes.EnterToTab = BelneRex.WayText.ETab.Yes
        Me.txtObservacoes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservacoes.KeyDisabled = False
        Me.txtObservacoes.Location = New System.Drawing.Point(105, 315)
        Me.txtObservacoes.MaxLength = 32765
        Me.txtObservacoes.Multiline = True
        Me.txtObservacoes.Name = "txtObservacoes"
        Me.txtObservacoes.ReadOnly = True
        Me.txtObservacoes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtObservacoes.Size = New System.Drawing.Size(389, 56)
        Me.txtObservacoes.TabIndex = 29
        Me.txtObservacoes.TextFormat = Nothing
        Me.txtObservacoes.WayDefaultValue = Nothing
        Me.txtObservacoes.WayFieldDs = "Observacoes"
        Me.txtObservacoes.WayNameDs = "Tabela"
        Me.txtObservacoes.WayTag1 = Nothing
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(20, 319)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(70, 13)
        Me.Label20.TabIndex = 39
        Me.Label20.Text = "Observacoes"
        '
        'pnAtuacao
        '
        Me.pnAtuacao.Controls.Add(Me.chkFornecedor)
        Me.pnAtuacao.Controls.Add(Me.chkCliente)
        Me.pnAtuacao.Enabled = False
        Me.pnAtuacao.Location = New System.Drawing.Point(502, 305)
        Me.pnAtuacao.Name = "pnAtuacao"
        Me.pnAtuacao.Size = New System.Drawing.Size(88, 66)
        Me.pnAtuacao.TabIndex = 38
        Me.pnAtuacao.TabStop = False
        Me.pnAtuacao.Text = "Atua como"
        '
        'chkFornecedor
        '
        Me.chkFornecedor.AutoSize = True
        Me.chkFornecedor.Location = New System.Drawing.Point(6, 42)
        Me.chkFornecedor.Name = "chkFornecedor"
        Me.chkFornecedor.Size = New System.Drawing.Size(80, 17)
        Me.chkFornecedor.TabIndex = 31
        Me.chkFornecedor.Text = "Fornecedor"
        Me.chkFornecedor.UseVisualStyleBackColor = True
        '
        'chkCliente
        '
        Me.chkCliente.AutoSize = True
        Me.chkCliente.Location = New System.Drawing.Point(6, 19)
        Me.chkCliente.Name = "chkCliente"
        Me.chkCliente.Size = New System.Drawing.Size(58, 17)
        Me.chkCliente.TabIndex = 30
        Me.chkCliente.Text = "Cliente"
        Me.chkCliente.UseVisualStyleBackColor = True
        '
        'txtSite
        '
        Me.txtSite.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.txtSite.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtSite.EnterToTab = BelneRex.WayText.ETab.No
        Me.txtSite.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSite.KeyDisabled = False
        Me.txtSite.Location = New System.Drawing.Point(105, 291)
        Me.txtSite.MaxLength = 100
        Me.txtSite.Name = "txtSite"
        Me.txtSite.ReadOnly = True
        Me.txtSite.Size = New System.Drawing.Size(389, 21)
        Me.txtSite.TabIndex = 28
        Me.txtSite.TextFormat = Nothing
        Me.txtSite.WayDefaultValue = Nothing
        Me.txtSite.WayFieldDs = "Site"
        Me.txtSite.WayNameDs = "Tabela"
        Me.txtSite.WayTag1 = Nothing
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(20, 295)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(25, 13)
        Me.Label19.TabIndex = 36
        Me.Label19.Text = "Site"
        '
        'txtEmail
        '
        Me.txtEmail.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.txtEmail.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtEmail.EnterToTab = BelneRex.WayText.ETab.No
        Me.txtEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.KeyDisabled = False
        Me.txtEmail.Location = New System.Drawing.Point(105, 267)
        Me.txtEmail.MaxLength = 100
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.ReadOnly = True
        Me.txtEmail.Size = New System.Drawing.Size(389, 21)
        Me.txtEmail.TabIndex = 27
        Me.txtEmail.TextFormat = Nothing
        Me.txtEmail.WayDefaultValue = Nothing
        Me.txtEmail.WayFieldDs = "Email"
        Me.txtEmail.WayNameDs = "Tabela"
        Me.txtEmail.WayTag1 = Nothing
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(20, 271)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(32, 13)
        Me.Label18.TabIndex = 34
        Me.Label18.Text = "Email"
        '
        'txtFax
        '
        Me.txtFax.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtFax.EnterToTab = BelneRex.WayText.ETab.No
        Me.txtFax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFax.KeyDisabled = False
        Me.txtFax.Location = New System.Drawing.Point(344, 219)
        Me.txtFax.MaxLength = 50
        Me.txtFax.Name = "txtFax"
        Me.txtFax.ReadOnly = True
        Me.txtFax.Size = New System.Drawing.Size(150, 21)
        Me.txtFax.TabIndex = 25
        Me.txtFax.TextFormat = Nothing
        Me.txtFax.WayDefaultValue = Nothing
        Me.txtFax.WayFieldDs = "Fax"
        Me.txtFax.WayNameDs = "Tabela"
        Me.txtFax.WayTag1 = Nothing
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(272, 223)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(24, 13)
        Me.Label17.TabIndex = 32
        Me.Label17.Text = "Fax"
        '
        'txtContato
        '
        Me.txtContato.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtContato.EnterToTab = BelneRex.WayText.ETab.No
        Me.txtContato.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContato.KeyDisabled = False
        Me.txtContato.Location = New System.Drawing.Point(105, 243)
        Me.txtContato.MaxLength = 50
        Me.txtContato.Name = "txtContato"
        Me.txtContato.ReadOnly = True
        Me.txtContato.Size = New System.Drawing.Size(389, 21)
        Me.txtContato.TabIndex = 26
        Me.txtContato.TextFormat = Nothing
        Me.txtContato.WayDefaultValue = Nothing
        Me.txtContato.WayFieldDs = "Contato"
        Me.txtContato.WayNameDs = "Tabela"
        Me.txtContato.WayTag1 = Nothing
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(20, 247)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(44, 13)
        Me.Label16.TabIndex = 30
        Me.Label16.Text = "Contato"
        '
        'txtTelefone
        '
        Me.txtTelefone.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtTelefone.EnterToTab = BelneRex.WayText.ETab.No
        Me.txtTelefone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone.KeyDisabled = False
        Me.txtTelefone.Location = New System.Drawing.Point(105, 219)
        Me.txtTelefone.MaxLength = 50
        Me.txtTelefone.Name = "txtTelefone"
        Me.txtTelefone.ReadOnly = True
        Me.txtTelefone.Size = New System.Drawing.Size(150, 21)
        Me.txtTelefone.TabIndex = 24
        Me.txtTelefone.TextFormat = Nothing
        Me.txtTelefone.WayDefaultValue = Nothing
        Me.txtTelefone.WayFieldDs = "Telefone"
        Me.txtTelefone.WayNameDs = "Tabela"
        Me.txtTelefone.WayTag1 = Nothing
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(20, 223)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(49, 13)
        Me.Label15.TabIndex = 28
        Me.Label15.Text = "Telefone"
        '
        'txtEstado
        '
        Me.txtEstado.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtEstado.EnterToTab = BelneRex.WayText.ETab.No
        Me.txtEstado.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEstado.KeyDisabled = False
        Me.txtEstado.Location = New System.Drawing.Point(535, 195)
        Me.txtEstado.MaxLength = 2
        Me.txtEstado.Name = "txtEstado"
        Me.txtEstado.ReadOnly = True
        Me.txtEstado.Size = New System.Drawing.Size(38, 21)
        Me.txtEstado.TabIndex = 23
        Me.txtEstado.TextFormat = Nothing
        Me.txtEstado.WayDefaultValue = Nothing
        Me.txtEstado.WayFieldDs = "Estado"
        Me.txtEstado.WayNameDs = "Tabela"
        Me.txtEstado.WayTag1 = Nothing
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(499, 199)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(27, 13)
        Me.Label14.TabIndex = 26
        Me.Label14.Text = "U.F."
        '
        'txtCidade
        '
        Me.txtCidade.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtCidade.EnterToTab = BelneRex.WayText.ETab.No
        Me.txtCidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCidade.KeyDisabled = False
        Me.txtCidade.Location = New System.Drawing.Point(344, 195)
        Me.txtCidade.MaxLength = 50
        Me.txtCidade.Name = "txtCidade"
        Me.txtCidade.ReadOnly = True
        Me.txtCidade.Size = New System.Drawing.Size(150, 21)
        Me.txtCidade.TabIndex = 22
        Me.txtCidade.TextFormat = Nothing
        Me.txtCidade.WayDefaultValue = Nothing
        Me.txtCidade.WayFieldDs = "Cidade"
        Me.txtCidade.WayNameDs = "Tabela"
        Me.txtCidade.WayTag1 = Nothing
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(272, 199)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(40, 13)
        Me.Label13.TabIndex = 24
        Me.Label13.Text = "Cidade"
        '
        'txtBairro
        '
        Me.txtBairro.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtBairro.EnterToTab = BelneRex.WayText.ETab.No
        Me.txtBairro.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBairro.KeyDisabled = False
        Me.txtBairro.Location = New System.Drawing.Point(105, 195)
        Me.txtBairro.MaxLength = 50
        Me.txtBairro.Name = "txtBairro"
        Me.txtBairro.ReadOnly = True
        Me.txtBairro.Size = New System.Drawing.Size(150, 21)
        Me.txtBairro.TabIndex = 21
        Me.txtBairro.TextFormat = Nothing
        Me.txtBairro.WayDefaultValue = Nothing
        Me.txtBairro.WayFieldDs = "Bairro"
        Me.txtBairro.WayNameDs = "Tabela"
        Me.txtBairro.WayTag1 = Nothing
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(20, 199)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(34, 13)
        Me.Label12.TabIndex = 22
        Me.Label12.Text = "Bairro"
        '
        'txtComplemento
        '
        Me.txtComplemento.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtComplemento.EnterToTab = BelneRex.WayText.ETab.No
        Me.txtComplemento.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComplemento.KeyDisabled = False
        Me.txtComplemento.Location = New System.Drawing.Point(344, 171)
        Me.txtComplemento.MaxLength = 30
        Me.txtComplemento.Name = "txtComplemento"
        Me.txtComplemento.ReadOnly = True
        Me.txtComplemento.Size = New System.Drawing.Size(150, 21)
        Me.txtComplemento.TabIndex = 20
        Me.txtComplemento.TextFormat = Nothing
        Me.txtComplemento.WayDefaultValue = Nothing
        Me.txtComplemento.WayFieldDs = "Complemento"
        Me.txtComplemento.WayNameDs = "Tabela"
        Me.txtComplemento.WayTag1 = Nothing
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(272, 175)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(71, 13)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "Complemento"
        '
        'txtNumero
        '
        Me.txtNumero.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtNumero.EnterToTab = BelneRex.WayText.ETab.No
        Me.txtNumero.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumero.KeyDisabled = False
        Me.txtNumero.Location = New System.Drawing.Point(105, 171)
        Me.txtNumero.MaxLength = 10
        Me.txtNumero.Name = "txtNumero"
        Me.txtNumero.ReadOnly = True
        Me.txtNumero.Size = New System.Drawing.Size(96, 21)
        Me.txtNumero.TabIndex = 19
        Me.txtNumero.TextFormat = Nothing
        Me.txtNumero.WayDefaultValue = Nothing
        Me.txtNumero.WayFieldDs = "Numero"
        Me.txtNumero.WayNameDs = "Tabela"
        Me.txtNumero.WayTag1 = Nothing
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(20, 175)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(44, 13)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Número"
        '
        'txtLogradouro
        '
        Me.txtLogradouro.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtLogradouro.EnterToTab = BelneRex.WayText.ETab.No
        Me.txtLogradouro.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLogradouro.KeyDisabled = False
        Me.txtLogradouro.Location = New System.Drawing.Point(105, 147)
        Me.txtLogradouro.MaxLength = 60
        Me.txtLogradouro.Name = "txtLogradouro"
        Me.txtLogradouro.ReadOnly = True
        Me.txtLogradouro.Size = New System.Drawing.Size(468, 21)
        Me.txtLogradouro.TabIndex = 18
        Me.txtLogradouro.TextFormat = Nothing
        Me.txtLogradouro.WayDefaultValue = Nothing
        Me.txtLogradouro.WayFieldDs = "Logradouro"
        Me.txtLogradouro.WayNameDs = "Tabela"
        Me.txtLogradouro.WayTag1 = Nothing
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(20, 151)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(61, 13)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Logradouro"
        '
        'txtTipoLog
        '
        Me.txtTipoLog.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtTipoLog.EnterToTab = BelneRex.WayText.ETab.No
        Me.txtTipoLog.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTipoLog.KeyDisabled = False
        Me.txtTipoLog.Location = New System.Drawing.Point(105, 123)
        Me.txtTipoLog.MaxLength = 10
        Me.txtTipoLog.Name = "txtTipoLog"
        Me.txtTipoLog.ReadOnly = True
        Me.txtTipoLog.Size = New System.Drawing.Size(96, 21)
        Me.txtTipoLog.TabIndex = 17
        Me.txtTipoLog.TextFormat = Nothing
        Me.txtTipoLog.WayDefaultValue = Nothing
        Me.txtTipoLog.WayFieldDs = "TipoLog"
        Me.txtTipoLog.WayNameDs = "Tabela"
        Me.txtTipoLog.WayTag1 = Nothing
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(20, 127)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(79, 13)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Tipo (Rua, Av.)"
        '
        'txtCep
        '
        Me.txtCep.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtCep.EnterToTab = BelneRex.WayText.ETab.No
        Me.txtCep.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCep.KeyDisabled = False
        Me.txtCep.Location = New System.Drawing.Point(105, 99)
        Me.txtCep.MaxLength = 9
        Me.txtCep.Name = "txtCep"
        Me.txtCep.ReadOnly = True
        Me.txtCep.Size = New System.Drawing.Size(96, 21)
        Me.txtCep.TabIndex = 16
        Me.txtCep.TextFormat = Nothing
        Me.txtCep.WayDefaultValue = Nothing
        Me.txtCep.WayFieldDs = "Cep"
        Me.txtCep.WayNameDs = "Tabela"
        Me.txtCep.WayTag1 = Nothing
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(20, 103)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(26, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Cep"
        '
        'txtInscricao
        '
        Me.txtInscricao.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtInscricao.EnterToTab = BelneRex.WayText.ETab.No
        Me.txtInscricao.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInscricao.KeyDisabled = False
        Me.txtInscricao.Location = New System.Drawing.Point(344, 75)
        Me.txtInscricao.MaxLength = 20
        Me.txtInscricao.Name = "txtInscricao"
        Me.txtInscricao.ReadOnly = True
        Me.txtInscricao.Size = New System.Drawing.Size(150, 21)
        Me.txtInscricao.TabIndex = 15
        Me.txtInscricao.TextFormat = Nothing
        Me.txtInscricao.WayDefaultValue = Nothing
        Me.txtInscricao.WayFieldDs = "Inscricao"
        Me.txtInscricao.WayNameDs = "Tabela"
        Me.txtInscricao.WayTag1 = Nothing
        '
        'lblInscricao
        '
        Me.lblInscricao.AutoSize = True
        Me.lblInscricao.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblInscricao.Location = New System.Drawing.Point(271, 79)
        Me.lblInscricao.Name = "lblInscricao"
        Me.lblInscricao.Size = New System.Drawing.Size(71, 13)
        Me.lblInscricao.TabIndex = 10
        Me.lblInscricao.Text = "Insc.Estadual"
        '
        'txtCNPJ
        '
        Me.txtCNPJ.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtCNPJ.EnterToTab = BelneRex.WayText.ETab.No
        Me.txtCNPJ.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCNPJ.KeyDisabled = False
        Me.txtCNPJ.Location = New System.Drawing.Point(105, 75)
        Me.txtCNPJ.MaxLength = 20
        Me.txtCNPJ.Name = "txtCNPJ"
        Me.txtCNPJ.ReadOnly = True
        Me.txtCNPJ.Size = New System.Drawing.Size(150, 21)
        Me.txtCNPJ.TabIndex = 14
        Me.txtCNPJ.TextFormat = Nothing
        Me.txtCNPJ.WayDefaultValue = Nothing
        Me.txtCNPJ.WayFieldDs = "CNPJ"
        Me.txtCNPJ.WayNameDs = "Tabela"
        Me.txtCNPJ.WayTag1 = Nothing
        '
        'lblCNPJ
        '
        Me.lblCNPJ.AutoSize = True
        Me.lblCNPJ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblCNPJ.Location = New System.Drawing.Point(20, 79)
        Me.lblCNPJ.Name = "lblCNPJ"
        Me.lblCNPJ.Size = New System.Drawing.Size(34, 13)
        Me.lblCNPJ.TabIndex = 8
        Me.lblCNPJ.Text = "CNPJ"
        '
        'txtFantasia
        '
        Me.txtFantasia.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtFantasia.EnterToTab = BelneRex.WayText.ETab.No
        Me.txtFantasia.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFantasia.KeyDisabled = False
        Me.txtFantasia.Location = New System.Drawing.Point(105, 51)
        Me.txtFantasia.MaxLength = 30
        Me.txtFantasia.Name = "txtFantasia"
        Me.txtFantasia.ReadOnly = True
        Me.txtFantasia.Size = New System.Drawing.Size(277, 21)
        Me.txtFantasia.TabIndex = 13
        Me.txtFantasia.TextFormat = Nothing
        Me.txtFantasia.WayDefaultValue = Nothing
        Me.txtFantasia.WayFieldDs = "Fantasia"
        Me.txtFantasia.WayNameDs = "Tabela"
        Me.txtFantasia.WayTag1 = Nothing
        '
        'lblFantasia
        '
        Me.lblFantasia.AutoSize = True
        Me.lblFantasia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblFantasia.Location = New System.Drawing.Point(20, 55)
        Me.lblFantasia.Name = "lblFantasia"
        Me.lblFantasia.Size = New System.Drawing.Size(78, 13)
        Me.lblFantasia.TabIndex = 6
        Me.lblFantasia.Text = "Nome Fantasia"
        '
        'optFisica
        '
        Me.optFisica.AutoSize = True
        Me.optFisica.Enabled = False
        Me.optFisica.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.optFisica.Location = New System.Drawing.Point(319, 5)
        Me.optFisica.Name = "optFisica"
        Me.optFisica.Size = New System.Drawing.Size(95, 17)
        Me.optFisica.TabIndex = 11
        Me.optFisica.Text = "Pessoa Física "
        Me.optFisica.UseVisualStyleBackColor = True
        '
        'optJuridica
        '
        Me.optJuridica.AutoSize = True
        Me.optJuridica.Checked = True
        Me.optJuridica.Enabled = False
        Me.optJuridica.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.optJuridica.Location = New System.Drawing.Point(212, 4)
        Me.optJuridica.Name = "optJuridica"
        Me.optJuridica.Size = New System.Drawing.Size(101, 17)
        Me.optJuridica.TabIndex = 10
        Me.optJuridica.TabStop = True
        Me.optJuridica.Text = "Pessoa Jurídica"
        Me.optJuridica.UseVisualStyleBackColor = True
        '
        'txtNome
        '
        Me.txtNome.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtNome.EnterToTab = BelneRex.WayText.ETab.No
        Me.txtNome.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome.KeyDisabled = False
        Me.txtNome.Location = New System.Drawing.Point(105, 27)
        Me.txtNome.MaxLength = 60
        Me.txtNome.Name = "txtNome"
        Me.txtNome.ReadOnly = True
        Me.txtNome.Size = New System.Drawing.Size(468, 21)
        Me.txtNome.TabIndex = 12
        Me.txtNome.TextFormat = Nothing
        Me.txtNome.WayDefaultValue = Nothing
        Me.txtNome.WayFieldDs = "Nome"
        Me.txtNome.WayNameDs = "Tabela"
        Me.txtNome.WayTag1 = Nothing
        '
        'lblNome
        '
        Me.lblNome.AutoSize = True
        Me.lblNome.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblNome.Location = New System.Drawing.Point(20, 31)
        Me.lblNome.Name = "lblNome"
        Me.lblNome.Size = New System.Drawing.Size(70, 13)
        Me.lblNome.TabIndex = 2
        Me.lblNome.Text = "Razão Social"
        '
        'txtCodigo
        '
        Me.txtCodigo.DataType = BelneRex.WayText.TipoCampo.Inteiro
        Me.txtCodigo.EnterToTab = BelneRex.WayText.ETab.No
        Me.txtCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.KeyDisabled = False
        Me.txtCodigo.Location = New System.Drawing.Point(105, 3)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.ReadOnly = True
        Me.txtCodigo.Size = New System.Drawing.Size(57, 21)
        Me.txtCodigo.TabIndex = 9
        Me.txtCodigo.Text = "0"
        Me.txtCodigo.TextFormat = Nothing
        Me.txtCodigo.WayDefaultValue = "0"
        Me.txtCodigo.WayFieldDs = "Id_Pessoa"
        Me.txtCodigo.WayNameDs = "Tabela"
        Me.txtCodigo.WayTag1 = Nothing
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(20, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Código"
        '
        'frmClientes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(616, 465)
        Me.Controls.Add(Me.pnDados)
        Me.Controls.Add(Me.panel1)
        Me.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(800, 600)
        Me.Name = "frmClientes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Clientes e Fornecedores"
        Me.panel1.ResumeLayout(False)
        Me.panel1.PerformLayout()
        Me.pnDados.ResumeLayout(False)
        Me.pnDados.PerformLayout()
        Me.pnAtuacao.ResumeLayout(False)
        Me.pnAtuacao.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdNovo As System.Windows.Forms.Button
    Friend WithEvents cmdAlterar As System.Windows.Forms.Button
    Friend WithEvents cmdExcluir As System.Windows.Forms.Button
    Friend WithEvents cmdListagem As System.Windows.Forms.Button
    Friend WithEvents cmdGravar As System.Windows.Forms.Button
    Friend WithEvents cmdDesfazer As System.Windows.Forms.Button
    Private WithEvents cmdPrimeiro As System.Windows.Forms.Button
    Private WithEvents cmdUltimo As System.Windows.Forms.Button
    Private WithEvents cmdProximo As System.Windows.Forms.Button
    Private WithEvents cmdAnterior As System.Windows.Forms.Button
    Private WithEvents panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Busca As DalteTia.GaltaDex
    Friend WithEvents pnDados As System.Windows.Forms.Panel
    Friend WithEvents txtCodigo As BelneRex.WayText
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtNome As BelneRex.WayText
    Friend WithEvents lblNome As System.Windows.Forms.Label
    Friend WithEvents txtInscricao As BelneRex.WayText
    Friend WithEvents lblInscricao As System.Windows.Forms.Label
    Friend WithEvents txtCNPJ As BelneRex.WayText
    Friend WithEvents lblCNPJ As System.Windows.Forms.Label
    Friend WithEvents txtFantasia As BelneRex.WayText
    Friend WithEvents lblFantasia As System.Windows.Forms.Label
    Friend WithEvents txtTipoLog As BelneRex.WayText
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtCep As BelneRex.WayText
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtComplemento As BelneRex.WayText
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtNumero As BelneRex.WayText
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtLogradouro As BelneRex.WayText
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtEstado As BelneRex.WayText
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtCidade As BelneRex.WayText
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtBairro As BelneRex.WayText
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtEmail As BelneRex.WayText
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtFax As BelneRex.WayText
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtContato As BelneRex.WayText
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtTelefone As BelneRex.WayText
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtSite As BelneRex.WayText
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents pnAtuacao As System.Windows.Forms.GroupBox
    Friend WithEvents chkFornecedor As System.Windows.Forms.CheckBox
    Friend WithEvents chkCliente As System.Windows.Forms.CheckBox
    Friend WithEvents optFisica As System.Windows.Forms.RadioButton
    Friend WithEvents optJuridica As System.Windows.Forms.RadioButton
    Friend WithEvents txtObservacoes As BelneRex.WayText
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Prev As WindowsControlLibrary1.WayPreview
    Friend WithEvents cmdEmail As System.Windows.Forms.Button
    Friend WithEvents Web As System.Windows.Forms.WebBrowser
    Friend WithEvents lblDivisor As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
