<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmObservacoes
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmObservacoes))
        Me.panel1 = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.Busca = New DalteTia.GaltaDex
        Me.cmdNovo = New System.Windows.Forms.Button
        Me.cmdUltimo = New System.Windows.Forms.Button
        Me.cmdProximo = New System.Windows.Forms.Button
        Me.cmdAlterar = New System.Windows.Forms.Button
        Me.cmdAnterior = New System.Windows.Forms.Button
        Me.cmdExcluir = New System.Windows.Forms.Button
        Me.cmdListagem = New System.Windows.Forms.Button
        Me.cmdPrimeiro = New System.Windows.Forms.Button
        Me.cmdGravar = New System.Windows.Forms.Button
        Me.cmdDesfazer = New System.Windows.Forms.Button
        Me.Prev = New WindowsControlLibrary1.WayPreview
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblSeparador = New System.Windows.Forms.Label
        Me.txtNome = New BelneRex.WayText
        Me.lblNome = New System.Windows.Forms.Label
        Me.txtCodigo = New BelneRex.WayText
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtObser1 = New BelneRex.WayText
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtObser2 = New BelneRex.WayText
        Me.txtObser4 = New BelneRex.WayText
        Me.txtObser3 = New BelneRex.WayText
        Me.txtObser8 = New BelneRex.WayText
        Me.txtObser7 = New BelneRex.WayText
        Me.txtObser6 = New BelneRex.WayText
        Me.txtObser5 = New BelneRex.WayText
        Me.panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'panel1
        '
        Me.panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panel1.BackColor = System.Drawing.Color.White
        Me.panel1.BackgroundImage = My.Resources.Resources.img1mnu
        Me.panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.panel1.Controls.Add(Me.Label6)
        Me.panel1.Controls.Add(Me.Busca)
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
        Me.panel1.Controls.Add(Me.Label2)
        Me.panel1.Controls.Add(Me.Label1)
        Me.panel1.Controls.Add(Me.lblSeparador)
        Me.panel1.Location = New System.Drawing.Point(-1, -1)
        Me.panel1.Name = "panel1"
        Me.panel1.Size = New System.Drawing.Size(603, 80)
        Me.panel1.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Gray
        Me.Label6.Location = New System.Drawing.Point(71, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(51, 14)
        Me.Label6.TabIndex = 47
        Me.Label6.Text = "Localizar"
        '
        'Busca
        '
        Me.Busca.Descricao = ""
        Me.Busca.ID = ""
        Me.Busca.Location = New System.Drawing.Point(122, 20)
        Me.Busca.Name = "Busca"
        Me.Busca.Way_ReadOnly = False
        Me.Busca.Size = New System.Drawing.Size(409, 20)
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
        Me.Busca.Way_NomeDescricao = "Descricao"
        Me.Busca.Way_NomeID = "Id_Observacao"
        Me.Busca.Way_SoNumeros = True
        Me.Busca.Way_SQLBuscarDescricao = "Select Id_Observacao, Nome as Descricao from Observacoes where upper(Nome) like " & _
            " upper('#DESCRICAO%') order by Nome"
        Me.Busca.Way_SQLBuscarID = "Select Id_Observacao, Nome as Descricao from Observacoes where Id_Observacao = #ID"
        Me.Busca.Way_StringConexao = ""
        Me.Busca.Way_TxtCharCasing = DalteTia.GaltaDex.CharCase.Upper
        Me.Busca.Way_ValorDefault = "0"
        '
        'cmdNovo
        '
        Me.cmdNovo.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmdNovo.BackColor = System.Drawing.Color.Transparent
        Me.cmdNovo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdNovo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdNovo.Location = New System.Drawing.Point(4, 55)
        Me.cmdNovo.Name = "cmdNovo"
        Me.cmdNovo.Size = New System.Drawing.Size(66, 23)
        Me.cmdNovo.TabIndex = 5
        Me.cmdNovo.Text = "&Novo"
        Me.cmdNovo.UseVisualStyleBackColor = False
        '
        'cmdUltimo
        '
        Me.cmdUltimo.BackColor = System.Drawing.Color.Gainsboro
        Me.cmdUltimo.BackgroundImage = CType(resources.GetObject("cmdUltimo.BackgroundImage"), System.Drawing.Image)
        Me.cmdUltimo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdUltimo.FlatAppearance.BorderSize = 0
        Me.cmdUltimo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdUltimo.ImageKey = "(none)"
        Me.cmdUltimo.Location = New System.Drawing.Point(557, 54)
        Me.cmdUltimo.Name = "cmdUltimo"
        Me.cmdUltimo.Size = New System.Drawing.Size(28, 25)
        Me.cmdUltimo.TabIndex = 4
        Me.cmdUltimo.UseVisualStyleBackColor = False
        '
        'cmdProximo
        '
        Me.cmdProximo.BackColor = System.Drawing.Color.Gainsboro
        Me.cmdProximo.BackgroundImage = CType(resources.GetObject("cmdProximo.BackgroundImage"), System.Drawing.Image)
        Me.cmdProximo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdProximo.FlatAppearance.BorderSize = 0
        Me.cmdProximo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdProximo.ImageKey = "(none)"
        Me.cmdProximo.Location = New System.Drawing.Point(529, 54)
        Me.cmdProximo.Name = "cmdProximo"
        Me.cmdProximo.Size = New System.Drawing.Size(28, 25)
        Me.cmdProximo.TabIndex = 3
        Me.cmdProximo.UseVisualStyleBackColor = False
        '
        'cmdAlterar
        '
        Me.cmdAlterar.BackColor = System.Drawing.Color.Transparent
        Me.cmdAlterar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdAlterar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAlterar.Location = New System.Drawing.Point(74, 55)
        Me.cmdAlterar.Name = "cmdAlterar"
        Me.cmdAlterar.Size = New System.Drawing.Size(66, 23)
        Me.cmdAlterar.TabIndex = 6
        Me.cmdAlterar.Text = "&Alterar"
        Me.cmdAlterar.UseVisualStyleBackColor = False
        '
        'cmdAnterior
        '
        Me.cmdAnterior.BackColor = System.Drawing.Color.Gainsboro
        Me.cmdAnterior.BackgroundImage = CType(resources.GetObject("cmdAnterior.BackgroundImage"), System.Drawing.Image)
        Me.cmdAnterior.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdAnterior.FlatAppearance.BorderSize = 0
        Me.cmdAnterior.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAnterior.ImageKey = "(none)"
        Me.cmdAnterior.Location = New System.Drawing.Point(501, 54)
        Me.cmdAnterior.Name = "cmdAnterior"
        Me.cmdAnterior.Size = New System.Drawing.Size(28, 25)
        Me.cmdAnterior.TabIndex = 2
        Me.cmdAnterior.UseVisualStyleBackColor = False
        '
        'cmdExcluir
        '
        Me.cmdExcluir.BackColor = System.Drawing.Color.Transparent
        Me.cmdExcluir.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdExcluir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdExcluir.Location = New System.Drawing.Point(144, 55)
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
        Me.cmdListagem.Location = New System.Drawing.Point(214, 55)
        Me.cmdListagem.Name = "cmdListagem"
        Me.cmdListagem.Size = New System.Drawing.Size(66, 23)
        Me.cmdListagem.TabIndex = 8
        Me.cmdListagem.Text = "&Listagem"
        Me.cmdListagem.UseVisualStyleBackColor = False
        '
        'cmdPrimeiro
        '
        Me.cmdPrimeiro.BackColor = System.Drawing.Color.Gainsboro
        Me.cmdPrimeiro.BackgroundImage = CType(resources.GetObject("cmdPrimeiro.BackgroundImage"), System.Drawing.Image)
        Me.cmdPrimeiro.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdPrimeiro.FlatAppearance.BorderSize = 0
        Me.cmdPrimeiro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPrimeiro.ImageKey = "(none)"
        Me.cmdPrimeiro.Location = New System.Drawing.Point(473, 54)
        Me.cmdPrimeiro.Name = "cmdPrimeiro"
        Me.cmdPrimeiro.Size = New System.Drawing.Size(28, 25)
        Me.cmdPrimeiro.TabIndex = 1
        Me.cmdPrimeiro.UseVisualStyleBackColor = False
        '
        'cmdGravar
        '
        Me.cmdGravar.BackColor = System.Drawing.Color.Transparent
        Me.cmdGravar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdGravar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdGravar.Location = New System.Drawing.Point(228, 55)
        Me.cmdGravar.Name = "cmdGravar"
        Me.cmdGravar.Size = New System.Drawing.Size(66, 23)
        Me.cmdGravar.TabIndex = 19
        Me.cmdGravar.Text = "&Gravar"
        Me.cmdGravar.UseVisualStyleBackColor = False
        Me.cmdGravar.Visible = False
        '
        'cmdDesfazer
        '
        Me.cmdDesfazer.BackColor = System.Drawing.Color.Transparent
        Me.cmdDesfazer.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdDesfazer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdDesfazer.Location = New System.Drawing.Point(299, 55)
        Me.cmdDesfazer.Name = "cmdDesfazer"
        Me.cmdDesfazer.Size = New System.Drawing.Size(66, 23)
        Me.cmdDesfazer.TabIndex = 20
        Me.cmdDesfazer.Text = "&Desfazer"
        Me.cmdDesfazer.UseVisualStyleBackColor = False
        Me.cmdDesfazer.Visible = False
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
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(183, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 13)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Descrição resumida"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(119, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Código"
        '
        'lblSeparador
        '
        Me.lblSeparador.BackColor = System.Drawing.Color.Gainsboro
        Me.lblSeparador.Location = New System.Drawing.Point(-40, 75)
        Me.lblSeparador.Name = "lblSeparador"
        Me.lblSeparador.Size = New System.Drawing.Size(678, 10)
        Me.lblSeparador.TabIndex = 46
        '
        'txtNome
        '
        Me.txtNome.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtNome.EnterToTab = BelneRex.WayText.ETab.Yes
        Me.txtNome.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome.KeyDisabled = False
        Me.txtNome.Location = New System.Drawing.Point(130, 124)
        Me.txtNome.MaxLength = 50
        Me.txtNome.Name = "txtNome"
        Me.txtNome.ReadOnly = True
        Me.txtNome.Size = New System.Drawing.Size(336, 21)
        Me.txtNome.TabIndex = 10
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
        Me.lblNome.Location = New System.Drawing.Point(15, 128)
        Me.lblNome.Name = "lblNome"
        Me.lblNome.Size = New System.Drawing.Size(100, 13)
        Me.lblNome.TabIndex = 23
        Me.lblNome.Text = "Descrição resumida"
        '
        'txtCodigo
        '
        Me.txtCodigo.DataType = BelneRex.WayText.TipoCampo.Inteiro
        Me.txtCodigo.EnterToTab = BelneRex.WayText.ETab.Yes
        Me.txtCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.KeyDisabled = False
        Me.txtCodigo.Location = New System.Drawing.Point(130, 100)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.ReadOnly = True
        Me.txtCodigo.Size = New System.Drawing.Size(57, 21)
        Me.txtCodigo.TabIndex = 9
        Me.txtCodigo.Text = "0"
        Me.txtCodigo.TextFormat = Nothing
        Me.txtCodigo.WayDefaultValue = "0"
        Me.txtCodigo.WayFieldDs = "Id_Observacao"
        Me.txtCodigo.WayNameDs = "Tabela"
        Me.txtCodigo.WayTag1 = Nothing
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(15, 104)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 13)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "Código"
        '
        'txtObser1
        '
        Me.txtObser1.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtObser1.EnterToTab = BelneRex.WayText.ETab.Yes
        Me.txtObser1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObser1.KeyDisabled = False
        Me.txtObser1.Location = New System.Drawing.Point(130, 148)
        Me.txtObser1.MaxLength = 40
        Me.txtObser1.Name = "txtObser1"
        Me.txtObser1.ReadOnly = True
        Me.txtObser1.Size = New System.Drawing.Size(336, 21)
        Me.txtObser1.TabIndex = 11
        Me.txtObser1.TextFormat = Nothing
        Me.txtObser1.WayDefaultValue = Nothing
        Me.txtObser1.WayFieldDs = "Obser1"
        Me.txtObser1.WayNameDs = "Tabela"
        Me.txtObser1.WayTag1 = Nothing
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(15, 152)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(105, 13)
        Me.Label4.TabIndex = 25
        Me.Label4.Text = "Descrição detalhada"
        '
        'txtObser2
        '
        Me.txtObser2.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtObser2.EnterToTab = BelneRex.WayText.ETab.Yes
        Me.txtObser2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObser2.KeyDisabled = False
        Me.txtObser2.Location = New System.Drawing.Point(130, 172)
        Me.txtObser2.MaxLength = 40
        Me.txtObser2.Name = "txtObser2"
        Me.txtObser2.ReadOnly = True
        Me.txtObser2.Size = New System.Drawing.Size(336, 21)
        Me.txtObser2.TabIndex = 12
        Me.txtObser2.TextFormat = Nothing
        Me.txtObser2.WayDefaultValue = Nothing
        Me.txtObser2.WayFieldDs = "Obser2"
        Me.txtObser2.WayNameDs = "Tabela"
        Me.txtObser2.WayTag1 = Nothing
        '
        'txtObser4
        '
        Me.txtObser4.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtObser4.EnterToTab = BelneRex.WayText.ETab.Yes
        Me.txtObser4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObser4.KeyDisabled = False
        Me.txtObser4.Location = New System.Drawing.Point(130, 220)
        Me.txtObser4.MaxLength = 40
        Me.txtObser4.Name = "txtObser4"
        Me.txtObser4.ReadOnly = True
        Me.txtObser4.Size = New System.Drawing.Size(336, 21)
        Me.txtObser4.TabIndex = 14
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
        Me.txtObser3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObser3.KeyDisabled = False
        Me.txtObser3.Location = New System.Drawing.Point(130, 196)
        Me.txtObser3.MaxLength = 40
        Me.txtObser3.Name = "txtObser3"
        Me.txtObser3.ReadOnly = True
        Me.txtObser3.Size = New System.Drawing.Size(336, 21)
        Me.txtObser3.TabIndex = 13
        Me.txtObser3.TextFormat = Nothing
        Me.txtObser3.WayDefaultValue = Nothing
        Me.txtObser3.WayFieldDs = "Obser3"
        Me.txtObser3.WayNameDs = "Tabela"
        Me.txtObser3.WayTag1 = Nothing
        '
        'txtObser8
        '
        Me.txtObser8.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtObser8.EnterToTab = BelneRex.WayText.ETab.Yes
        Me.txtObser8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObser8.KeyDisabled = False
        Me.txtObser8.Location = New System.Drawing.Point(130, 316)
        Me.txtObser8.MaxLength = 40
        Me.txtObser8.Name = "txtObser8"
        Me.txtObser8.ReadOnly = True
        Me.txtObser8.Size = New System.Drawing.Size(336, 21)
        Me.txtObser8.TabIndex = 18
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
        Me.txtObser7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObser7.KeyDisabled = False
        Me.txtObser7.Location = New System.Drawing.Point(130, 292)
        Me.txtObser7.MaxLength = 40
        Me.txtObser7.Name = "txtObser7"
        Me.txtObser7.ReadOnly = True
        Me.txtObser7.Size = New System.Drawing.Size(336, 21)
        Me.txtObser7.TabIndex = 17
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
        Me.txtObser6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObser6.KeyDisabled = False
        Me.txtObser6.Location = New System.Drawing.Point(130, 268)
        Me.txtObser6.MaxLength = 40
        Me.txtObser6.Name = "txtObser6"
        Me.txtObser6.ReadOnly = True
        Me.txtObser6.Size = New System.Drawing.Size(336, 21)
        Me.txtObser6.TabIndex = 16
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
        Me.txtObser5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObser5.KeyDisabled = False
        Me.txtObser5.Location = New System.Drawing.Point(130, 244)
        Me.txtObser5.MaxLength = 40
        Me.txtObser5.Name = "txtObser5"
        Me.txtObser5.ReadOnly = True
        Me.txtObser5.Size = New System.Drawing.Size(336, 21)
        Me.txtObser5.TabIndex = 15
        Me.txtObser5.TextFormat = Nothing
        Me.txtObser5.WayDefaultValue = Nothing
        Me.txtObser5.WayFieldDs = "Obser5"
        Me.txtObser5.WayNameDs = "Tabela"
        Me.txtObser5.WayTag1 = Nothing
        '
        'frmObservacoes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(592, 347)
        Me.Controls.Add(Me.txtObser8)
        Me.Controls.Add(Me.txtObser7)
        Me.Controls.Add(Me.txtObser6)
        Me.Controls.Add(Me.txtObser5)
        Me.Controls.Add(Me.txtObser4)
        Me.Controls.Add(Me.txtObser3)
        Me.Controls.Add(Me.txtObser2)
        Me.Controls.Add(Me.txtObser1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtNome)
        Me.Controls.Add(Me.lblNome)
        Me.Controls.Add(Me.txtCodigo)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.panel1)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(800, 600)
        Me.Name = "frmObservacoes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Observações para os certificados"
        Me.panel1.ResumeLayout(False)
        Me.panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents panel1 As System.Windows.Forms.Panel
    Friend WithEvents Busca As DalteTia.GaltaDex
    Friend WithEvents cmdNovo As System.Windows.Forms.Button
    Private WithEvents cmdUltimo As System.Windows.Forms.Button
    Private WithEvents cmdProximo As System.Windows.Forms.Button
    Friend WithEvents cmdAlterar As System.Windows.Forms.Button
    Private WithEvents cmdAnterior As System.Windows.Forms.Button
    Friend WithEvents cmdExcluir As System.Windows.Forms.Button
    Friend WithEvents cmdListagem As System.Windows.Forms.Button
    Private WithEvents cmdPrimeiro As System.Windows.Forms.Button
    Friend WithEvents cmdGravar As System.Windows.Forms.Button
    Friend WithEvents cmdDesfazer As System.Windows.Forms.Button
    Friend WithEvents Prev As WindowsControlLibrary1.WayPreview
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtNome As BelneRex.WayText
    Friend WithEvents lblNome As System.Windows.Forms.Label
    Friend WithEvents txtCodigo As BelneRex.WayText
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtObser1 As BelneRex.WayText
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtObser2 As BelneRex.WayText
    Friend WithEvents txtObser4 As BelneRex.WayText
    Friend WithEvents txtObser3 As BelneRex.WayText
    Friend WithEvents txtObser8 As BelneRex.WayText
    Friend WithEvents txtObser7 As BelneRex.WayText
    Friend WithEvents txtObser6 As BelneRex.WayText
    Friend WithEvents txtObser5 As BelneRex.WayText
    Friend WithEvents lblSeparador As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
