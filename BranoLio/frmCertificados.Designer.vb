<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCertificados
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCertificados))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Busca = New DalteTia.GaltaDex()
        Me.cmdNovoItem = New System.Windows.Forms.Button()
        Me.cmdAlterarItem = New System.Windows.Forms.Button()
        Me.cmdExcluirItem = New System.Windows.Forms.Button()
        Me.cmdNovo = New System.Windows.Forms.Button()
        Me.cmdAlterar = New System.Windows.Forms.Button()
        Me.cmdExcluir = New System.Windows.Forms.Button()
        Me.cmdListagem = New System.Windows.Forms.Button()
        Me.cmdGravar = New System.Windows.Forms.Button()
        Me.cmdDesfazer = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.panel1 = New System.Windows.Forms.Panel()
        Me.cmdBusca = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmdUltimo = New System.Windows.Forms.Button()
        Me.cmdProximo = New System.Windows.Forms.Button()
        Me.cmdAnterior = New System.Windows.Forms.Button()
        Me.cmdPrimeiro = New System.Windows.Forms.Button()
        Me.Prev = New WindowsControlLibrary1.WayPreview()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Grade = New System.Windows.Forms.DataGridView()
        Me.pnItens = New System.Windows.Forms.GroupBox()
        Me.txtEmissao = New BelneRex.WayText()
        Me.lblNome = New System.Windows.Forms.Label()
        Me.txtCodigo = New BelneRex.WayText()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtPedido = New BelneRex.WayText()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtNotaFiscal = New BelneRex.WayText()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtObser8 = New BelneRex.WayText()
        Me.txtObser7 = New BelneRex.WayText()
        Me.txtObser6 = New BelneRex.WayText()
        Me.txtObser5 = New BelneRex.WayText()
        Me.txtObser4 = New BelneRex.WayText()
        Me.txtObser3 = New BelneRex.WayText()
        Me.txtObser2 = New BelneRex.WayText()
        Me.txtObser1 = New BelneRex.WayText()
        Me.txtObservacoes = New DalteTia.GaltaDex()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtCliente = New DalteTia.GaltaDex()
        Me.Id_Corrida = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Id_Produto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoItem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NomeProduto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PadraoDim = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Especificacao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Corrida = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Quantidade = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NomePessoa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.panel1.SuspendLayout()
        CType(Me.Grade, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnItens.SuspendLayout()
        Me.SuspendLayout()
        '
        'Busca
        '
        Me.Busca.BackColor = System.Drawing.Color.White
        Me.Busca.Descricao = ""
        Me.Busca.ID = ""
        Me.Busca.Location = New System.Drawing.Point(144, 16)
        Me.Busca.Name = "Busca"
        Me.Busca.Way_ReadOnly = False
        Me.Busca.Size = New System.Drawing.Size(398, 20)
        Me.Busca.TabIndex = 0
        Me.Busca.TipoConexao = DalteTia.GaltaDex.TipoBancoDados.FireBird
        Me.Busca.Way_AlturaBrowse = 0.0!
        Me.Busca.Way_ApresentarBrowse = True
        Me.Busca.Way_ApresentarID = True
        Me.Busca.Way_ColDescricao = 1
        Me.Busca.Way_ColId = 0
        Me.Busca.Way_IdCharCasing = DalteTia.GaltaDex.CharCase.Normal
        Me.Busca.Way_LarguraBrowse = 600.0!
        Me.Busca.Way_LarguraID = 64.0!
        Me.Busca.Way_NomeDescricao = "NomeFantasia"
        Me.Busca.Way_NomeID = "Id_Certificado"
        Me.Busca.Way_SoNumeros = True
        Me.Busca.Way_SQLBuscarDescricao = resources.GetString("Busca.Way_SQLBuscarDescricao")
        Me.Busca.Way_SQLBuscarID = "Select C.Id_Certificado, P.Fantasia as NomeFantasia, C.Emissao from Certificados C" & _
            ", Pessoas P where C.Id_Certificado = #ID and C.Id_Pessoa = P.Id_Pessoa"
        Me.Busca.Way_StringConexao = ""
        Me.Busca.Way_TxtCharCasing = DalteTia.GaltaDex.CharCase.Normal
        Me.Busca.Way_ValorDefault = "0"
        '
        'cmdNovoItem
        '
        Me.cmdNovoItem.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNovoItem.Location = New System.Drawing.Point(13, 22)
        Me.cmdNovoItem.Name = "cmdNovoItem"
        Me.cmdNovoItem.Size = New System.Drawing.Size(89, 29)
        Me.cmdNovoItem.TabIndex = 4
        Me.cmdNovoItem.Text = "Novo item"
        Me.cmdNovoItem.UseVisualStyleBackColor = True
        '
        'cmdAlterarItem
        '
        Me.cmdAlterarItem.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAlterarItem.Location = New System.Drawing.Point(13, 57)
        Me.cmdAlterarItem.Name = "cmdAlterarItem"
        Me.cmdAlterarItem.Size = New System.Drawing.Size(89, 29)
        Me.cmdAlterarItem.TabIndex = 5
        Me.cmdAlterarItem.Tag = "0"
        Me.cmdAlterarItem.Text = "&Alterar"
        Me.cmdAlterarItem.UseVisualStyleBackColor = True
        '
        'cmdExcluirItem
        '
        Me.cmdExcluirItem.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExcluirItem.Location = New System.Drawing.Point(13, 92)
        Me.cmdExcluirItem.Name = "cmdExcluirItem"
        Me.cmdExcluirItem.Size = New System.Drawing.Size(89, 29)
        Me.cmdExcluirItem.TabIndex = 6
        Me.cmdExcluirItem.Text = "Excluir"
        Me.cmdExcluirItem.UseVisualStyleBackColor = True
        '
        'cmdNovo
        '
        Me.cmdNovo.BackColor = System.Drawing.Color.Transparent
        Me.cmdNovo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdNovo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdNovo.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdNovo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdNovo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNovo.Location = New System.Drawing.Point(4, 49)
        Me.cmdNovo.Name = "cmdNovo"
        Me.cmdNovo.Size = New System.Drawing.Size(66, 23)
        Me.cmdNovo.TabIndex = 5
        Me.cmdNovo.Text = "&Novo"
        Me.cmdNovo.UseVisualStyleBackColor = False
        '
        'cmdAlterar
        '
        Me.cmdAlterar.BackColor = System.Drawing.Color.Transparent
        Me.cmdAlterar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdAlterar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdAlterar.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdAlterar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAlterar.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAlterar.Location = New System.Drawing.Point(74, 49)
        Me.cmdAlterar.Name = "cmdAlterar"
        Me.cmdAlterar.Size = New System.Drawing.Size(66, 23)
        Me.cmdAlterar.TabIndex = 6
        Me.cmdAlterar.Text = "&Alterar"
        Me.cmdAlterar.UseVisualStyleBackColor = False
        '
        'cmdExcluir
        '
        Me.cmdExcluir.BackColor = System.Drawing.Color.Transparent
        Me.cmdExcluir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdExcluir.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdExcluir.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdExcluir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdExcluir.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExcluir.Location = New System.Drawing.Point(144, 49)
        Me.cmdExcluir.Name = "cmdExcluir"
        Me.cmdExcluir.Size = New System.Drawing.Size(66, 23)
        Me.cmdExcluir.TabIndex = 7
        Me.cmdExcluir.Text = "&Excluir"
        Me.cmdExcluir.UseVisualStyleBackColor = False
        '
        'cmdListagem
        '
        Me.cmdListagem.BackColor = System.Drawing.Color.Transparent
        Me.cmdListagem.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdListagem.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdListagem.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdListagem.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdListagem.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdListagem.Location = New System.Drawing.Point(214, 49)
        Me.cmdListagem.Name = "cmdListagem"
        Me.cmdListagem.Size = New System.Drawing.Size(66, 23)
        Me.cmdListagem.TabIndex = 8
        Me.cmdListagem.Text = "&Imprimir"
        Me.cmdListagem.UseVisualStyleBackColor = False
        '
        'cmdGravar
        '
        Me.cmdGravar.BackColor = System.Drawing.Color.Transparent
        Me.cmdGravar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdGravar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdGravar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdGravar.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGravar.Location = New System.Drawing.Point(269, 49)
        Me.cmdGravar.Name = "cmdGravar"
        Me.cmdGravar.Size = New System.Drawing.Size(66, 23)
        Me.cmdGravar.TabIndex = 38
        Me.cmdGravar.Text = "&Gravar"
        Me.cmdGravar.UseVisualStyleBackColor = False
        Me.cmdGravar.Visible = False
        '
        'cmdDesfazer
        '
        Me.cmdDesfazer.BackColor = System.Drawing.Color.Transparent
        Me.cmdDesfazer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdDesfazer.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdDesfazer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdDesfazer.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDesfazer.Location = New System.Drawing.Point(341, 49)
        Me.cmdDesfazer.Name = "cmdDesfazer"
        Me.cmdDesfazer.Size = New System.Drawing.Size(66, 23)
        Me.cmdDesfazer.TabIndex = 39
        Me.cmdDesfazer.Text = "&Desfazer"
        Me.cmdDesfazer.UseVisualStyleBackColor = False
        Me.cmdDesfazer.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(207, 2)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(125, 14)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Nome fantasia do cliente"
        '
        'panel1
        '
        Me.panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panel1.BackColor = System.Drawing.Color.White
        Me.panel1.BackgroundImage = My.Resources.Resources.img1mnu
        Me.panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.panel1.Controls.Add(Me.cmdBusca)
        Me.panel1.Controls.Add(Me.cmdNovo)
        Me.panel1.Controls.Add(Me.cmdAlterar)
        Me.panel1.Controls.Add(Me.cmdExcluir)
        Me.panel1.Controls.Add(Me.cmdListagem)
        Me.panel1.Controls.Add(Me.cmdGravar)
        Me.panel1.Controls.Add(Me.cmdDesfazer)
        Me.panel1.Controls.Add(Me.Label1)
        Me.panel1.Controls.Add(Me.Label8)
        Me.panel1.Controls.Add(Me.cmdUltimo)
        Me.panel1.Controls.Add(Me.cmdProximo)
        Me.panel1.Controls.Add(Me.cmdAnterior)
        Me.panel1.Controls.Add(Me.cmdPrimeiro)
        Me.panel1.Controls.Add(Me.Prev)
        Me.panel1.Controls.Add(Me.Busca)
        Me.panel1.Controls.Add(Me.Label2)
        Me.panel1.Controls.Add(Me.Label9)
        Me.panel1.Location = New System.Drawing.Point(-1, 0)
        Me.panel1.Name = "panel1"
        Me.panel1.Size = New System.Drawing.Size(691, 74)
        Me.panel1.TabIndex = 25
        '
        'cmdBusca
        '
        Me.cmdBusca.Location = New System.Drawing.Point(549, 16)
        Me.cmdBusca.Name = "cmdBusca"
        Me.cmdBusca.Size = New System.Drawing.Size(36, 20)
        Me.cmdBusca.TabIndex = 44
        Me.cmdBusca.Text = "..."
        Me.cmdBusca.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(142, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 14)
        Me.Label1.TabIndex = 42
        Me.Label1.Text = "Certific. nº"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Gray
        Me.Label8.Location = New System.Drawing.Point(88, 19)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(51, 14)
        Me.Label8.TabIndex = 41
        Me.Label8.Text = "Localizar"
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
        Me.cmdUltimo.Location = New System.Drawing.Point(648, 50)
        Me.cmdUltimo.Name = "cmdUltimo"
        Me.cmdUltimo.Size = New System.Drawing.Size(24, 23)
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
        Me.cmdProximo.Location = New System.Drawing.Point(621, 50)
        Me.cmdProximo.Name = "cmdProximo"
        Me.cmdProximo.Size = New System.Drawing.Size(25, 23)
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
        Me.cmdAnterior.Location = New System.Drawing.Point(594, 50)
        Me.cmdAnterior.Name = "cmdAnterior"
        Me.cmdAnterior.Size = New System.Drawing.Size(25, 23)
        Me.cmdAnterior.TabIndex = 2
        Me.cmdAnterior.UseVisualStyleBackColor = False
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
        Me.cmdPrimeiro.Location = New System.Drawing.Point(567, 50)
        Me.cmdPrimeiro.Name = "cmdPrimeiro"
        Me.cmdPrimeiro.Size = New System.Drawing.Size(25, 23)
        Me.cmdPrimeiro.TabIndex = 1
        Me.cmdPrimeiro.UseVisualStyleBackColor = False
        '
        'Prev
        '
        Me.Prev.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Prev.BackgroundImage = CType(resources.GetObject("Prev.BackgroundImage"), System.Drawing.Image)
        Me.Prev.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Prev.DiretoImpressora = False
        Me.Prev.Location = New System.Drawing.Point(628, 30)
        Me.Prev.Name = "Prev"
        Me.Prev.Orientacao = WindowsControlLibrary1.WayPreview.TipoOrientacao.Retrato
        Me.Prev.Size = New System.Drawing.Size(35, 29)
        Me.Prev.TabIndex = 40
        Me.Prev.Visible = False
        Me.Prev.Zoom = 100
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Gainsboro
        Me.Label9.Location = New System.Drawing.Point(0, 68)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(717, 10)
        Me.Label9.TabIndex = 43
        '
        'Grade
        '
        Me.Grade.AllowUserToAddRows = False
        Me.Grade.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Grade.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.Grade.BackgroundColor = System.Drawing.Color.White
        Me.Grade.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Grade.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grade.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.Grade.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grade.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Id_Corrida, Me.Id_Produto, Me.TipoItem, Me.NomeProduto, Me.PadraoDim, Me.Especificacao, Me.Corrida, Me.Quantidade, Me.NomePessoa})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Grade.DefaultCellStyle = DataGridViewCellStyle2
        Me.Grade.Location = New System.Drawing.Point(2, 154)
        Me.Grade.MultiSelect = False
        Me.Grade.Name = "Grade"
        Me.Grade.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grade.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.Grade.RowHeadersVisible = False
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Grade.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.Grade.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Grade.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.Grade.ShowEditingIcon = False
        Me.Grade.Size = New System.Drawing.Size(669, 166)
        Me.Grade.TabIndex = 27
        Me.Grade.Tag = "0"
        '
        'pnItens
        '
        Me.pnItens.Controls.Add(Me.cmdNovoItem)
        Me.pnItens.Controls.Add(Me.cmdAlterarItem)
        Me.pnItens.Controls.Add(Me.cmdExcluirItem)
        Me.pnItens.Enabled = False
        Me.pnItens.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnItens.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pnItens.Location = New System.Drawing.Point(2, 322)
        Me.pnItens.Name = "pnItens"
        Me.pnItens.Size = New System.Drawing.Size(118, 133)
        Me.pnItens.TabIndex = 28
        Me.pnItens.TabStop = False
        Me.pnItens.Text = "Itens do certificado"
        '
        'txtEmissao
        '
        Me.txtEmissao.DataType = BelneRex.WayText.TipoCampo.Data
        Me.txtEmissao.EnterToTab = BelneRex.WayText.ETab.Yes
        Me.txtEmissao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmissao.KeyDisabled = False
        Me.txtEmissao.Location = New System.Drawing.Point(89, 105)
        Me.txtEmissao.MaxLength = 50
        Me.txtEmissao.Name = "txtEmissao"
        Me.txtEmissao.ReadOnly = True
        Me.txtEmissao.Size = New System.Drawing.Size(90, 20)
        Me.txtEmissao.TabIndex = 31
        Me.txtEmissao.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtEmissao.TextFormat = "00/00/0000"
        Me.txtEmissao.WayDefaultValue = Nothing
        Me.txtEmissao.WayFieldDs = "Emissao"
        Me.txtEmissao.WayNameDs = "Tabela"
        Me.txtEmissao.WayTag1 = Nothing
        '
        'lblNome
        '
        Me.lblNome.AutoSize = True
        Me.lblNome.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNome.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblNome.Location = New System.Drawing.Point(2, 109)
        Me.lblNome.Name = "lblNome"
        Me.lblNome.Size = New System.Drawing.Size(87, 14)
        Me.lblNome.TabIndex = 31
        Me.lblNome.Text = "Data da emissão"
        '
        'txtCodigo
        '
        Me.txtCodigo.DataType = BelneRex.WayText.TipoCampo.Inteiro
        Me.txtCodigo.EnterToTab = BelneRex.WayText.ETab.Yes
        Me.txtCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.KeyDisabled = False
        Me.txtCodigo.Location = New System.Drawing.Point(89, 83)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.ReadOnly = True
        Me.txtCodigo.Size = New System.Drawing.Size(90, 20)
        Me.txtCodigo.TabIndex = 30
        Me.txtCodigo.Text = "0"
        Me.txtCodigo.TextFormat = Nothing
        Me.txtCodigo.WayDefaultValue = "0"
        Me.txtCodigo.WayFieldDs = "Id_Certificado"
        Me.txtCodigo.WayNameDs = "Tabela"
        Me.txtCodigo.WayTag1 = Nothing
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(2, 87)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(73, 14)
        Me.Label3.TabIndex = 29
        Me.Label3.Text = "Certificado nº"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(232, 109)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 14)
        Me.Label4.TabIndex = 34
        Me.Label4.Text = "Cliente"
        '
        'txtPedido
        '
        Me.txtPedido.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtPedido.EnterToTab = BelneRex.WayText.ETab.Yes
        Me.txtPedido.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPedido.KeyDisabled = False
        Me.txtPedido.Location = New System.Drawing.Point(307, 128)
        Me.txtPedido.MaxLength = 50
        Me.txtPedido.Name = "txtPedido"
        Me.txtPedido.ReadOnly = True
        Me.txtPedido.Size = New System.Drawing.Size(114, 20)
        Me.txtPedido.TabIndex = 34
        Me.txtPedido.TextFormat = Nothing
        Me.txtPedido.WayDefaultValue = Nothing
        Me.txtPedido.WayFieldDs = "Pedido"
        Me.txtPedido.WayNameDs = "Tabela"
        Me.txtPedido.WayTag1 = Nothing
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(232, 132)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 14)
        Me.Label5.TabIndex = 37
        Me.Label5.Text = "Pedido nº"
        '
        'txtNotaFiscal
        '
        Me.txtNotaFiscal.DataType = BelneRex.WayText.TipoCampo.Inteiro
        Me.txtNotaFiscal.EnterToTab = BelneRex.WayText.ETab.Yes
        Me.txtNotaFiscal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNotaFiscal.KeyDisabled = False
        Me.txtNotaFiscal.Location = New System.Drawing.Point(89, 128)
        Me.txtNotaFiscal.Name = "txtNotaFiscal"
        Me.txtNotaFiscal.ReadOnly = True
        Me.txtNotaFiscal.Size = New System.Drawing.Size(90, 20)
        Me.txtNotaFiscal.TabIndex = 33
        Me.txtNotaFiscal.Text = "0"
        Me.txtNotaFiscal.TextFormat = Nothing
        Me.txtNotaFiscal.WayDefaultValue = "0"
        Me.txtNotaFiscal.WayFieldDs = "NotaFiscal"
        Me.txtNotaFiscal.WayNameDs = "Tabela"
        Me.txtNotaFiscal.WayTag1 = Nothing
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(2, 132)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(58, 14)
        Me.Label6.TabIndex = 35
        Me.Label6.Text = "Nota fiscal"
        '
        'txtObser8
        '
        Me.txtObser8.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtObser8.EnterToTab = BelneRex.WayText.ETab.Yes
        Me.txtObser8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObser8.KeyDisabled = False
        Me.txtObser8.Location = New System.Drawing.Point(235, 486)
        Me.txtObser8.MaxLength = 45
        Me.txtObser8.Name = "txtObser8"
        Me.txtObser8.ReadOnly = True
        Me.txtObser8.Size = New System.Drawing.Size(330, 20)
        Me.txtObser8.TabIndex = 60
        Me.txtObser8.TextFormat = Nothing
        Me.txtObser8.WayDefaultValue = Nothing
        Me.txtObser8.WayFieldDs = "Obser8"
        Me.txtObser8.WayNameDs = "Tabela"
        Me.txtObser8.WayTag1 = Nothing
        '
        'txtObser7
        '
        Me.txtObser7.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtObser7.EnterToTab = BelneRex.WayText.ETab.Yes
        Me.txtObser7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObser7.KeyDisabled = False
        Me.txtObser7.Location = New System.Drawing.Point(235, 466)
        Me.txtObser7.MaxLength = 45
        Me.txtObser7.Name = "txtObser7"
        Me.txtObser7.ReadOnly = True
        Me.txtObser7.Size = New System.Drawing.Size(330, 20)
        Me.txtObser7.TabIndex = 59
        Me.txtObser7.TextFormat = Nothing
        Me.txtObser7.WayDefaultValue = Nothing
        Me.txtObser7.WayFieldDs = "Obser7"
        Me.txtObser7.WayNameDs = "Tabela"
        Me.txtObser7.WayTag1 = Nothing
        '
        'txtObser6
        '
        Me.txtObser6.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtObser6.EnterToTab = BelneRex.WayText.ETab.Yes
        Me.txtObser6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObser6.KeyDisabled = False
        Me.txtObser6.Location = New System.Drawing.Point(235, 446)
        Me.txtObser6.MaxLength = 45
        Me.txtObser6.Name = "txtObser6"
        Me.txtObser6.ReadOnly = True
        Me.txtObser6.Size = New System.Drawing.Size(330, 20)
        Me.txtObser6.TabIndex = 58
        Me.txtObser6.TextFormat = Nothing
        Me.txtObser6.WayDefaultValue = Nothing
        Me.txtObser6.WayFieldDs = "Obser6"
        Me.txtObser6.WayNameDs = "Tabela"
        Me.txtObser6.WayTag1 = Nothing
        '
        'txtObser5
        '
        Me.txtObser5.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtObser5.EnterToTab = BelneRex.WayText.ETab.Yes
        Me.txtObser5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObser5.KeyDisabled = False
        Me.txtObser5.Location = New System.Drawing.Point(235, 426)
        Me.txtObser5.MaxLength = 45
        Me.txtObser5.Name = "txtObser5"
        Me.txtObser5.ReadOnly = True
        Me.txtObser5.Size = New System.Drawing.Size(330, 20)
        Me.txtObser5.TabIndex = 57
        Me.txtObser5.TextFormat = Nothing
        Me.txtObser5.WayDefaultValue = Nothing
        Me.txtObser5.WayFieldDs = "Obser5"
        Me.txtObser5.WayNameDs = "Tabela"
        Me.txtObser5.WayTag1 = Nothing
        '
        'txtObser4
        '
        Me.txtObser4.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtObser4.EnterToTab = BelneRex.WayText.ETab.Yes
        Me.txtObser4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObser4.KeyDisabled = False
        Me.txtObser4.Location = New System.Drawing.Point(235, 406)
        Me.txtObser4.MaxLength = 45
        Me.txtObser4.Name = "txtObser4"
        Me.txtObser4.ReadOnly = True
        Me.txtObser4.Size = New System.Drawing.Size(330, 20)
        Me.txtObser4.TabIndex = 56
        Me.txtObser4.TextFormat = Nothing
        Me.txtObser4.WayDefaultValue = Nothing
        Me.txtObser4.WayFieldDs = "Obser4"
        Me.txtObser4.WayNameDs = "Tabela"
        Me.txtObser4.WayTag1 = Nothing
        '
        'txtObser3
        '
        Me.txtObser3.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtObser3.EnterToTab = BelneRex.WayText.ETab.Yes
        Me.txtObser3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObser3.KeyDisabled = False
        Me.txtObser3.Location = New System.Drawing.Point(235, 386)
        Me.txtObser3.MaxLength = 45
        Me.txtObser3.Name = "txtObser3"
        Me.txtObser3.ReadOnly = True
        Me.txtObser3.Size = New System.Drawing.Size(330, 20)
        Me.txtObser3.TabIndex = 55
        Me.txtObser3.TextFormat = Nothing
        Me.txtObser3.WayDefaultValue = Nothing
        Me.txtObser3.WayFieldDs = "Obser3"
        Me.txtObser3.WayNameDs = "Tabela"
        Me.txtObser3.WayTag1 = Nothing
        '
        'txtObser2
        '
        Me.txtObser2.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtObser2.EnterToTab = BelneRex.WayText.ETab.Yes
        Me.txtObser2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObser2.KeyDisabled = False
        Me.txtObser2.Location = New System.Drawing.Point(235, 366)
        Me.txtObser2.MaxLength = 45
        Me.txtObser2.Name = "txtObser2"
        Me.txtObser2.ReadOnly = True
        Me.txtObser2.Size = New System.Drawing.Size(330, 20)
        Me.txtObser2.TabIndex = 54
        Me.txtObser2.TextFormat = Nothing
        Me.txtObser2.WayDefaultValue = Nothing
        Me.txtObser2.WayFieldDs = "Obser2"
        Me.txtObser2.WayNameDs = "Tabela"
        Me.txtObser2.WayTag1 = Nothing
        '
        'txtObser1
        '
        Me.txtObser1.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtObser1.EnterToTab = BelneRex.WayText.ETab.Yes
        Me.txtObser1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObser1.KeyDisabled = False
        Me.txtObser1.Location = New System.Drawing.Point(235, 346)
        Me.txtObser1.MaxLength = 45
        Me.txtObser1.Name = "txtObser1"
        Me.txtObser1.ReadOnly = True
        Me.txtObser1.Size = New System.Drawing.Size(330, 20)
        Me.txtObser1.TabIndex = 53
        Me.txtObser1.TextFormat = Nothing
        Me.txtObser1.WayDefaultValue = Nothing
        Me.txtObser1.WayFieldDs = "Obser1"
        Me.txtObser1.WayNameDs = "Tabela"
        Me.txtObser1.WayTag1 = Nothing
        '
        'txtObservacoes
        '
        Me.txtObservacoes.Descricao = ""
        Me.txtObservacoes.Enabled = False
        Me.txtObservacoes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservacoes.ID = ""
        Me.txtObservacoes.Location = New System.Drawing.Point(172, 325)
        Me.txtObservacoes.Name = "txtObservacoes"
        Me.txtObservacoes.Way_ReadOnly = False
        Me.txtObservacoes.Size = New System.Drawing.Size(412, 20)
        Me.txtObservacoes.TabIndex = 52
        Me.txtObservacoes.TabStop = False
        Me.txtObservacoes.TipoConexao = DalteTia.GaltaDex.TipoBancoDados.FireBird
        Me.txtObservacoes.Way_AlturaBrowse = 0.0!
        Me.txtObservacoes.Way_ApresentarBrowse = True
        Me.txtObservacoes.Way_ApresentarID = True
        Me.txtObservacoes.Way_ColDescricao = 1
        Me.txtObservacoes.Way_ColId = 0
        Me.txtObservacoes.Way_IdCharCasing = DalteTia.GaltaDex.CharCase.Normal
        Me.txtObservacoes.Way_LarguraBrowse = 600.0!
        Me.txtObservacoes.Way_LarguraID = 64.0!
        Me.txtObservacoes.Way_NomeDescricao = "Descricao"
        Me.txtObservacoes.Way_NomeID = "Id_Observacao"
        Me.txtObservacoes.Way_SoNumeros = False
        Me.txtObservacoes.Way_SQLBuscarDescricao = "Select Id_Observacao, Nome as Descricao, Obser1, Obser2, Obser3, Obser4, Obser5, O" & _
            "bser6, Obser7, Obser8 from Observacoes where Nome like  '#DESCRICAO%'"
        Me.txtObservacoes.Way_SQLBuscarID = "Select Id_Observacao, Nome as Descricao, Obser1, Obser2, Obser3, Obser4, Obser5, O" & _
            "bser6, Obser7, Obser8 from Observacoes where Id_Observacao = #ID"
        Me.txtObservacoes.Way_StringConexao = ""
        Me.txtObservacoes.Way_TxtCharCasing = DalteTia.GaltaDex.CharCase.Normal
        Me.txtObservacoes.Way_ValorDefault = ""
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(139, 329)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(32, 14)
        Me.Label7.TabIndex = 61
        Me.Label7.Text = "OBS."
        '
        'txtCliente
        '
        Me.txtCliente.Descricao = ""
        Me.txtCliente.ID = ""
        Me.txtCliente.Location = New System.Drawing.Point(307, 102)
        Me.txtCliente.Name = "txtCliente"
        Me.txtCliente.Way_ReadOnly = False
        Me.txtCliente.Size = New System.Drawing.Size(337, 20)
        Me.txtCliente.TabIndex = 32
        Me.txtCliente.TipoConexao = DalteTia.GaltaDex.TipoBancoDados.FireBird
        Me.txtCliente.Way_AlturaBrowse = 0.0!
        Me.txtCliente.Way_ApresentarBrowse = True
        Me.txtCliente.Way_ApresentarID = True
        Me.txtCliente.Way_ColDescricao = 1
        Me.txtCliente.Way_ColId = 0
        Me.txtCliente.Way_IdCharCasing = DalteTia.GaltaDex.CharCase.Normal
        Me.txtCliente.Way_LarguraBrowse = 600.0!
        Me.txtCliente.Way_LarguraID = 64.0!
        Me.txtCliente.Way_NomeDescricao = "Nome_Fantasia"
        Me.txtCliente.Way_NomeID = "Id_Pessoa"
        Me.txtCliente.Way_SoNumeros = True
        Me.txtCliente.Way_SQLBuscarDescricao = "Select Id_Pessoa,  Fantasia as Nome_Fantasia, Nome from Pessoas where UPPER(Fanta" & _
            "sia) like  UPPER('#DESCRICAO%') order by Fantasia"
        Me.txtCliente.Way_SQLBuscarID = "Select Id_Pessoa,  Fantasia as Nome_Fantasia, Nome from Pessoas where Id_Pessoa = #ID"
        Me.txtCliente.Way_StringConexao = ""
        Me.txtCliente.Way_TxtCharCasing = DalteTia.GaltaDex.CharCase.Normal
        Me.txtCliente.Way_ValorDefault = "0"
        '
        'Id_Corrida
        '
        Me.Id_Corrida.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Id_Corrida.DefaultCellStyle = DataGridViewCellStyle5
        Me.Id_Corrida.HeaderText = "Id_Corrida"
        Me.Id_Corrida.MinimumWidth = 2
        Me.Id_Corrida.Name = "Id_Corrida"
        Me.Id_Corrida.ReadOnly = True
        Me.Id_Corrida.Visible = False
        Me.Id_Corrida.Width = 61
        '
        'Id_Produto
        '
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Id_Produto.DefaultCellStyle = DataGridViewCellStyle6
        Me.Id_Produto.HeaderText = "Cód.Produto"
        Me.Id_Produto.Name = "Id_Produto"
        Me.Id_Produto.ReadOnly = True
        Me.Id_Produto.Width = 75
        '
        'TipoItem
        '
        Me.TipoItem.HeaderText = "Tp"
        Me.TipoItem.Name = "TipoItem"
        Me.TipoItem.ReadOnly = True
        Me.TipoItem.Width = 30
        '
        'NomeProduto
        '
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NomeProduto.DefaultCellStyle = DataGridViewCellStyle7
        Me.NomeProduto.HeaderText = "Descrição do produto"
        Me.NomeProduto.Name = "NomeProduto"
        Me.NomeProduto.ReadOnly = True
        Me.NomeProduto.Width = 200
        '
        'PadraoDim
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PadraoDim.DefaultCellStyle = DataGridViewCellStyle8
        Me.PadraoDim.HeaderText = "Padrão Dim."
        Me.PadraoDim.Name = "PadraoDim"
        Me.PadraoDim.ReadOnly = True
        Me.PadraoDim.Width = 90
        '
        'Especificacao
        '
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Especificacao.DefaultCellStyle = DataGridViewCellStyle9
        Me.Especificacao.HeaderText = "Especificação"
        Me.Especificacao.Name = "Especificacao"
        Me.Especificacao.ReadOnly = True
        '
        'Corrida
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Corrida.DefaultCellStyle = DataGridViewCellStyle10
        Me.Corrida.HeaderText = "Corrida"
        Me.Corrida.Name = "Corrida"
        Me.Corrida.ReadOnly = True
        '
        'Quantidade
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Quantidade.DefaultCellStyle = DataGridViewCellStyle11
        Me.Quantidade.HeaderText = "Quant."
        Me.Quantidade.Name = "Quantidade"
        Me.Quantidade.ReadOnly = True
        Me.Quantidade.Width = 60
        '
        'NomePessoa
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NomePessoa.DefaultCellStyle = DataGridViewCellStyle17
        Me.NomePessoa.HeaderText = "Nome Fantasia do fornecedor"
        Me.NomePessoa.Name = "NomePessoa"
        Me.NomePessoa.ReadOnly = True
        Me.NomePessoa.Width = 200
        '
        'frmCertificados
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(679, 525)
        Me.Controls.Add(Me.txtCliente)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtObservacoes)
        Me.Controls.Add(Me.txtObser8)
        Me.Controls.Add(Me.txtObser7)
        Me.Controls.Add(Me.txtObser6)
        Me.Controls.Add(Me.txtObser5)
        Me.Controls.Add(Me.txtObser4)
        Me.Controls.Add(Me.txtObser3)
        Me.Controls.Add(Me.txtObser2)
        Me.Controls.Add(Me.txtObser1)
        Me.Controls.Add(Me.txtPedido)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtNotaFiscal)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtEmissao)
        Me.Controls.Add(Me.lblNome)
        Me.Controls.Add(Me.txtCodigo)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.panel1)
        Me.Controls.Add(Me.Grade)
        Me.Controls.Add(Me.pnItens)
        Me.MaximizeBox = False
        Me.Name = "frmCertificados"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Certificados"
        Me.panel1.ResumeLayout(False)
        Me.panel1.PerformLayout()
        CType(Me.Grade, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnItens.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Busca As DalteTia.GaltaDex
    Friend WithEvents cmdNovoItem As System.Windows.Forms.Button
    Private WithEvents cmdUltimo As System.Windows.Forms.Button
    Private WithEvents cmdProximo As System.Windows.Forms.Button
    Friend WithEvents cmdAlterarItem As System.Windows.Forms.Button
    Friend WithEvents cmdExcluirItem As System.Windows.Forms.Button
    Friend WithEvents cmdNovo As System.Windows.Forms.Button
    Friend WithEvents cmdAlterar As System.Windows.Forms.Button
    Private WithEvents cmdAnterior As System.Windows.Forms.Button
    Friend WithEvents cmdExcluir As System.Windows.Forms.Button
    Friend WithEvents cmdListagem As System.Windows.Forms.Button
    Private WithEvents cmdPrimeiro As System.Windows.Forms.Button
    Friend WithEvents cmdGravar As System.Windows.Forms.Button
    Friend WithEvents cmdDesfazer As System.Windows.Forms.Button
    Friend WithEvents Prev As WindowsControlLibrary1.WayPreview
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents panel1 As System.Windows.Forms.Panel
    Friend WithEvents Grade As System.Windows.Forms.DataGridView
    Friend WithEvents pnItens As System.Windows.Forms.GroupBox
    Friend WithEvents txtEmissao As BelneRex.WayText
    Friend WithEvents lblNome As System.Windows.Forms.Label
    Friend WithEvents txtCodigo As BelneRex.WayText
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtPedido As BelneRex.WayText
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtNotaFiscal As BelneRex.WayText
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtObser8 As BelneRex.WayText
    Friend WithEvents txtObser7 As BelneRex.WayText
    Friend WithEvents txtObser6 As BelneRex.WayText
    Friend WithEvents txtObser5 As BelneRex.WayText
    Friend WithEvents txtObser4 As BelneRex.WayText
    Friend WithEvents txtObser3 As BelneRex.WayText
    Friend WithEvents txtObser2 As BelneRex.WayText
    Friend WithEvents txtObser1 As BelneRex.WayText
    Friend WithEvents txtObservacoes As DalteTia.GaltaDex
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmdBusca As System.Windows.Forms.Button
    Friend WithEvents txtCliente As DalteTia.GaltaDex
    Friend WithEvents Id_Corrida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Id_Produto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipoItem As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NomeProduto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PadraoDim As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Especificacao As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Corrida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Quantidade As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NomePessoa As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
