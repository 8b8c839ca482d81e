<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBuscaCertificado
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle2 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle3 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle4 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle5 = New System.Windows.Forms.DataGridViewCellStyle
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtData1 = New BelneRex.WayText
        Me.lblNome = New System.Windows.Forms.Label
        Me.txtData2 = New BelneRex.WayText
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtPedido = New BelneRex.WayText
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtNotaFiscal = New BelneRex.WayText
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtCorrida = New BelneRex.WayText
        Me.Label2 = New System.Windows.Forms.Label
        Me.Grade = New System.Windows.Forms.DataGridView
        Me.Id_Certificado = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EMISSAO = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ID_PESSOA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NOME = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cmdConsultar = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtCliente = New DalteTia.GaltaDex
        Me.panel1 = New System.Windows.Forms.Panel
        Me.lblDivisor = New System.Windows.Forms.Label
        CType(Me.Grade, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Gray
        Me.Label4.Location = New System.Drawing.Point(10, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(98, 14)
        Me.Label4.TabIndex = 36
        Me.Label4.Text = "Cliente (0 = Todos)"
        '
        'txtData1
        '
        Me.txtData1.BackColor = System.Drawing.Color.White
        Me.txtData1.DataType = BelneRex.WayText.TipoCampo.Data
        Me.txtData1.EnterToTab = BelneRex.WayText.ETab.No
        Me.txtData1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtData1.KeyDisabled = False
        Me.txtData1.Location = New System.Drawing.Point(13, 66)
        Me.txtData1.MaxLength = 50
        Me.txtData1.Name = "txtData1"
        Me.txtData1.Size = New System.Drawing.Size(90, 20)
        Me.txtData1.TabIndex = 2
        Me.txtData1.Text = "00/00/0000"
        Me.txtData1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtData1.TextFormat = "00/00/0000"
        Me.txtData1.WayDefaultValue = "0"
        Me.txtData1.WayFieldDs = "txtData1"
        Me.txtData1.WayNameDs = "Tabela"
        Me.txtData1.WayTag1 = Nothing
        '
        'lblNome
        '
        Me.lblNome.AutoSize = True
        Me.lblNome.BackColor = System.Drawing.Color.Transparent
        Me.lblNome.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNome.ForeColor = System.Drawing.Color.Gray
        Me.lblNome.Location = New System.Drawing.Point(10, 52)
        Me.lblNome.Name = "lblNome"
        Me.lblNome.Size = New System.Drawing.Size(101, 14)
        Me.lblNome.TabIndex = 37
        Me.lblNome.Text = "Período de emissão"
        '
        'txtData2
        '
        Me.txtData2.BackColor = System.Drawing.Color.White
        Me.txtData2.DataType = BelneRex.WayText.TipoCampo.Data
        Me.txtData2.EnterToTab = BelneRex.WayText.ETab.No
        Me.txtData2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtData2.KeyDisabled = False
        Me.txtData2.Location = New System.Drawing.Point(117, 66)
        Me.txtData2.MaxLength = 50
        Me.txtData2.Name = "txtData2"
        Me.txtData2.Size = New System.Drawing.Size(90, 20)
        Me.txtData2.TabIndex = 3
        Me.txtData2.Text = "00/00/0000"
        Me.txtData2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtData2.TextFormat = "00/00/0000"
        Me.txtData2.WayDefaultValue = "0"
        Me.txtData2.WayFieldDs = "txtData2"
        Me.txtData2.WayNameDs = "Tabela"
        Me.txtData2.WayTag1 = Nothing
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(103, 69)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(13, 14)
        Me.Label1.TabIndex = 40
        Me.Label1.Text = "a"
        '
        'txtPedido
        '
        Me.txtPedido.BackColor = System.Drawing.Color.White
        Me.txtPedido.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtPedido.EnterToTab = BelneRex.WayText.ETab.No
        Me.txtPedido.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPedido.KeyDisabled = False
        Me.txtPedido.Location = New System.Drawing.Point(298, 66)
        Me.txtPedido.MaxLength = 50
        Me.txtPedido.Name = "txtPedido"
        Me.txtPedido.Size = New System.Drawing.Size(92, 20)
        Me.txtPedido.TabIndex = 5
        Me.txtPedido.TextFormat = Nothing
        Me.txtPedido.WayDefaultValue = Nothing
        Me.txtPedido.WayFieldDs = "Pedido"
        Me.txtPedido.WayNameDs = "Tabela"
        Me.txtPedido.WayTag1 = Nothing
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(295, 52)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 14)
        Me.Label5.TabIndex = 44
        Me.Label5.Text = "Pedido nº"
        '
        'txtNotaFiscal
        '
        Me.txtNotaFiscal.BackColor = System.Drawing.Color.White
        Me.txtNotaFiscal.DataType = BelneRex.WayText.TipoCampo.Inteiro
        Me.txtNotaFiscal.EnterToTab = BelneRex.WayText.ETab.No
        Me.txtNotaFiscal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNotaFiscal.KeyDisabled = False
        Me.txtNotaFiscal.Location = New System.Drawing.Point(213, 66)
        Me.txtNotaFiscal.Name = "txtNotaFiscal"
        Me.txtNotaFiscal.Size = New System.Drawing.Size(77, 20)
        Me.txtNotaFiscal.TabIndex = 4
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
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Gray
        Me.Label6.Location = New System.Drawing.Point(210, 52)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(58, 14)
        Me.Label6.TabIndex = 43
        Me.Label6.Text = "Nota fiscal"
        '
        'txtCorrida
        '
        Me.txtCorrida.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtCorrida.EnterToTab = BelneRex.WayText.ETab.No
        Me.txtCorrida.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCorrida.KeyDisabled = False
        Me.txtCorrida.Location = New System.Drawing.Point(404, 20)
        Me.txtCorrida.MaxLength = 20
        Me.txtCorrida.Name = "txtCorrida"
        Me.txtCorrida.Size = New System.Drawing.Size(158, 20)
        Me.txtCorrida.TabIndex = 1
        Me.txtCorrida.TextFormat = Nothing
        Me.txtCorrida.WayDefaultValue = Nothing
        Me.txtCorrida.WayFieldDs = "Corrida"
        Me.txtCorrida.WayNameDs = "Tabela"
        Me.txtCorrida.WayTag1 = Nothing
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(401, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 14)
        Me.Label2.TabIndex = 46
        Me.Label2.Text = "Corrida"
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
        Me.Grade.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Id_Certificado, Me.EMISSAO, Me.ID_PESSOA, Me.NOME})
        Me.Grade.Location = New System.Drawing.Point(9, 118)
        Me.Grade.MultiSelect = False
        Me.Grade.Name = "Grade"
        Me.Grade.ReadOnly = True
        Me.Grade.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grade.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.Grade.RowHeadersVisible = False
        Me.Grade.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.Grade.ShowEditingIcon = False
        Me.Grade.Size = New System.Drawing.Size(543, 321)
        Me.Grade.TabIndex = 7
        Me.Grade.Tag = "0"
        '
        'Id_Certificado
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Id_Certificado.DefaultCellStyle = DataGridViewCellStyle2
        Me.Id_Certificado.HeaderText = "Certificado"
        Me.Id_Certificado.Name = "Id_Certificado"
        Me.Id_Certificado.ReadOnly = True
        Me.Id_Certificado.Width = 70
        '
        'EMISSAO
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EMISSAO.DefaultCellStyle = DataGridViewCellStyle3
        Me.EMISSAO.HeaderText = "Emitido em"
        Me.EMISSAO.Name = "EMISSAO"
        Me.EMISSAO.ReadOnly = True
        Me.EMISSAO.Width = 90
        '
        'ID_PESSOA
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ID_PESSOA.DefaultCellStyle = DataGridViewCellStyle4
        Me.ID_PESSOA.HeaderText = "Cód.Cliente"
        Me.ID_PESSOA.Name = "ID_PESSOA"
        Me.ID_PESSOA.ReadOnly = True
        Me.ID_PESSOA.Width = 70
        '
        'NOME
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NOME.DefaultCellStyle = DataGridViewCellStyle5
        Me.NOME.HeaderText = "Nome fantasia do cliente"
        Me.NOME.Name = "NOME"
        Me.NOME.ReadOnly = True
        Me.NOME.Width = 280
        '
        'cmdConsultar
        '
        Me.cmdConsultar.Location = New System.Drawing.Point(404, 57)
        Me.cmdConsultar.Name = "cmdConsultar"
        Me.cmdConsultar.Size = New System.Drawing.Size(157, 31)
        Me.cmdConsultar.TabIndex = 6
        Me.cmdConsultar.Text = "Consultar"
        Me.cmdConsultar.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(7, 442)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(329, 13)
        Me.Label3.TabIndex = 47
        Me.Label3.Text = "Apos efetuar a consulta, clique 2 vezes sobre o certificado desejado"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.Location = New System.Drawing.Point(10, 89)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(197, 13)
        Me.Label7.TabIndex = 48
        Me.Label7.Text = "* Todos os campos acima são opcionais"
        '
        'txtCliente
        '
        Me.txtCliente.Descricao = ""
        Me.txtCliente.ID = ""
        Me.txtCliente.Location = New System.Drawing.Point(12, 20)
        Me.txtCliente.Name = "txtCliente"
        Me.txtCliente.Way_ReadOnly = False
        Me.txtCliente.Size = New System.Drawing.Size(337, 20)
        Me.txtCliente.TabIndex = 0
        Me.txtCliente.TipoConexao = DalteTia.GaltaDex.TipoBancoDados.FireBird
        Me.txtCliente.Way_AlturaBrowse = CType(0, Single)
        Me.txtCliente.Way_ApresentarBrowse = True
        Me.txtCliente.Way_ApresentarID = True
        Me.txtCliente.Way_ColDescricao = 1
        Me.txtCliente.Way_ColId = 0
        Me.txtCliente.Way_IdCharCasing = DalteTia.GaltaDex.CharCase.Normal
        Me.txtCliente.Way_LarguraBrowse = CType(600, Single)
        Me.txtCliente.Way_LarguraID = CType(64, Single)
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
        'panel1
        '
        Me.panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panel1.BackColor = System.Drawing.Color.White
        Me.panel1.BackgroundImage = My.Resources.Resources.img1mnu
        Me.panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.panel1.Controls.Add(Me.lblDivisor)
        Me.panel1.Controls.Add(Me.txtCliente)
        Me.panel1.Controls.Add(Me.Label4)
        Me.panel1.Controls.Add(Me.Label7)
        Me.panel1.Controls.Add(Me.Label1)
        Me.panel1.Controls.Add(Me.lblNome)
        Me.panel1.Controls.Add(Me.txtData1)
        Me.panel1.Controls.Add(Me.cmdConsultar)
        Me.panel1.Controls.Add(Me.txtData2)
        Me.panel1.Controls.Add(Me.Label6)
        Me.panel1.Controls.Add(Me.Label2)
        Me.panel1.Controls.Add(Me.txtNotaFiscal)
        Me.panel1.Controls.Add(Me.txtCorrida)
        Me.panel1.Controls.Add(Me.Label5)
        Me.panel1.Controls.Add(Me.txtPedido)
        Me.panel1.Location = New System.Drawing.Point(-6, -1)
        Me.panel1.Name = "panel1"
        Me.panel1.Size = New System.Drawing.Size(571, 110)
        Me.panel1.TabIndex = 50
        '
        'lblDivisor
        '
        Me.lblDivisor.BackColor = System.Drawing.Color.Gainsboro
        Me.lblDivisor.Location = New System.Drawing.Point(-36, 106)
        Me.lblDivisor.Name = "lblDivisor"
        Me.lblDivisor.Size = New System.Drawing.Size(607, 10)
        Me.lblDivisor.TabIndex = 44
        '
        'frmBuscaCertificado
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(564, 457)
        Me.Controls.Add(Me.panel1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Grade)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBuscaCertificado"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Encontrar um certificado"
        CType(Me.Grade, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel1.ResumeLayout(False)
        Me.panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtData1 As BelneRex.WayText
    Friend WithEvents lblNome As System.Windows.Forms.Label
    Friend WithEvents txtData2 As BelneRex.WayText
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPedido As BelneRex.WayText
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtNotaFiscal As BelneRex.WayText
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtCorrida As BelneRex.WayText
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmdConsultar As System.Windows.Forms.Button
    Friend WithEvents Id_Certificado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EMISSAO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ID_PESSOA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NOME As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Grade As System.Windows.Forms.DataGridView
    Friend WithEvents txtCliente As DalteTia.GaltaDex
    Private WithEvents panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblDivisor As System.Windows.Forms.Label
End Class
