<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProdutos
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProdutos))
        Me.pnDados = New System.Windows.Forms.Panel
        Me.txtNome = New BelneRex.WayText
        Me.lblNome = New System.Windows.Forms.Label
        Me.txtCodigo = New BelneRex.WayText
        Me.Label3 = New System.Windows.Forms.Label
        Me.Grade = New System.Windows.Forms.DataGridView
        Me.Id_Corrida = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NomePessoa = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Corrida = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Especificacao = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PadraoDim = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pnCorridas = New System.Windows.Forms.GroupBox
        Me.cmdNovaCorrida = New System.Windows.Forms.Button
        Me.cmdAlterarCorrida = New System.Windows.Forms.Button
        Me.cmdExcluirCorrida = New System.Windows.Forms.Button
        Me.cmdConsultarCorrida = New System.Windows.Forms.Button
        Me.panel1 = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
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
        Me.Label6 = New System.Windows.Forms.Label
        Me.cmdBuscaProduto = New System.Windows.Forms.Button
        Me.pnDados.SuspendLayout()
        CType(Me.Grade, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnCorridas.SuspendLayout()
        Me.panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnDados
        '
        Me.pnDados.BackColor = System.Drawing.Color.White
        Me.pnDados.Controls.Add(Me.txtNome)
        Me.pnDados.Controls.Add(Me.lblNome)
        Me.pnDados.Controls.Add(Me.txtCodigo)
        Me.pnDados.Controls.Add(Me.Label3)
        Me.pnDados.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pnDados.Location = New System.Drawing.Point(1, 88)
        Me.pnDados.Name = "pnDados"
        Me.pnDados.Size = New System.Drawing.Size(596, 54)
        Me.pnDados.TabIndex = 97
        '
        'txtNome
        '
        Me.txtNome.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtNome.EnterToTab = BelneRex.WayText.ETab.Yes
        Me.txtNome.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome.KeyDisabled = False
        Me.txtNome.Location = New System.Drawing.Point(88, 27)
        Me.txtNome.MaxLength = 50
        Me.txtNome.Name = "txtNome"
        Me.txtNome.ReadOnly = True
        Me.txtNome.Size = New System.Drawing.Size(459, 20)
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
        Me.lblNome.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNome.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblNome.Location = New System.Drawing.Point(20, 31)
        Me.lblNome.Name = "lblNome"
        Me.lblNome.Size = New System.Drawing.Size(56, 14)
        Me.lblNome.TabIndex = 2
        Me.lblNome.Text = "Descrição"
        '
        'txtCodigo
        '
        Me.txtCodigo.DataType = BelneRex.WayText.TipoCampo.Inteiro
        Me.txtCodigo.EnterToTab = BelneRex.WayText.ETab.Yes
        Me.txtCodigo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.KeyDisabled = False
        Me.txtCodigo.Location = New System.Drawing.Point(88, 3)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.ReadOnly = True
        Me.txtCodigo.Size = New System.Drawing.Size(114, 20)
        Me.txtCodigo.TabIndex = 9
        Me.txtCodigo.Text = "0"
        Me.txtCodigo.TextFormat = Nothing
        Me.txtCodigo.WayDefaultValue = "0"
        Me.txtCodigo.WayFieldDs = "Id_Produto"
        Me.txtCodigo.WayNameDs = "Tabela"
        Me.txtCodigo.WayTag1 = Nothing
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(20, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 14)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Código"
        '
        'Grade
        '
        Me.Grade.AllowUserToAddRows = False
        Me.Grade.AllowUserToDeleteRows = False
        Me.Grade.BackgroundColor = System.Drawing.Color.White
        Me.Grade.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grade.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.Grade.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grade.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Id_Corrida, Me.NomePessoa, Me.Corrida, Me.Especificacao, Me.PadraoDim})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Grade.DefaultCellStyle = DataGridViewCellStyle2
        Me.Grade.Location = New System.Drawing.Point(7, 165)
        Me.Grade.MultiSelect = False
        Me.Grade.Name = "Grade"
        Me.Grade.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grade.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.Grade.RowHeadersVisible = False
        Me.Grade.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Grade.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grade.Size = New System.Drawing.Size(587, 214)
        Me.Grade.TabIndex = 98
        '
        'Id_Corrida
        '
        Me.Id_Corrida.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.Id_Corrida.HeaderText = "Id_Corrida"
        Me.Id_Corrida.MinimumWidth = 2
        Me.Id_Corrida.Name = "Id_Corrida"
        Me.Id_Corrida.ReadOnly = True
        Me.Id_Corrida.Visible = False
        '
        'NomePessoa
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NomePessoa.DefaultCellStyle = DataGridViewCellStyle6
        Me.NomePessoa.HeaderText = "Nome Fantasia do fornecedor"
        Me.NomePessoa.Name = "NomePessoa"
        Me.NomePessoa.ReadOnly = True
        Me.NomePessoa.Width = 220
        '
        'Corrida
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Corrida.DefaultCellStyle = DataGridViewCellStyle4
        Me.Corrida.HeaderText = "Corrida"
        Me.Corrida.Name = "Corrida"
        Me.Corrida.ReadOnly = True
        Me.Corrida.Width = 110
        '
        'Especificacao
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Especificacao.DefaultCellStyle = DataGridViewCellStyle5
        Me.Especificacao.HeaderText = "Especificação"
        Me.Especificacao.Name = "Especificacao"
        Me.Especificacao.ReadOnly = True
        Me.Especificacao.Width = 110
        '
        'PadraoDim
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PadraoDim.DefaultCellStyle = DataGridViewCellStyle7
        Me.PadraoDim.HeaderText = "Padrão Dim."
        Me.PadraoDim.Name = "PadraoDim"
        Me.PadraoDim.ReadOnly = True
        '
        'pnCorridas
        '
        Me.pnCorridas.Controls.Add(Me.cmdNovaCorrida)
        Me.pnCorridas.Controls.Add(Me.cmdAlterarCorrida)
        Me.pnCorridas.Controls.Add(Me.cmdExcluirCorrida)
        Me.pnCorridas.Controls.Add(Me.cmdConsultarCorrida)
        Me.pnCorridas.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnCorridas.Location = New System.Drawing.Point(60, 383)
        Me.pnCorridas.Name = "pnCorridas"
        Me.pnCorridas.Size = New System.Drawing.Size(477, 52)
        Me.pnCorridas.TabIndex = 99
        Me.pnCorridas.TabStop = False
        Me.pnCorridas.Text = "Corridas de fabricação"
        '
        'cmdNovaCorrida
        '
        Me.cmdNovaCorrida.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNovaCorrida.Location = New System.Drawing.Point(74, 17)
        Me.cmdNovaCorrida.Name = "cmdNovaCorrida"
        Me.cmdNovaCorrida.Size = New System.Drawing.Size(79, 29)
        Me.cmdNovaCorrida.TabIndex = 13
        Me.cmdNovaCorrida.Text = "Nova corrida"
        Me.cmdNovaCorrida.UseVisualStyleBackColor = True
        '
        'cmdAlterarCorrida
        '
        Me.cmdAlterarCorrida.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAlterarCorrida.Location = New System.Drawing.Point(155, 17)
        Me.cmdAlterarCorrida.Name = "cmdAlterarCorrida"
        Me.cmdAlterarCorrida.Size = New System.Drawing.Size(79, 29)
        Me.cmdAlterarCorrida.TabIndex = 14
        Me.cmdAlterarCorrida.Tag = "0"
        Me.cmdAlterarCorrida.Text = "&Alterar"
        Me.cmdAlterarCorrida.UseVisualStyleBackColor = True
        '
        'cmdExcluirCorrida
        '
        Me.cmdExcluirCorrida.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExcluirCorrida.Location = New System.Drawing.Point(235, 17)
        Me.cmdExcluirCorrida.Name = "cmdExcluirCorrida"
        Me.cmdExcluirCorrida.Size = New System.Drawing.Size(79, 29)
        Me.cmdExcluirCorrida.TabIndex = 15
        Me.cmdExcluirCorrida.Text = "Excluir"
        Me.cmdExcluirCorrida.UseVisualStyleBackColor = True
        '
        'cmdConsultarCorrida
        '
        Me.cmdConsultarCorrida.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdConsultarCorrida.Location = New System.Drawing.Point(315, 17)
        Me.cmdConsultarCorrida.Name = "cmdConsultarCorrida"
        Me.cmdConsultarCorrida.Size = New System.Drawing.Size(79, 29)
        Me.cmdConsultarCorrida.TabIndex = 16
        Me.cmdConsultarCorrida.Text = "Consultar"
        Me.cmdConsultarCorrida.UseVisualStyleBackColor = True
        '
        'panel1
        '
        Me.panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panel1.BackColor = System.Drawing.Color.White
        Me.panel1.BackgroundImage = My.Resources.Resources.img1mnu
        Me.panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.panel1.Controls.Add(Me.cmdBuscaProduto)
        Me.panel1.Controls.Add(Me.Label5)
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
        Me.panel1.Location = New System.Drawing.Point(0, 0)
        Me.panel1.Name = "panel1"
        Me.panel1.Size = New System.Drawing.Size(614, 80)
        Me.panel1.TabIndex = 96
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(101, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 14)
        Me.Label5.TabIndex = 46
        Me.Label5.Text = "Localizar"
        '
        'Busca
        '
        Me.Busca.Descricao = ""
        Me.Busca.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Busca.ID = ""
        Me.Busca.Location = New System.Drawing.Point(154, 16)
        Me.Busca.Name = "Busca"
        Me.Busca.Way_ReadOnly = False
        Me.Busca.Size = New System.Drawing.Size(332, 20)
        Me.Busca.TabIndex = 0
        Me.Busca.TipoConexao = DalteTia.GaltaDex.TipoBancoDados.FireBird
        Me.Busca.Way_AlturaBrowse = 0!
        Me.Busca.Way_ApresentarBrowse = True
        Me.Busca.Way_ApresentarID = True
        Me.Busca.Way_ColDescricao = 1
        Me.Busca.Way_ColId = 0
        Me.Busca.Way_IdCharCasing = DalteTia.GaltaDex.CharCase.Normal
        Me.Busca.Way_LarguraBrowse = 600.0!
        Me.Busca.Way_LarguraID = 64.0!
        Me.Busca.Way_NomeDescricao = "Nome"
        Me.Busca.Way_NomeID = "Id_Produto"
        Me.Busca.Way_SoNumeros = True
        Me.Busca.Way_SQLBuscarDescricao = "Select Id_Produto, Nome from Produtos where UPPER(Nome) like  UPPER('#DESCRICAO%') " & _
            "order by Nome"
        Me.Busca.Way_SQLBuscarID = "Select Id_Produto, Nome from Produtos where Id_Produto = #ID"
        Me.Busca.Way_StringConexao = ""
        Me.Busca.Way_TxtCharCasing = DalteTia.GaltaDex.CharCase.Upper
        Me.Busca.Way_ValorDefault = "0"
        '
        'cmdNovo
        '
        Me.cmdNovo.BackColor = System.Drawing.Color.Transparent
        Me.cmdNovo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdNovo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdNovo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNovo.Location = New System.Drawing.Point(3, 55)
        Me.cmdNovo.Name = "cmdNovo"
        Me.cmdNovo.Size = New System.Drawing.Size(66, 23)
        Me.cmdNovo.TabIndex = 1
        Me.cmdNovo.Text = "&Novo"
        Me.cmdNovo.UseVisualStyleBackColor = False
        '
        'cmdUltimo
        '
        Me.cmdUltimo.BackColor = System.Drawing.Color.Gainsboro
        Me.cmdUltimo.BackgroundImage = CType(resources.GetObject("cmdUltimo.BackgroundImage"), System.Drawing.Image)
        Me.cmdUltimo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdUltimo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdUltimo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdUltimo.FlatAppearance.BorderSize = 0
        Me.cmdUltimo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.cmdUltimo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.cmdUltimo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdUltimo.ImageKey = "(none)"
        Me.cmdUltimo.Location = New System.Drawing.Point(556, 55)
        Me.cmdUltimo.Name = "cmdUltimo"
        Me.cmdUltimo.Size = New System.Drawing.Size(26, 25)
        Me.cmdUltimo.TabIndex = 8
        Me.cmdUltimo.UseVisualStyleBackColor = False
        '
        'cmdProximo
        '
        Me.cmdProximo.BackColor = System.Drawing.Color.Gainsboro
        Me.cmdProximo.BackgroundImage = CType(resources.GetObject("cmdProximo.BackgroundImage"), System.Drawing.Image)
        Me.cmdProximo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdProximo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdProximo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdProximo.FlatAppearance.BorderSize = 0
        Me.cmdProximo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.cmdProximo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.cmdProximo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdProximo.ImageKey = "(none)"
        Me.cmdProximo.Location = New System.Drawing.Point(527, 55)
        Me.cmdProximo.Name = "cmdProximo"
        Me.cmdProximo.Size = New System.Drawing.Size(27, 25)
        Me.cmdProximo.TabIndex = 7
        Me.cmdProximo.UseVisualStyleBackColor = False
        '
        'cmdAlterar
        '
        Me.cmdAlterar.BackColor = System.Drawing.Color.Transparent
        Me.cmdAlterar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdAlterar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAlterar.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAlterar.Location = New System.Drawing.Point(73, 55)
        Me.cmdAlterar.Name = "cmdAlterar"
        Me.cmdAlterar.Size = New System.Drawing.Size(66, 23)
        Me.cmdAlterar.TabIndex = 2
        Me.cmdAlterar.Text = "&Alterar"
        Me.cmdAlterar.UseVisualStyleBackColor = False
        '
        'cmdAnterior
        '
        Me.cmdAnterior.BackColor = System.Drawing.Color.Gainsboro
        Me.cmdAnterior.BackgroundImage = CType(resources.GetObject("cmdAnterior.BackgroundImage"), System.Drawing.Image)
        Me.cmdAnterior.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdAnterior.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdAnterior.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdAnterior.FlatAppearance.BorderSize = 0
        Me.cmdAnterior.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.cmdAnterior.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.cmdAnterior.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAnterior.ImageKey = "(none)"
        Me.cmdAnterior.Location = New System.Drawing.Point(498, 55)
        Me.cmdAnterior.Name = "cmdAnterior"
        Me.cmdAnterior.Size = New System.Drawing.Size(28, 25)
        Me.cmdAnterior.TabIndex = 6
        Me.cmdAnterior.UseVisualStyleBackColor = False
        '
        'cmdExcluir
        '
        Me.cmdExcluir.BackColor = System.Drawing.Color.Transparent
        Me.cmdExcluir.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdExcluir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdExcluir.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExcluir.Location = New System.Drawing.Point(143, 55)
        Me.cmdExcluir.Name = "cmdExcluir"
        Me.cmdExcluir.Size = New System.Drawing.Size(66, 23)
        Me.cmdExcluir.TabIndex = 3
        Me.cmdExcluir.Text = "&Excluir"
        Me.cmdExcluir.UseVisualStyleBackColor = False
        '
        'cmdListagem
        '
        Me.cmdListagem.BackColor = System.Drawing.Color.Transparent
        Me.cmdListagem.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdListagem.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdListagem.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdListagem.Location = New System.Drawing.Point(213, 55)
        Me.cmdListagem.Name = "cmdListagem"
        Me.cmdListagem.Size = New System.Drawing.Size(66, 23)
        Me.cmdListagem.TabIndex = 4
        Me.cmdListagem.Text = "&Listagem"
        Me.cmdListagem.UseVisualStyleBackColor = False
        '
        'cmdPrimeiro
        '
        Me.cmdPrimeiro.BackColor = System.Drawing.Color.Gainsboro
        Me.cmdPrimeiro.BackgroundImage = CType(resources.GetObject("cmdPrimeiro.BackgroundImage"), System.Drawing.Image)
        Me.cmdPrimeiro.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdPrimeiro.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdPrimeiro.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdPrimeiro.FlatAppearance.BorderSize = 0
        Me.cmdPrimeiro.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.cmdPrimeiro.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.cmdPrimeiro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPrimeiro.ImageKey = "(none)"
        Me.cmdPrimeiro.Location = New System.Drawing.Point(470, 55)
        Me.cmdPrimeiro.Name = "cmdPrimeiro"
        Me.cmdPrimeiro.Size = New System.Drawing.Size(28, 25)
        Me.cmdPrimeiro.TabIndex = 5
        Me.cmdPrimeiro.UseVisualStyleBackColor = False
        '
        'cmdGravar
        '
        Me.cmdGravar.BackColor = System.Drawing.Color.Transparent
        Me.cmdGravar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdGravar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdGravar.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGravar.Location = New System.Drawing.Point(234, 55)
        Me.cmdGravar.Name = "cmdGravar"
        Me.cmdGravar.Size = New System.Drawing.Size(66, 23)
        Me.cmdGravar.TabIndex = 11
        Me.cmdGravar.Text = "&Gravar"
        Me.cmdGravar.UseVisualStyleBackColor = False
        Me.cmdGravar.Visible = False
        '
        'cmdDesfazer
        '
        Me.cmdDesfazer.BackColor = System.Drawing.Color.Transparent
        Me.cmdDesfazer.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdDesfazer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdDesfazer.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDesfazer.Location = New System.Drawing.Point(305, 55)
        Me.cmdDesfazer.Name = "cmdDesfazer"
        Me.cmdDesfazer.Size = New System.Drawing.Size(66, 23)
        Me.cmdDesfazer.TabIndex = 12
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
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(215, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(111, 14)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Descrição do produto"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(151, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 14)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Código"
        '
        'lblSeparador
        '
        Me.lblSeparador.BackColor = System.Drawing.Color.Gainsboro
        Me.lblSeparador.Location = New System.Drawing.Point(-41, 75)
        Me.lblSeparador.Name = "lblSeparador"
        Me.lblSeparador.Size = New System.Drawing.Size(678, 10)
        Me.lblSeparador.TabIndex = 45
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.Location = New System.Drawing.Point(5, 151)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(188, 14)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "Corridas de fabricação deste produto"
        '
        'cmdBuscaProduto
        '
        Me.cmdBuscaProduto.Location = New System.Drawing.Point(492, 16)
        Me.cmdBuscaProduto.Name = "cmdBuscaProduto"
        Me.cmdBuscaProduto.Size = New System.Drawing.Size(33, 20)
        Me.cmdBuscaProduto.TabIndex = 47
        Me.cmdBuscaProduto.Text = "..."
        Me.cmdBuscaProduto.UseVisualStyleBackColor = True
        '
        'frmProdutos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(606, 445)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.pnCorridas)
        Me.Controls.Add(Me.Grade)
        Me.Controls.Add(Me.pnDados)
        Me.Controls.Add(Me.panel1)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(800, 600)
        Me.Name = "frmProdutos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Produtos"
        Me.pnDados.ResumeLayout(False)
        Me.pnDados.PerformLayout()
        CType(Me.Grade, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnCorridas.ResumeLayout(False)
        Me.panel1.ResumeLayout(False)
        Me.panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnDados As System.Windows.Forms.Panel
    Friend WithEvents txtNome As BelneRex.WayText
    Friend WithEvents lblNome As System.Windows.Forms.Label
    Friend WithEvents txtCodigo As BelneRex.WayText
    Friend WithEvents Label3 As System.Windows.Forms.Label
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
    Friend WithEvents Grade As System.Windows.Forms.DataGridView
    Friend WithEvents pnCorridas As System.Windows.Forms.GroupBox
    Friend WithEvents cmdNovaCorrida As System.Windows.Forms.Button
    Friend WithEvents cmdAlterarCorrida As System.Windows.Forms.Button
    Friend WithEvents cmdExcluirCorrida As System.Windows.Forms.Button
    Friend WithEvents cmdConsultarCorrida As System.Windows.Forms.Button
    Friend WithEvents Id_Corrida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NomePessoa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Corrida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Especificacao As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PadraoDim As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblSeparador As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmdBuscaProduto As System.Windows.Forms.Button
End Class
