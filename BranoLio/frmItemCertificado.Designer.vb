<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmItemCertificado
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
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Grade = New System.Windows.Forms.DataGridView()
        Me.Id_Corrida = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NomePessoa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Corrida = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Especificacao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PadraoDim = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtQuantidade = New BelneRex.WayText()
        Me.txtProduto = New DalteTia.GaltaDex()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdRetornar = New System.Windows.Forms.Button()
        Me.txtId_Corrida = New BelneRex.WayText()
        Me.cmdBuscaProduto = New System.Windows.Forms.Button()
        Me.pnTipoItem = New System.Windows.Forms.GroupBox()
        Me.optNormal = New System.Windows.Forms.RadioButton()
        Me.optPai = New System.Windows.Forms.RadioButton()
        Me.optFilho = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        CType(Me.Grade, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTipoItem.SuspendLayout()
        Me.SuspendLayout()
        '
        'Grade
        '
        Me.Grade.AllowUserToAddRows = False
        Me.Grade.AllowUserToDeleteRows = False
        Me.Grade.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Grade.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grade.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Id_Corrida, Me.NomePessoa, Me.Corrida, Me.Especificacao, Me.PadraoDim})
        Me.Grade.Location = New System.Drawing.Point(3, 190)
        Me.Grade.MultiSelect = False
        Me.Grade.Name = "Grade"
        Me.Grade.ReadOnly = True
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grade.RowHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.Grade.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grade.Size = New System.Drawing.Size(580, 235)
        Me.Grade.TabIndex = 5
        Me.Grade.Tag = "9999999999"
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
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NomePessoa.DefaultCellStyle = DataGridViewCellStyle19
        Me.NomePessoa.HeaderText = "Nome Fantasia do fornecedor"
        Me.NomePessoa.Name = "NomePessoa"
        Me.NomePessoa.ReadOnly = True
        Me.NomePessoa.Width = 200
        '
        'Corrida
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Corrida.DefaultCellStyle = DataGridViewCellStyle20
        Me.Corrida.HeaderText = "Corrida"
        Me.Corrida.Name = "Corrida"
        Me.Corrida.ReadOnly = True
        '
        'Especificacao
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Especificacao.DefaultCellStyle = DataGridViewCellStyle21
        Me.Especificacao.HeaderText = "Especificação"
        Me.Especificacao.Name = "Especificacao"
        Me.Especificacao.ReadOnly = True
        '
        'PadraoDim
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PadraoDim.DefaultCellStyle = DataGridViewCellStyle22
        Me.PadraoDim.HeaderText = "Padrão Dim."
        Me.PadraoDim.Name = "PadraoDim"
        Me.PadraoDim.ReadOnly = True
        '
        'txtQuantidade
        '
        Me.txtQuantidade.DataType = BelneRex.WayText.TipoCampo.Inteiro
        Me.txtQuantidade.EnterToTab = BelneRex.WayText.ETab.Yes
        Me.txtQuantidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQuantidade.KeyDisabled = False
        Me.txtQuantidade.Location = New System.Drawing.Point(103, 31)
        Me.txtQuantidade.Name = "txtQuantidade"
        Me.txtQuantidade.Size = New System.Drawing.Size(66, 21)
        Me.txtQuantidade.TabIndex = 1
        Me.txtQuantidade.Text = "0"
        Me.txtQuantidade.TextFormat = Nothing
        Me.txtQuantidade.WayDefaultValue = "0"
        Me.txtQuantidade.WayFieldDs = "Quantidade"
        Me.txtQuantidade.WayNameDs = "Tabela"
        Me.txtQuantidade.WayTag1 = Nothing
        '
        'txtProduto
        '
        Me.txtProduto.Descricao = ""
        Me.txtProduto.ID = ""
        Me.txtProduto.Location = New System.Drawing.Point(103, 5)
        Me.txtProduto.Name = "txtProduto"
        Me.txtProduto.Way_ReadOnly = False
        Me.txtProduto.Size = New System.Drawing.Size(429, 20)
        Me.txtProduto.TabIndex = 0
        Me.txtProduto.TipoConexao = DalteTia.GaltaDex.TipoBancoDados.FireBird
        Me.txtProduto.Way_AlturaBrowse = 0!
        Me.txtProduto.Way_ApresentarBrowse = True
        Me.txtProduto.Way_ApresentarID = True
        Me.txtProduto.Way_ColDescricao = 1
        Me.txtProduto.Way_ColId = 0
        Me.txtProduto.Way_IdCharCasing = DalteTia.GaltaDex.CharCase.Normal
        Me.txtProduto.Way_LarguraBrowse = 600.0!
        Me.txtProduto.Way_LarguraID = 64.0!
        Me.txtProduto.Way_NomeDescricao = "Nome"
        Me.txtProduto.Way_NomeID = "Id_Produto"
        Me.txtProduto.Way_SoNumeros = True
        Me.txtProduto.Way_SQLBuscarDescricao = "Select Id_Produto, Nome from Produtos where upper(Nome) like  upper('#DESCRICAO%')"
        Me.txtProduto.Way_SQLBuscarID = "Select Id_Produto, Nome from Produtos where Id_Produto = #ID"
        Me.txtProduto.Way_StringConexao = ""
        Me.txtProduto.Way_TxtCharCasing = DalteTia.GaltaDex.CharCase.Upper
        Me.txtProduto.Way_ValorDefault = "0"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(35, 36)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 13)
        Me.Label3.TabIndex = 24
        Me.Label3.Text = "Quantidade"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(35, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 13)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "Produto"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(0, 174)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(144, 13)
        Me.Label2.TabIndex = 29
        Me.Label2.Text = "Selecione a corrida desejada"
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Enabled = False
        Me.cmdOK.Location = New System.Drawing.Point(224, 433)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(70, 33)
        Me.cmdOK.TabIndex = 6
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'cmdRetornar
        '
        Me.cmdRetornar.BackColor = System.Drawing.SystemColors.Control
        Me.cmdRetornar.Location = New System.Drawing.Point(295, 433)
        Me.cmdRetornar.Name = "cmdRetornar"
        Me.cmdRetornar.Size = New System.Drawing.Size(70, 33)
        Me.cmdRetornar.TabIndex = 7
        Me.cmdRetornar.Text = "&Retornar"
        Me.cmdRetornar.UseVisualStyleBackColor = False
        '
        'txtId_Corrida
        '
        Me.txtId_Corrida.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtId_Corrida.EnterToTab = BelneRex.WayText.ETab.Yes
        Me.txtId_Corrida.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtId_Corrida.KeyDisabled = False
        Me.txtId_Corrida.Location = New System.Drawing.Point(469, 36)
        Me.txtId_Corrida.Name = "txtId_Corrida"
        Me.txtId_Corrida.Size = New System.Drawing.Size(66, 21)
        Me.txtId_Corrida.TabIndex = 30
        Me.txtId_Corrida.TextFormat = Nothing
        Me.txtId_Corrida.Visible = False
        Me.txtId_Corrida.WayDefaultValue = ""
        Me.txtId_Corrida.WayFieldDs = ""
        Me.txtId_Corrida.WayNameDs = ""
        Me.txtId_Corrida.WayTag1 = Nothing
        '
        'cmdBuscaProduto
        '
        Me.cmdBuscaProduto.Location = New System.Drawing.Point(538, 5)
        Me.cmdBuscaProduto.Name = "cmdBuscaProduto"
        Me.cmdBuscaProduto.Size = New System.Drawing.Size(33, 20)
        Me.cmdBuscaProduto.TabIndex = 48
        Me.cmdBuscaProduto.Text = "..."
        Me.cmdBuscaProduto.UseVisualStyleBackColor = True
        '
        'pnTipoItem
        '
        Me.pnTipoItem.Controls.Add(Me.Label5)
        Me.pnTipoItem.Controls.Add(Me.Label4)
        Me.pnTipoItem.Controls.Add(Me.optFilho)
        Me.pnTipoItem.Controls.Add(Me.optPai)
        Me.pnTipoItem.Controls.Add(Me.optNormal)
        Me.pnTipoItem.Location = New System.Drawing.Point(38, 58)
        Me.pnTipoItem.Name = "pnTipoItem"
        Me.pnTipoItem.Size = New System.Drawing.Size(497, 96)
        Me.pnTipoItem.TabIndex = 49
        Me.pnTipoItem.TabStop = False
        Me.pnTipoItem.Text = "Selecione o tipo de item"
        '
        'optNormal
        '
        Me.optNormal.AutoSize = True
        Me.optNormal.Checked = True
        Me.optNormal.Location = New System.Drawing.Point(10, 19)
        Me.optNormal.Name = "optNormal"
        Me.optNormal.Size = New System.Drawing.Size(79, 17)
        Me.optNormal.TabIndex = 2
        Me.optNormal.TabStop = True
        Me.optNormal.Text = "Item normal"
        Me.optNormal.UseVisualStyleBackColor = True
        '
        'optPai
        '
        Me.optPai.AutoSize = True
        Me.optPai.Location = New System.Drawing.Point(10, 42)
        Me.optPai.Name = "optPai"
        Me.optPai.Size = New System.Drawing.Size(65, 17)
        Me.optPai.TabIndex = 3
        Me.optPai.Text = "Item PAI"
        Me.optPai.UseVisualStyleBackColor = True
        '
        'optFilho
        '
        Me.optFilho.AutoSize = True
        Me.optFilho.Location = New System.Drawing.Point(10, 65)
        Me.optFilho.Name = "optFilho"
        Me.optFilho.Size = New System.Drawing.Size(79, 17)
        Me.optFilho.TabIndex = 4
        Me.optFilho.Text = "Item FILHO"
        Me.optFilho.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(101, 44)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(358, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "(Item que possui componentes, os quais serão relacionados no certificado)"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(101, 67)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(152, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "(Componentes de um item PAI)"
        '
        'frmItemCertificado
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(588, 493)
        Me.Controls.Add(Me.pnTipoItem)
        Me.Controls.Add(Me.cmdBuscaProduto)
        Me.Controls.Add(Me.txtId_Corrida)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdRetornar)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Grade)
        Me.Controls.Add(Me.txtQuantidade)
        Me.Controls.Add(Me.txtProduto)
        Me.Controls.Add(Me.Label3)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmItemCertificado"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Item do certificado"
        CType(Me.Grade, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTipoItem.ResumeLayout(False)
        Me.pnTipoItem.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Grade As System.Windows.Forms.DataGridView
    Friend WithEvents txtQuantidade As BelneRex.WayText
    Friend WithEvents txtProduto As DalteTia.GaltaDex
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdRetornar As System.Windows.Forms.Button
    Friend WithEvents Id_Corrida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NomePessoa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Corrida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Especificacao As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PadraoDim As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtId_Corrida As BelneRex.WayText
    Friend WithEvents cmdBuscaProduto As System.Windows.Forms.Button
    Friend WithEvents pnTipoItem As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents optFilho As System.Windows.Forms.RadioButton
    Friend WithEvents optPai As System.Windows.Forms.RadioButton
    Friend WithEvents optNormal As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
