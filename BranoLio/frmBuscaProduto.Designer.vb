<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBuscaProduto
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle2 = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle4 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle5 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle6 = New System.Windows.Forms.DataGridViewCellStyle
        Me.Grade = New System.Windows.Forms.DataGridView
        Me.ID_PRODUTO = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NOME = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FANTASIA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CORRIDA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label3 = New System.Windows.Forms.Label
        Me.panel1 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblDivisor = New System.Windows.Forms.Label
        Me.txtFornecedor = New DalteTia.GaltaDex
        Me.Label4 = New System.Windows.Forms.Label
        Me.cmdConsultar = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtCorrida = New BelneRex.WayText
        CType(Me.Grade, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Grade
        '
        Me.Grade.AllowUserToAddRows = False
        Me.Grade.AllowUserToDeleteRows = False
        Me.Grade.AllowUserToOrderColumns = True
        Me.Grade.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Grade.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Grade.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grade.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.Grade.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grade.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID_PRODUTO, Me.NOME, Me.FANTASIA, Me.CORRIDA})
        Me.Grade.Location = New System.Drawing.Point(1, 100)
        Me.Grade.MultiSelect = False
        Me.Grade.Name = "Grade"
        Me.Grade.ReadOnly = True
        Me.Grade.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grade.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.Grade.RowHeadersVisible = False
        Me.Grade.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.Grade.ShowEditingIcon = False
        Me.Grade.Size = New System.Drawing.Size(671, 340)
        Me.Grade.TabIndex = 4
        Me.Grade.Tag = "0"
        '
        'ID_PRODUTO
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        Me.ID_PRODUTO.DefaultCellStyle = DataGridViewCellStyle2
        Me.ID_PRODUTO.HeaderText = "CÓDIGO"
        Me.ID_PRODUTO.Name = "ID_PRODUTO"
        Me.ID_PRODUTO.ReadOnly = True
        Me.ID_PRODUTO.Width = 70
        '
        'NOME
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 6.75!)
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        Me.NOME.DefaultCellStyle = DataGridViewCellStyle4
        Me.NOME.HeaderText = "DESCRIÇÃO DO PRODUTO"
        Me.NOME.Name = "NOME"
        Me.NOME.ReadOnly = True
        Me.NOME.Width = 250
        '
        'FANTASIA
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Arial", 6.75!)
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        Me.FANTASIA.DefaultCellStyle = DataGridViewCellStyle5
        Me.FANTASIA.HeaderText = "FORNECEDOR"
        Me.FANTASIA.Name = "FANTASIA"
        Me.FANTASIA.ReadOnly = True
        Me.FANTASIA.Width = 170
        '
        'CORRIDA
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Arial", 6.75!)
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        Me.CORRIDA.DefaultCellStyle = DataGridViewCellStyle6
        Me.CORRIDA.HeaderText = "CORRIDA"
        Me.CORRIDA.Name = "CORRIDA"
        Me.CORRIDA.ReadOnly = True
        Me.CORRIDA.Width = 150
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(14, 443)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(316, 13)
        Me.Label3.TabIndex = 52
        Me.Label3.Text = "Apos efetuar a consulta, clique 2 vezes sobre o produto desejado"
        '
        'panel1
        '
        Me.panel1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.panel1.BackColor = System.Drawing.Color.White
        Me.panel1.BackgroundImage = My.Resources.Resources.img1mnu
        Me.panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.panel1.Controls.Add(Me.Label1)
        Me.panel1.Controls.Add(Me.lblDivisor)
        Me.panel1.Controls.Add(Me.txtFornecedor)
        Me.panel1.Controls.Add(Me.Label4)
        Me.panel1.Controls.Add(Me.cmdConsultar)
        Me.panel1.Controls.Add(Me.Label2)
        Me.panel1.Controls.Add(Me.txtCorrida)
        Me.panel1.Location = New System.Drawing.Point(1, 0)
        Me.panel1.Name = "panel1"
        Me.panel1.Size = New System.Drawing.Size(671, 94)
        Me.panel1.TabIndex = 53
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(217, 65)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(200, 13)
        Me.Label1.TabIndex = 53
        Me.Label1.Text = "O preenchimento dos campos é opcional"
        '
        'lblDivisor
        '
        Me.lblDivisor.BackColor = System.Drawing.Color.Gainsboro
        Me.lblDivisor.Location = New System.Drawing.Point(-36, 91)
        Me.lblDivisor.Name = "lblDivisor"
        Me.lblDivisor.Size = New System.Drawing.Size(718, 10)
        Me.lblDivisor.TabIndex = 44
        '
        'txtFornecedor
        '
        Me.txtFornecedor.Descricao = ""
        Me.txtFornecedor.ID = ""
        Me.txtFornecedor.Location = New System.Drawing.Point(12, 20)
        Me.txtFornecedor.Name = "txtFornecedor"
        Me.txtFornecedor.Way_ReadOnly = False
        Me.txtFornecedor.Size = New System.Drawing.Size(438, 20)
        Me.txtFornecedor.TabIndex = 1
        Me.txtFornecedor.TipoConexao = DalteTia.GaltaDex.TipoBancoDados.FireBird
        Me.txtFornecedor.Way_AlturaBrowse = 0.0!
        Me.txtFornecedor.Way_ApresentarBrowse = True
        Me.txtFornecedor.Way_ApresentarID = True
        Me.txtFornecedor.Way_ColDescricao = 1
        Me.txtFornecedor.Way_ColId = 0
        Me.txtFornecedor.Way_IdCharCasing = DalteTia.GaltaDex.CharCase.Upper
        Me.txtFornecedor.Way_LarguraBrowse = 600.0!
        Me.txtFornecedor.Way_LarguraID = 64.0!
        Me.txtFornecedor.Way_NomeDescricao = "Nome_Fantasia"
        Me.txtFornecedor.Way_NomeID = "Id_Pessoa"
        Me.txtFornecedor.Way_SoNumeros = True
        Me.txtFornecedor.Way_SQLBuscarDescricao = "Select Id_Pessoa,  Fantasia as Nome_Fantasia, Nome from Pessoas where UPPER(Fanta" & _
            "sia) like  UPPER('#DESCRICAO%') order by Fantasia"
        Me.txtFornecedor.Way_SQLBuscarID = "Select Id_Pessoa,  Fantasia as Nome_Fantasia, Nome from Pessoas where Id_Pessoa = #ID"
        Me.txtFornecedor.Way_StringConexao = ""
        Me.txtFornecedor.Way_TxtCharCasing = DalteTia.GaltaDex.CharCase.Upper
        Me.txtFornecedor.Way_ValorDefault = "0"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Gray
        Me.Label4.Location = New System.Drawing.Point(10, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(125, 14)
        Me.Label4.TabIndex = 36
        Me.Label4.Text = "Fornecedor  (0 = Todos)"
        '
        'cmdConsultar
        '
        Me.cmdConsultar.Location = New System.Drawing.Point(578, 20)
        Me.cmdConsultar.Name = "cmdConsultar"
        Me.cmdConsultar.Size = New System.Drawing.Size(87, 62)
        Me.cmdConsultar.TabIndex = 3
        Me.cmdConsultar.Text = "Consultar"
        Me.cmdConsultar.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(9, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 14)
        Me.Label2.TabIndex = 46
        Me.Label2.Text = "Corrida"
        '
        'txtCorrida
        '
        Me.txtCorrida.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtCorrida.EnterToTab = BelneRex.WayText.ETab.No
        Me.txtCorrida.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCorrida.KeyDisabled = False
        Me.txtCorrida.Location = New System.Drawing.Point(12, 62)
        Me.txtCorrida.MaxLength = 20
        Me.txtCorrida.Name = "txtCorrida"
        Me.txtCorrida.Size = New System.Drawing.Size(173, 20)
        Me.txtCorrida.TabIndex = 2
        Me.txtCorrida.TextFormat = Nothing
        Me.txtCorrida.WayDefaultValue = Nothing
        Me.txtCorrida.WayFieldDs = "Corrida"
        Me.txtCorrida.WayNameDs = "Tabela"
        Me.txtCorrida.WayTag1 = Nothing
        '
        'frmBuscaProduto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(678, 461)
        Me.Controls.Add(Me.Grade)
        Me.Controls.Add(Me.panel1)
        Me.Controls.Add(Me.Label3)
        Me.Name = "frmBuscaProduto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmBuscaProduto"
        CType(Me.Grade, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel1.ResumeLayout(False)
        Me.panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblDivisor As System.Windows.Forms.Label
    Friend WithEvents Grade As System.Windows.Forms.DataGridView
    Friend WithEvents txtFornecedor As DalteTia.GaltaDex
    Private WithEvents panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmdConsultar As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtCorrida As BelneRex.WayText
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ID_PRODUTO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NOME As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FANTASIA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CORRIDA As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
