<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCorrida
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
        Me.txtFornecedor = New DalteTia.GaltaDex
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtCorrida = New BelneRex.WayText
        Me.lblCNPJ = New System.Windows.Forms.Label
        Me.txtEspecificacao = New BelneRex.WayText
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtPadraoDim = New BelneRex.WayText
        Me.Label2 = New System.Windows.Forms.Label
        Me.pnAnalise = New System.Windows.Forms.GroupBox
        Me.txtAn13 = New BelneRex.WayText
        Me.lblAn13 = New System.Windows.Forms.Label
        Me.txtAn12 = New BelneRex.WayText
        Me.lblAn12 = New System.Windows.Forms.Label
        Me.txtAn11 = New BelneRex.WayText
        Me.lblAn11 = New System.Windows.Forms.Label
        Me.txtAn10 = New BelneRex.WayText
        Me.lblAn10 = New System.Windows.Forms.Label
        Me.txtAn9 = New BelneRex.WayText
        Me.lblAn9 = New System.Windows.Forms.Label
        Me.txtAn8 = New BelneRex.WayText
        Me.lblAn8 = New System.Windows.Forms.Label
        Me.txtAn7 = New BelneRex.WayText
        Me.lblAn7 = New System.Windows.Forms.Label
        Me.txtAn6 = New BelneRex.WayText
        Me.lblAn6 = New System.Windows.Forms.Label
        Me.txtAn5 = New BelneRex.WayText
        Me.lblAn5 = New System.Windows.Forms.Label
        Me.txtAn4 = New BelneRex.WayText
        Me.lblAn4 = New System.Windows.Forms.Label
        Me.txtAn3 = New BelneRex.WayText
        Me.lblAn3 = New System.Windows.Forms.Label
        Me.txtAn2 = New BelneRex.WayText
        Me.lblAn2 = New System.Windows.Forms.Label
        Me.txtAn1 = New BelneRex.WayText
        Me.lblAn1 = New System.Windows.Forms.Label
        Me.pnProp = New System.Windows.Forms.GroupBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtTratTermico = New BelneRex.WayText
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtMatPartida = New BelneRex.WayText
        Me.txtDureza = New BelneRex.WayText
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtEstric = New BelneRex.WayText
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtAlong = New BelneRex.WayText
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtLimRes = New BelneRex.WayText
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtLimEsc = New BelneRex.WayText
        Me.Label17 = New System.Windows.Forms.Label
        Me.pnTeste = New System.Windows.Forms.GroupBox
        Me.txtMedia = New BelneRex.WayText
        Me.txtCProvaC = New BelneRex.WayText
        Me.txtCProvaB = New BelneRex.WayText
        Me.txtCProvaA = New BelneRex.WayText
        Me.txtTemperatura = New BelneRex.WayText
        Me.Label31 = New System.Windows.Forms.Label
        Me.txtCharpyTipo = New BelneRex.WayText
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtDimensao = New BelneRex.WayText
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.cmdGravar = New System.Windows.Forms.Button
        Me.cmdRetornar = New System.Windows.Forms.Button
        Me.txtCodigo = New BelneRex.WayText
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.pnAnalise.SuspendLayout()
        Me.pnProp.SuspendLayout()
        Me.pnTeste.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtFornecedor
        '
        Me.txtFornecedor.Descricao = ""
        Me.txtFornecedor.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFornecedor.ID = ""
        Me.txtFornecedor.Location = New System.Drawing.Point(105, 22)
        Me.txtFornecedor.Name = "txtFornecedor"
        Me.txtFornecedor.Way_ReadOnly = False
        Me.txtFornecedor.Size = New System.Drawing.Size(443, 21)
        Me.txtFornecedor.TabIndex = 0
        Me.txtFornecedor.TipoConexao = DalteTia.GaltaDex.TipoBancoDados.FireBird
        Me.txtFornecedor.Way_AlturaBrowse = 0.0!
        Me.txtFornecedor.Way_ApresentarBrowse = True
        Me.txtFornecedor.Way_ApresentarID = True
        Me.txtFornecedor.Way_ColDescricao = 1
        Me.txtFornecedor.Way_ColId = 0
        Me.txtFornecedor.Way_IdCharCasing = DalteTia.GaltaDex.CharCase.Normal
        Me.txtFornecedor.Way_LarguraBrowse = 600.0!
        Me.txtFornecedor.Way_LarguraID = 64.0!
        Me.txtFornecedor.Way_NomeDescricao = "Nome_Fantasia"
        Me.txtFornecedor.Way_NomeID = "Id_Pessoa"
        Me.txtFornecedor.Way_SoNumeros = True
        Me.txtFornecedor.Way_SQLBuscarDescricao = "Select Id_Pessoa,  Fantasia as Nome_Fantasia, Nome from Pessoas where upper(Fantasia" & _
            ") like  upper('#DESCRICAO%')  order by Fantasia"
        Me.txtFornecedor.Way_SQLBuscarID = "Select Id_Pessoa,  Fantasia as Nome_Fantasia, Nome from Pessoas where Id_Pessoa = #ID"
        Me.txtFornecedor.Way_StringConexao = ""
        Me.txtFornecedor.Way_TxtCharCasing = DalteTia.GaltaDex.CharCase.Upper
        Me.txtFornecedor.Way_ValorDefault = "0"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(2, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 14)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Fornecedor"
        '
        'txtCorrida
        '
        Me.txtCorrida.DataType = CType(0, BelneRex.WayText.TipoCampo)
        Me.txtCorrida.EnterToTab = CType(0, BelneRex.WayText.ETab)
        Me.txtCorrida.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCorrida.KeyDisabled = False
        Me.txtCorrida.Location = New System.Drawing.Point(105, 45)
        Me.txtCorrida.MaxLength = 20
        Me.txtCorrida.Name = "txtCorrida"
        Me.txtCorrida.Size = New System.Drawing.Size(186, 20)
        Me.txtCorrida.TabIndex = 1
        Me.txtCorrida.TextFormat = Nothing
        Me.txtCorrida.WayDefaultValue = Nothing
        Me.txtCorrida.WayFieldDs = "Corrida"
        Me.txtCorrida.WayNameDs = "Tabela"
        Me.txtCorrida.WayTag1 = Nothing
        '
        'lblCNPJ
        '
        Me.lblCNPJ.AutoSize = True
        Me.lblCNPJ.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCNPJ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblCNPJ.Location = New System.Drawing.Point(2, 52)
        Me.lblCNPJ.Name = "lblCNPJ"
        Me.lblCNPJ.Size = New System.Drawing.Size(42, 14)
        Me.lblCNPJ.TabIndex = 12
        Me.lblCNPJ.Text = "Corrida"
        '
        'txtEspecificacao
        '
        Me.txtEspecificacao.DataType = CType(0, BelneRex.WayText.TipoCampo)
        Me.txtEspecificacao.EnterToTab = CType(0, BelneRex.WayText.ETab)
        Me.txtEspecificacao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEspecificacao.KeyDisabled = False
        Me.txtEspecificacao.Location = New System.Drawing.Point(105, 69)
        Me.txtEspecificacao.MaxLength = 20
        Me.txtEspecificacao.Name = "txtEspecificacao"
        Me.txtEspecificacao.Size = New System.Drawing.Size(186, 20)
        Me.txtEspecificacao.TabIndex = 2
        Me.txtEspecificacao.TextFormat = Nothing
        Me.txtEspecificacao.WayDefaultValue = Nothing
        Me.txtEspecificacao.WayFieldDs = "Especificacao"
        Me.txtEspecificacao.WayNameDs = "Tabela"
        Me.txtEspecificacao.WayTag1 = Nothing
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(2, 76)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 14)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Especificação"
        '
        'txtPadraoDim
        '
        Me.txtPadraoDim.DataType = CType(0, BelneRex.WayText.TipoCampo)
        Me.txtPadraoDim.EnterToTab = CType(0, BelneRex.WayText.ETab)
        Me.txtPadraoDim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPadraoDim.KeyDisabled = False
        Me.txtPadraoDim.Location = New System.Drawing.Point(105, 93)
        Me.txtPadraoDim.MaxLength = 17
        Me.txtPadraoDim.Name = "txtPadraoDim"
        Me.txtPadraoDim.Size = New System.Drawing.Size(186, 20)
        Me.txtPadraoDim.TabIndex = 3
        Me.txtPadraoDim.TextFormat = Nothing
        Me.txtPadraoDim.WayDefaultValue = Nothing
        Me.txtPadraoDim.WayFieldDs = "PadraoDim"
        Me.txtPadraoDim.WayNameDs = "Tabela"
        Me.txtPadraoDim.WayTag1 = Nothing
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(2, 100)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 14)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Padrão dimensional"
        '
        'pnAnalise
        '
        Me.pnAnalise.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnAnalise.Controls.Add(Me.txtAn13)
        Me.pnAnalise.Controls.Add(Me.lblAn13)
        Me.pnAnalise.Controls.Add(Me.txtAn12)
        Me.pnAnalise.Controls.Add(Me.lblAn12)
        Me.pnAnalise.Controls.Add(Me.txtAn11)
        Me.pnAnalise.Controls.Add(Me.lblAn11)
        Me.pnAnalise.Controls.Add(Me.txtAn10)
        Me.pnAnalise.Controls.Add(Me.lblAn10)
        Me.pnAnalise.Controls.Add(Me.txtAn9)
        Me.pnAnalise.Controls.Add(Me.lblAn9)
        Me.pnAnalise.Controls.Add(Me.txtAn8)
        Me.pnAnalise.Controls.Add(Me.lblAn8)
        Me.pnAnalise.Controls.Add(Me.txtAn7)
        Me.pnAnalise.Controls.Add(Me.lblAn7)
        Me.pnAnalise.Controls.Add(Me.txtAn6)
        Me.pnAnalise.Controls.Add(Me.lblAn6)
        Me.pnAnalise.Controls.Add(Me.txtAn5)
        Me.pnAnalise.Controls.Add(Me.lblAn5)
        Me.pnAnalise.Controls.Add(Me.txtAn4)
        Me.pnAnalise.Controls.Add(Me.lblAn4)
        Me.pnAnalise.Controls.Add(Me.txtAn3)
        Me.pnAnalise.Controls.Add(Me.lblAn3)
        Me.pnAnalise.Controls.Add(Me.txtAn2)
        Me.pnAnalise.Controls.Add(Me.lblAn2)
        Me.pnAnalise.Controls.Add(Me.txtAn1)
        Me.pnAnalise.Controls.Add(Me.lblAn1)
        Me.pnAnalise.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnAnalise.Location = New System.Drawing.Point(5, 125)
        Me.pnAnalise.Name = "pnAnalise"
        Me.pnAnalise.Size = New System.Drawing.Size(297, 271)
        Me.pnAnalise.TabIndex = 4
        Me.pnAnalise.TabStop = False
        Me.pnAnalise.Text = "Análise Química"
        '
        'txtAn13
        '
        Me.txtAn13.DataType = CType(0, BelneRex.WayText.TipoCampo)
        Me.txtAn13.EnterToTab = CType(0, BelneRex.WayText.ETab)
        Me.txtAn13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAn13.KeyDisabled = False
        Me.txtAn13.Location = New System.Drawing.Point(42, 172)
        Me.txtAn13.MaxLength = 10
        Me.txtAn13.Name = "txtAn13"
        Me.txtAn13.Size = New System.Drawing.Size(98, 20)
        Me.txtAn13.TabIndex = 17
        Me.txtAn13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtAn13.TextFormat = ""
        Me.txtAn13.WayDefaultValue = ""
        Me.txtAn13.WayFieldDs = "An13"
        Me.txtAn13.WayNameDs = "Tabela"
        Me.txtAn13.WayTag1 = Nothing
        '
        'lblAn13
        '
        Me.lblAn13.AutoSize = True
        Me.lblAn13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAn13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblAn13.Location = New System.Drawing.Point(7, 177)
        Me.lblAn13.Name = "lblAn13"
        Me.lblAn13.Size = New System.Drawing.Size(31, 14)
        Me.lblAn13.TabIndex = 35
        Me.lblAn13.Text = "XX%"
        '
        'txtAn12
        '
        Me.txtAn12.DataType = CType(0, BelneRex.WayText.TipoCampo)
        Me.txtAn12.EnterToTab = CType(0, BelneRex.WayText.ETab)
        Me.txtAn12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAn12.KeyDisabled = False
        Me.txtAn12.Location = New System.Drawing.Point(183, 146)
        Me.txtAn12.MaxLength = 10
        Me.txtAn12.Name = "txtAn12"
        Me.txtAn12.Size = New System.Drawing.Size(98, 20)
        Me.txtAn12.TabIndex = 16
        Me.txtAn12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtAn12.TextFormat = ""
        Me.txtAn12.WayDefaultValue = ""
        Me.txtAn12.WayFieldDs = "An12"
        Me.txtAn12.WayNameDs = "Tabela"
        Me.txtAn12.WayTag1 = Nothing
        '
        'lblAn12
        '
        Me.lblAn12.AutoSize = True
        Me.lblAn12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAn12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblAn12.Location = New System.Drawing.Point(148, 151)
        Me.lblAn12.Name = "lblAn12"
        Me.lblAn12.Size = New System.Drawing.Size(31, 14)
        Me.lblAn12.TabIndex = 33
        Me.lblAn12.Text = "XX%"
        '
        'txtAn11
        '
        Me.txtAn11.DataType = CType(0, BelneRex.WayText.TipoCampo)
        Me.txtAn11.EnterToTab = CType(0, BelneRex.WayText.ETab)
        Me.txtAn11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAn11.KeyDisabled = False
        Me.txtAn11.Location = New System.Drawing.Point(42, 146)
        Me.txtAn11.MaxLength = 10
        Me.txtAn11.Name = "txtAn11"
        Me.txtAn11.Size = New System.Drawing.Size(98, 20)
        Me.txtAn11.TabIndex = 15
        Me.txtAn11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtAn11.TextFormat = ""
        Me.txtAn11.WayDefaultValue = ""
        Me.txtAn11.WayFieldDs = "An11"
        Me.txtAn11.WayNameDs = "Tabela"
        Me.txtAn11.WayTag1 = Nothing
        '
        'lblAn11
        '
        Me.lblAn11.AutoSize = True
        Me.lblAn11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAn11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblAn11.Location = New System.Drawing.Point(7, 151)
        Me.lblAn11.Name = "lblAn11"
        Me.lblAn11.Size = New System.Drawing.Size(31, 14)
        Me.lblAn11.TabIndex = 31
        Me.lblAn11.Text = "XX%"
        '
        'txtAn10
        '
        Me.txtAn10.DataType = CType(0, BelneRex.WayText.TipoCampo)
        Me.txtAn10.EnterToTab = CType(0, BelneRex.WayText.ETab)
        Me.txtAn10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAn10.KeyDisabled = False
        Me.txtAn10.Location = New System.Drawing.Point(183, 120)
        Me.txtAn10.MaxLength = 10
        Me.txtAn10.Name = "txtAn10"
        Me.txtAn10.Size = New System.Drawing.Size(98, 20)
        Me.txtAn10.TabIndex = 14
        Me.txtAn10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtAn10.TextFormat = ""
        Me.txtAn10.WayDefaultValue = ""
        Me.txtAn10.WayFieldDs = "An10"
        Me.txtAn10.WayNameDs = "Tabela"
        Me.txtAn10.WayTag1 = Nothing
        '
        'lblAn10
        '
        Me.lblAn10.AutoSize = True
        Me.lblAn10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAn10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblAn10.Location = New System.Drawing.Point(148, 125)
        Me.lblAn10.Name = "lblAn10"
        Me.lblAn10.Size = New System.Drawing.Size(31, 14)
        Me.lblAn10.TabIndex = 29
        Me.lblAn10.Text = "XX%"
        '
        'txtAn9
        '
        Me.txtAn9.DataType = CType(0, BelneRex.WayText.TipoCampo)
        Me.txtAn9.EnterToTab = CType(0, BelneRex.WayText.ETab)
        Me.txtAn9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAn9.KeyDisabled = False
        Me.txtAn9.Location = New System.Drawing.Point(42, 120)
        Me.txtAn9.MaxLength = 10
        Me.txtAn9.Name = "txtAn9"
        Me.txtAn9.Size = New System.Drawing.Size(98, 20)
        Me.txtAn9.TabIndex = 13
        Me.txtAn9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtAn9.TextFormat = ""
        Me.txtAn9.WayDefaultValue = ""
        Me.txtAn9.WayFieldDs = "An9"
        Me.txtAn9.WayNameDs = "Tabela"
        Me.txtAn9.WayTag1 = Nothing
        '
        'lblAn9
        '
        Me.lblAn9.AutoSize = True
        Me.lblAn9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAn9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblAn9.Location = New System.Drawing.Point(7, 125)
        Me.lblAn9.Name = "lblAn9"
        Me.lblAn9.Size = New System.Drawing.Size(31, 14)
        Me.lblAn9.TabIndex = 27
        Me.lblAn9.Text = "XX%"
        '
        'txtAn8
        '
        Me.txtAn8.DataType = CType(0, BelneRex.WayText.TipoCampo)
        Me.txtAn8.EnterToTab = CType(0, BelneRex.WayText.ETab)
        Me.txtAn8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAn8.KeyDisabled = False
        Me.txtAn8.Location = New System.Drawing.Point(183, 94)
        Me.txtAn8.MaxLength = 10
        Me.txtAn8.Name = "txtAn8"
        Me.txtAn8.Size = New System.Drawing.Size(98, 20)
        Me.txtAn8.TabIndex = 12
        Me.txtAn8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtAn8.TextFormat = ""
        Me.txtAn8.WayDefaultValue = ""
        Me.txtAn8.WayFieldDs = "An8"
        Me.txtAn8.WayNameDs = "Tabela"
        Me.txtAn8.WayTag1 = Nothing
        '
        'lblAn8
        '
        Me.lblAn8.AutoSize = True
        Me.lblAn8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAn8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblAn8.Location = New System.Drawing.Point(148, 99)
        Me.lblAn8.Name = "lblAn8"
        Me.lblAn8.Size = New System.Drawing.Size(31, 14)
        Me.lblAn8.TabIndex = 25
        Me.lblAn8.Text = "XX%"
        '
        'txtAn7
        '
        Me.txtAn7.DataType = CType(0, BelneRex.WayText.TipoCampo)
        Me.txtAn7.EnterToTab = CType(0, BelneRex.WayText.ETab)
        Me.txtAn7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAn7.KeyDisabled = False
        Me.txtAn7.Location = New System.Drawing.Point(42, 94)
        Me.txtAn7.MaxLength = 10
        Me.txtAn7.Name = "txtAn7"
        Me.txtAn7.Size = New System.Drawing.Size(98, 20)
        Me.txtAn7.TabIndex = 11
        Me.txtAn7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtAn7.TextFormat = ""
        Me.txtAn7.WayDefaultValue = ""
        Me.txtAn7.WayFieldDs = "An7"
        Me.txtAn7.WayNameDs = "Tabela"
        Me.txtAn7.WayTag1 = Nothing
        '
        'lblAn7
        '
        Me.lblAn7.AutoSize = True
        Me.lblAn7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAn7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblAn7.Location = New System.Drawing.Point(7, 99)
        Me.lblAn7.Name = "lblAn7"
        Me.lblAn7.Size = New System.Drawing.Size(31, 14)
        Me.lblAn7.TabIndex = 23
        Me.lblAn7.Text = "XX%"
        '
        'txtAn6
        '
        Me.txtAn6.DataType = CType(0, BelneRex.WayText.TipoCampo)
        Me.txtAn6.EnterToTab = CType(0, BelneRex.WayText.ETab)
        Me.txtAn6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAn6.KeyDisabled = False
        Me.txtAn6.Location = New System.Drawing.Point(183, 68)
        Me.txtAn6.MaxLength = 10
        Me.txtAn6.Name = "txtAn6"
        Me.txtAn6.Size = New System.Drawing.Size(98, 20)
        Me.txtAn6.TabIndex = 10
        Me.txtAn6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtAn6.TextFormat = ""
        Me.txtAn6.WayDefaultValue = ""
        Me.txtAn6.WayFieldDs = "An6"
        Me.txtAn6.WayNameDs = "Tabela"
        Me.txtAn6.WayTag1 = Nothing
        '
        'lblAn6
        '
        Me.lblAn6.AutoSize = True
        Me.lblAn6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAn6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblAn6.Location = New System.Drawing.Point(148, 73)
        Me.lblAn6.Name = "lblAn6"
        Me.lblAn6.Size = New System.Drawing.Size(31, 14)
        Me.lblAn6.TabIndex = 21
        Me.lblAn6.Text = "XX%"
        '
        'txtAn5
        '
        Me.txtAn5.DataType = CType(0, BelneRex.WayText.TipoCampo)
        Me.txtAn5.EnterToTab = CType(0, BelneRex.WayText.ETab)
        Me.txtAn5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAn5.KeyDisabled = False
        Me.txtAn5.Location = New System.Drawing.Point(42, 68)
        Me.txtAn5.MaxLength = 10
        Me.txtAn5.Name = "txtAn5"
        Me.txtAn5.Size = New System.Drawing.Size(98, 20)
        Me.txtAn5.TabIndex = 9
        Me.txtAn5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtAn5.TextFormat = ""
        Me.txtAn5.WayDefaultValue = ""
        Me.txtAn5.WayFieldDs = "An5"
        Me.txtAn5.WayNameDs = "Tabela"
        Me.txtAn5.WayTag1 = Nothing
        '
        'lblAn5
        '
        Me.lblAn5.AutoSize = True
        Me.lblAn5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAn5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblAn5.Location = New System.Drawing.Point(7, 73)
        Me.lblAn5.Name = "lblAn5"
        Me.lblAn5.Size = New System.Drawing.Size(31, 14)
        Me.lblAn5.TabIndex = 19
        Me.lblAn5.Text = "XX%"
        '
        'txtAn4
        '
        Me.txtAn4.DataType = CType(0, BelneRex.WayText.TipoCampo)
        Me.txtAn4.EnterToTab = CType(0, BelneRex.WayText.ETab)
        Me.txtAn4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAn4.KeyDisabled = False
        Me.txtAn4.Location = New System.Drawing.Point(183, 42)
        Me.txtAn4.MaxLength = 10
        Me.txtAn4.Name = "txtAn4"
        Me.txtAn4.Size = New System.Drawing.Size(98, 20)
        Me.txtAn4.TabIndex = 8
        Me.txtAn4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtAn4.TextFormat = ""
        Me.txtAn4.WayDefaultValue = ""
        Me.txtAn4.WayFieldDs = "An4"
        Me.txtAn4.WayNameDs = "Tabela"
        Me.txtAn4.WayTag1 = Nothing
        '
        'lblAn4
        '
        Me.lblAn4.AutoSize = True
        Me.lblAn4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAn4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblAn4.Location = New System.Drawing.Point(148, 47)
        Me.lblAn4.Name = "lblAn4"
        Me.lblAn4.Size = New System.Drawing.Size(31, 14)
        Me.lblAn4.TabIndex = 17
        Me.lblAn4.Text = "XX%"
        '
        'txtAn3
        '
        Me.txtAn3.DataType = CType(0, BelneRex.WayText.TipoCampo)
        Me.txtAn3.EnterToTab = CType(0, BelneRex.WayText.ETab)
        Me.txtAn3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAn3.KeyDisabled = False
        Me.txtAn3.Location = New System.Drawing.Point(42, 42)
        Me.txtAn3.MaxLength = 10
        Me.txtAn3.Name = "txtAn3"
        Me.txtAn3.Size = New System.Drawing.Size(98, 20)
        Me.txtAn3.TabIndex = 7
        Me.txtAn3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtAn3.TextFormat = ""
        Me.txtAn3.WayDefaultValue = ""
        Me.txtAn3.WayFieldDs = "An3"
        Me.txtAn3.WayNameDs = "Tabela"
        Me.txtAn3.WayTag1 = Nothing
        '
        'lblAn3
        '
        Me.lblAn3.AutoSize = True
        Me.lblAn3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAn3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblAn3.Location = New System.Drawing.Point(7, 47)
        Me.lblAn3.Name = "lblAn3"
        Me.lblAn3.Size = New System.Drawing.Size(31, 14)
        Me.lblAn3.TabIndex = 15
        Me.lblAn3.Text = "XX%"
        '
        'txtAn2
        '
        Me.txtAn2.DataType = CType(0, BelneRex.WayText.TipoCampo)
        Me.txtAn2.EnterToTab = CType(0, BelneRex.WayText.ETab)
        Me.txtAn2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAn2.KeyDisabled = False
        Me.txtAn2.Location = New System.Drawing.Point(183, 16)
        Me.txtAn2.MaxLength = 10
        Me.txtAn2.Name = "txtAn2"
        Me.txtAn2.Size = New System.Drawing.Size(98, 20)
        Me.txtAn2.TabIndex = 6
        Me.txtAn2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtAn2.TextFormat = ""
        Me.txtAn2.WayDefaultValue = ""
        Me.txtAn2.WayFieldDs = "An2"
        Me.txtAn2.WayNameDs = "Tabela"
        Me.txtAn2.WayTag1 = Nothing
        '
        'lblAn2
        '
        Me.lblAn2.AutoSize = True
        Me.lblAn2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAn2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblAn2.Location = New System.Drawing.Point(148, 21)
        Me.lblAn2.Name = "lblAn2"
        Me.lblAn2.Size = New System.Drawing.Size(31, 14)
        Me.lblAn2.TabIndex = 13
        Me.lblAn2.Text = "XX%"
        '
        'txtAn1
        '
        Me.txtAn1.DataType = CType(0, BelneRex.WayText.TipoCampo)
        Me.txtAn1.EnterToTab = CType(0, BelneRex.WayText.ETab)
        Me.txtAn1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAn1.KeyDisabled = False
        Me.txtAn1.Location = New System.Drawing.Point(42, 16)
        Me.txtAn1.MaxLength = 10
        Me.txtAn1.Name = "txtAn1"
        Me.txtAn1.Size = New System.Drawing.Size(98, 20)
        Me.txtAn1.TabIndex = 5
        Me.txtAn1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtAn1.TextFormat = ""
        Me.txtAn1.WayDefaultValue = ""
        Me.txtAn1.WayFieldDs = "An1"
        Me.txtAn1.WayNameDs = "Tabela"
        Me.txtAn1.WayTag1 = Nothing
        '
        'lblAn1
        '
        Me.lblAn1.AutoSize = True
        Me.lblAn1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAn1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblAn1.Location = New System.Drawing.Point(7, 21)
        Me.lblAn1.Name = "lblAn1"
        Me.lblAn1.Size = New System.Drawing.Size(31, 14)
        Me.lblAn1.TabIndex = 1
        Me.lblAn1.Text = "XX%"
        '
        'pnProp
        '
        Me.pnProp.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnProp.Controls.Add(Me.Label23)
        Me.pnProp.Controls.Add(Me.txtTratTermico)
        Me.pnProp.Controls.Add(Me.Label22)
        Me.pnProp.Controls.Add(Me.txtMatPartida)
        Me.pnProp.Controls.Add(Me.txtDureza)
        Me.pnProp.Controls.Add(Me.Label21)
        Me.pnProp.Controls.Add(Me.txtEstric)
        Me.pnProp.Controls.Add(Me.Label19)
        Me.pnProp.Controls.Add(Me.txtAlong)
        Me.pnProp.Controls.Add(Me.Label20)
        Me.pnProp.Controls.Add(Me.txtLimRes)
        Me.pnProp.Controls.Add(Me.Label18)
        Me.pnProp.Controls.Add(Me.txtLimEsc)
        Me.pnProp.Controls.Add(Me.Label17)
        Me.pnProp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnProp.Location = New System.Drawing.Point(308, 125)
        Me.pnProp.Name = "pnProp"
        Me.pnProp.Size = New System.Drawing.Size(373, 146)
        Me.pnProp.TabIndex = 18
        Me.pnProp.TabStop = False
        Me.pnProp.Text = "Propriedades Mecânicas"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(6, 120)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(67, 14)
        Me.Label23.TabIndex = 26
        Me.Label23.Text = "Trat.Térmico"
        '
        'txtTratTermico
        '
        Me.txtTratTermico.DataType = CType(0, BelneRex.WayText.TipoCampo)
        Me.txtTratTermico.EnterToTab = CType(0, BelneRex.WayText.ETab)
        Me.txtTratTermico.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTratTermico.KeyDisabled = False
        Me.txtTratTermico.Location = New System.Drawing.Point(74, 115)
        Me.txtTratTermico.MaxLength = 20
        Me.txtTratTermico.Name = "txtTratTermico"
        Me.txtTratTermico.Size = New System.Drawing.Size(186, 20)
        Me.txtTratTermico.TabIndex = 25
        Me.txtTratTermico.TextFormat = Nothing
        Me.txtTratTermico.WayDefaultValue = Nothing
        Me.txtTratTermico.WayFieldDs = "TratTermico"
        Me.txtTratTermico.WayNameDs = "Tabela"
        Me.txtTratTermico.WayTag1 = Nothing
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(6, 96)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(60, 14)
        Me.Label22.TabIndex = 24
        Me.Label22.Text = "Mat.Partida"
        '
        'txtMatPartida
        '
        Me.txtMatPartida.DataType = CType(0, BelneRex.WayText.TipoCampo)
        Me.txtMatPartida.EnterToTab = CType(0, BelneRex.WayText.ETab)
        Me.txtMatPartida.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMatPartida.KeyDisabled = False
        Me.txtMatPartida.Location = New System.Drawing.Point(74, 91)
        Me.txtMatPartida.MaxLength = 20
        Me.txtMatPartida.Name = "txtMatPartida"
        Me.txtMatPartida.Size = New System.Drawing.Size(186, 20)
        Me.txtMatPartida.TabIndex = 24
        Me.txtMatPartida.TextFormat = Nothing
        Me.txtMatPartida.WayDefaultValue = Nothing
        Me.txtMatPartida.WayFieldDs = "MatPartida"
        Me.txtMatPartida.WayNameDs = "Tabela"
        Me.txtMatPartida.WayTag1 = Nothing
        '
        'txtDureza
        '
        Me.txtDureza.DataType = CType(0, BelneRex.WayText.TipoCampo)
        Me.txtDureza.EnterToTab = CType(0, BelneRex.WayText.ETab)
        Me.txtDureza.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDureza.KeyDisabled = False
        Me.txtDureza.Location = New System.Drawing.Point(74, 67)
        Me.txtDureza.MaxLength = 10
        Me.txtDureza.Name = "txtDureza"
        Me.txtDureza.Size = New System.Drawing.Size(98, 20)
        Me.txtDureza.TabIndex = 23
        Me.txtDureza.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDureza.TextFormat = ""
        Me.txtDureza.WayDefaultValue = ""
        Me.txtDureza.WayFieldDs = "Dureza"
        Me.txtDureza.WayNameDs = "Tabela"
        Me.txtDureza.WayTag1 = Nothing
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(6, 72)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(42, 14)
        Me.Label21.TabIndex = 21
        Me.Label21.Text = "Dureza"
        '
        'txtEstric
        '
        Me.txtEstric.DataType = CType(0, BelneRex.WayText.TipoCampo)
        Me.txtEstric.EnterToTab = CType(0, BelneRex.WayText.ETab)
        Me.txtEstric.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEstric.KeyDisabled = False
        Me.txtEstric.Location = New System.Drawing.Point(261, 43)
        Me.txtEstric.MaxLength = 10
        Me.txtEstric.Name = "txtEstric"
        Me.txtEstric.Size = New System.Drawing.Size(98, 20)
        Me.txtEstric.TabIndex = 22
        Me.txtEstric.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtEstric.TextFormat = ""
        Me.txtEstric.WayDefaultValue = ""
        Me.txtEstric.WayFieldDs = "Estric"
        Me.txtEstric.WayNameDs = "Tabela"
        Me.txtEstric.WayTag1 = Nothing
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(193, 48)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(52, 14)
        Me.Label19.TabIndex = 19
        Me.Label19.Text = "Estricção"
        '
        'txtAlong
        '
        Me.txtAlong.DataType = CType(0, BelneRex.WayText.TipoCampo)
        Me.txtAlong.EnterToTab = CType(0, BelneRex.WayText.ETab)
        Me.txtAlong.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAlong.KeyDisabled = False
        Me.txtAlong.Location = New System.Drawing.Point(74, 43)
        Me.txtAlong.MaxLength = 10
        Me.txtAlong.Name = "txtAlong"
        Me.txtAlong.Size = New System.Drawing.Size(98, 20)
        Me.txtAlong.TabIndex = 21
        Me.txtAlong.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtAlong.TextFormat = ""
        Me.txtAlong.WayDefaultValue = ""
        Me.txtAlong.WayFieldDs = "Along"
        Me.txtAlong.WayNameDs = "Tabela"
        Me.txtAlong.WayTag1 = Nothing
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(6, 48)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(52, 14)
        Me.Label20.TabIndex = 17
        Me.Label20.Text = "Alongam."
        '
        'txtLimRes
        '
        Me.txtLimRes.DataType = CType(0, BelneRex.WayText.TipoCampo)
        Me.txtLimRes.EnterToTab = CType(0, BelneRex.WayText.ETab)
        Me.txtLimRes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLimRes.KeyDisabled = False
        Me.txtLimRes.Location = New System.Drawing.Point(261, 19)
        Me.txtLimRes.MaxLength = 10
        Me.txtLimRes.Name = "txtLimRes"
        Me.txtLimRes.Size = New System.Drawing.Size(98, 20)
        Me.txtLimRes.TabIndex = 20
        Me.txtLimRes.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtLimRes.TextFormat = ""
        Me.txtLimRes.WayDefaultValue = ""
        Me.txtLimRes.WayFieldDs = "LimRes"
        Me.txtLimRes.WayNameDs = "Tabela"
        Me.txtLimRes.WayTag1 = Nothing
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(193, 24)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(59, 14)
        Me.Label18.TabIndex = 15
        Me.Label18.Text = "Limite Res."
        '
        'txtLimEsc
        '
        Me.txtLimEsc.DataType = CType(0, BelneRex.WayText.TipoCampo)
        Me.txtLimEsc.EnterToTab = CType(0, BelneRex.WayText.ETab)
        Me.txtLimEsc.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLimEsc.KeyDisabled = False
        Me.txtLimEsc.Location = New System.Drawing.Point(74, 19)
        Me.txtLimEsc.MaxLength = 10
        Me.txtLimEsc.Name = "txtLimEsc"
        Me.txtLimEsc.Size = New System.Drawing.Size(98, 20)
        Me.txtLimEsc.TabIndex = 19
        Me.txtLimEsc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtLimEsc.TextFormat = ""
        Me.txtLimEsc.WayDefaultValue = ""
        Me.txtLimEsc.WayFieldDs = "LimEsc"
        Me.txtLimEsc.WayNameDs = "Tabela"
        Me.txtLimEsc.WayTag1 = Nothing
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(6, 24)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(58, 14)
        Me.Label17.TabIndex = 13
        Me.Label17.Text = "Limite Esc."
        '
        'pnTeste
        '
        Me.pnTeste.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnTeste.Controls.Add(Me.txtMedia)
        Me.pnTeste.Controls.Add(Me.txtCProvaC)
        Me.pnTeste.Controls.Add(Me.txtCProvaB)
        Me.pnTeste.Controls.Add(Me.txtCProvaA)
        Me.pnTeste.Controls.Add(Me.txtTemperatura)
        Me.pnTeste.Controls.Add(Me.Label31)
        Me.pnTeste.Controls.Add(Me.txtCharpyTipo)
        Me.pnTeste.Controls.Add(Me.Label25)
        Me.pnTeste.Controls.Add(Me.txtDimensao)
        Me.pnTeste.Controls.Add(Me.Label26)
        Me.pnTeste.Controls.Add(Me.Label27)
        Me.pnTeste.Controls.Add(Me.Label28)
        Me.pnTeste.Controls.Add(Me.Label29)
        Me.pnTeste.Controls.Add(Me.Label30)
        Me.pnTeste.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnTeste.Location = New System.Drawing.Point(308, 276)
        Me.pnTeste.Name = "pnTeste"
        Me.pnTeste.Size = New System.Drawing.Size(373, 120)
        Me.pnTeste.TabIndex = 26
        Me.pnTeste.TabStop = False
        Me.pnTeste.Text = "Teste Impacto"
        '
        'txtMedia
        '
        Me.txtMedia.DataType = CType(0, BelneRex.WayText.TipoCampo)
        Me.txtMedia.EnterToTab = CType(0, BelneRex.WayText.ETab)
        Me.txtMedia.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMedia.KeyDisabled = False
        Me.txtMedia.Location = New System.Drawing.Point(209, 66)
        Me.txtMedia.MaxLength = 7
        Me.txtMedia.Name = "txtMedia"
        Me.txtMedia.Size = New System.Drawing.Size(54, 20)
        Me.txtMedia.TabIndex = 32
        Me.txtMedia.TextFormat = Nothing
        Me.txtMedia.WayDefaultValue = Nothing
        Me.txtMedia.WayFieldDs = "Media"
        Me.txtMedia.WayNameDs = "Tabela"
        Me.txtMedia.WayTag1 = Nothing
        '
        'txtCProvaC
        '
        Me.txtCProvaC.DataType = CType(0, BelneRex.WayText.TipoCampo)
        Me.txtCProvaC.EnterToTab = CType(0, BelneRex.WayText.ETab)
        Me.txtCProvaC.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCProvaC.KeyDisabled = False
        Me.txtCProvaC.Location = New System.Drawing.Point(72, 66)
        Me.txtCProvaC.MaxLength = 7
        Me.txtCProvaC.Name = "txtCProvaC"
        Me.txtCProvaC.Size = New System.Drawing.Size(54, 20)
        Me.txtCProvaC.TabIndex = 31
        Me.txtCProvaC.TextFormat = Nothing
        Me.txtCProvaC.WayDefaultValue = Nothing
        Me.txtCProvaC.WayFieldDs = "CProvaC"
        Me.txtCProvaC.WayNameDs = "Tabela"
        Me.txtCProvaC.WayTag1 = Nothing
        '
        'txtCProvaB
        '
        Me.txtCProvaB.DataType = CType(0, BelneRex.WayText.TipoCampo)
        Me.txtCProvaB.EnterToTab = CType(0, BelneRex.WayText.ETab)
        Me.txtCProvaB.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCProvaB.KeyDisabled = False
        Me.txtCProvaB.Location = New System.Drawing.Point(209, 43)
        Me.txtCProvaB.MaxLength = 7
        Me.txtCProvaB.Name = "txtCProvaB"
        Me.txtCProvaB.Size = New System.Drawing.Size(54, 20)
        Me.txtCProvaB.TabIndex = 30
        Me.txtCProvaB.TextFormat = Nothing
        Me.txtCProvaB.WayDefaultValue = Nothing
        Me.txtCProvaB.WayFieldDs = "CProvaB"
        Me.txtCProvaB.WayNameDs = "Tabela"
        Me.txtCProvaB.WayTag1 = Nothing
        '
        'txtCProvaA
        '
        Me.txtCProvaA.DataType = CType(0, BelneRex.WayText.TipoCampo)
        Me.txtCProvaA.EnterToTab = CType(0, BelneRex.WayText.ETab)
        Me.txtCProvaA.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCProvaA.KeyDisabled = False
        Me.txtCProvaA.Location = New System.Drawing.Point(72, 43)
        Me.txtCProvaA.MaxLength = 7
        Me.txtCProvaA.Name = "txtCProvaA"
        Me.txtCProvaA.Size = New System.Drawing.Size(54, 20)
        Me.txtCProvaA.TabIndex = 29
        Me.txtCProvaA.TextFormat = Nothing
        Me.txtCProvaA.WayDefaultValue = Nothing
        Me.txtCProvaA.WayFieldDs = "CProvaA"
        Me.txtCProvaA.WayNameDs = "Tabela"
        Me.txtCProvaA.WayTag1 = Nothing
        '
        'txtTemperatura
        '
        Me.txtTemperatura.DataType = CType(0, BelneRex.WayText.TipoCampo)
        Me.txtTemperatura.EnterToTab = CType(0, BelneRex.WayText.ETab)
        Me.txtTemperatura.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTemperatura.KeyDisabled = False
        Me.txtTemperatura.Location = New System.Drawing.Point(209, 20)
        Me.txtTemperatura.MaxLength = 5
        Me.txtTemperatura.Name = "txtTemperatura"
        Me.txtTemperatura.Size = New System.Drawing.Size(54, 20)
        Me.txtTemperatura.TabIndex = 28
        Me.txtTemperatura.TextFormat = Nothing
        Me.txtTemperatura.WayDefaultValue = Nothing
        Me.txtTemperatura.WayFieldDs = "Temperatura"
        Me.txtTemperatura.WayNameDs = "Tabela"
        Me.txtTemperatura.WayTag1 = Nothing
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(137, 72)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(35, 14)
        Me.Label31.TabIndex = 27
        Me.Label31.Text = "Média"
        '
        'txtCharpyTipo
        '
        Me.txtCharpyTipo.DataType = CType(0, BelneRex.WayText.TipoCampo)
        Me.txtCharpyTipo.EnterToTab = CType(0, BelneRex.WayText.ETab)
        Me.txtCharpyTipo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCharpyTipo.KeyDisabled = False
        Me.txtCharpyTipo.Location = New System.Drawing.Point(72, 20)
        Me.txtCharpyTipo.MaxLength = 5
        Me.txtCharpyTipo.Name = "txtCharpyTipo"
        Me.txtCharpyTipo.Size = New System.Drawing.Size(54, 20)
        Me.txtCharpyTipo.TabIndex = 27
        Me.txtCharpyTipo.TextFormat = Nothing
        Me.txtCharpyTipo.WayDefaultValue = Nothing
        Me.txtCharpyTipo.WayFieldDs = "CharpyTipo"
        Me.txtCharpyTipo.WayNameDs = "Tabela"
        Me.txtCharpyTipo.WayTag1 = Nothing
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(6, 95)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(54, 14)
        Me.Label25.TabIndex = 24
        Me.Label25.Text = "Dimensão"
        '
        'txtDimensao
        '
        Me.txtDimensao.DataType = CType(0, BelneRex.WayText.TipoCampo)
        Me.txtDimensao.EnterToTab = CType(0, BelneRex.WayText.ETab)
        Me.txtDimensao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDimensao.KeyDisabled = False
        Me.txtDimensao.Location = New System.Drawing.Point(72, 90)
        Me.txtDimensao.MaxLength = 18
        Me.txtDimensao.Name = "txtDimensao"
        Me.txtDimensao.Size = New System.Drawing.Size(132, 20)
        Me.txtDimensao.TabIndex = 33
        Me.txtDimensao.TextFormat = Nothing
        Me.txtDimensao.WayDefaultValue = Nothing
        Me.txtDimensao.WayFieldDs = "Dimensao"
        Me.txtDimensao.WayNameDs = "Tabela"
        Me.txtDimensao.WayTag1 = Nothing
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(6, 72)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(55, 14)
        Me.Label26.TabIndex = 21
        Me.Label26.Text = "C.Prova C"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(137, 48)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(55, 14)
        Me.Label27.TabIndex = 19
        Me.Label27.Text = "C.Prova B"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label28.Location = New System.Drawing.Point(6, 48)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(55, 14)
        Me.Label28.TabIndex = 17
        Me.Label28.Text = "C.Prova A"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(137, 24)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(67, 14)
        Me.Label29.TabIndex = 15
        Me.Label29.Text = "Temperatura"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(6, 24)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(62, 14)
        Me.Label30.TabIndex = 13
        Me.Label30.Text = "Charpy tipo"
        '
        'cmdGravar
        '
        Me.cmdGravar.BackColor = System.Drawing.SystemColors.Control
        Me.cmdGravar.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGravar.Location = New System.Drawing.Point(268, 402)
        Me.cmdGravar.Name = "cmdGravar"
        Me.cmdGravar.Size = New System.Drawing.Size(70, 33)
        Me.cmdGravar.TabIndex = 34
        Me.cmdGravar.Text = "&Gravar"
        Me.cmdGravar.UseVisualStyleBackColor = False
        '
        'cmdRetornar
        '
        Me.cmdRetornar.BackColor = System.Drawing.SystemColors.Control
        Me.cmdRetornar.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRetornar.Location = New System.Drawing.Point(339, 402)
        Me.cmdRetornar.Name = "cmdRetornar"
        Me.cmdRetornar.Size = New System.Drawing.Size(70, 33)
        Me.cmdRetornar.TabIndex = 35
        Me.cmdRetornar.Text = "&Retornar"
        Me.cmdRetornar.UseVisualStyleBackColor = False
        '
        'txtCodigo
        '
        Me.txtCodigo.DataType = CType(1, BelneRex.WayText.TipoCampo)
        Me.txtCodigo.EnterToTab = CType(0, BelneRex.WayText.ETab)
        Me.txtCodigo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.KeyDisabled = False
        Me.txtCodigo.Location = New System.Drawing.Point(374, 69)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.ReadOnly = True
        Me.txtCodigo.Size = New System.Drawing.Size(114, 20)
        Me.txtCodigo.TabIndex = 42
        Me.txtCodigo.Text = "0"
        Me.txtCodigo.TextFormat = Nothing
        Me.txtCodigo.Visible = False
        Me.txtCodigo.WayDefaultValue = "0"
        Me.txtCodigo.WayFieldDs = ""
        Me.txtCodigo.WayNameDs = ""
        Me.txtCodigo.WayTag1 = Nothing
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DarkGray
        Me.Label4.Location = New System.Drawing.Point(102, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 14)
        Me.Label4.TabIndex = 43
        Me.Label4.Text = "Código"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DarkGray
        Me.Label5.Location = New System.Drawing.Point(165, 5)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(76, 14)
        Me.Label5.TabIndex = 44
        Me.Label5.Text = "Nome fantasia"
        '
        'frmCorrida
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(687, 438)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtCodigo)
        Me.Controls.Add(Me.cmdGravar)
        Me.Controls.Add(Me.cmdRetornar)
        Me.Controls.Add(Me.pnTeste)
        Me.Controls.Add(Me.pnProp)
        Me.Controls.Add(Me.pnAnalise)
        Me.Controls.Add(Me.txtPadraoDim)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtEspecificacao)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtCorrida)
        Me.Controls.Add(Me.lblCNPJ)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtFornecedor)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(800, 600)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(577, 443)
        Me.Name = "frmCorrida"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Corrida de fabricação"
        Me.pnAnalise.ResumeLayout(False)
        Me.pnAnalise.PerformLayout()
        Me.pnProp.ResumeLayout(False)
        Me.pnProp.PerformLayout()
        Me.pnTeste.ResumeLayout(False)
        Me.pnTeste.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtFornecedor As DalteTia.GaltaDex
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtCorrida As BelneRex.WayText
    Friend WithEvents lblCNPJ As System.Windows.Forms.Label
    Friend WithEvents txtEspecificacao As BelneRex.WayText
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPadraoDim As BelneRex.WayText
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents pnAnalise As System.Windows.Forms.GroupBox
    Friend WithEvents txtAn13 As BelneRex.WayText
    Friend WithEvents lblAn13 As System.Windows.Forms.Label
    Friend WithEvents txtAn12 As BelneRex.WayText
    Friend WithEvents lblAn12 As System.Windows.Forms.Label
    Friend WithEvents txtAn11 As BelneRex.WayText
    Friend WithEvents lblAn11 As System.Windows.Forms.Label
    Friend WithEvents txtAn10 As BelneRex.WayText
    Friend WithEvents lblAn10 As System.Windows.Forms.Label
    Friend WithEvents txtAn9 As BelneRex.WayText
    Friend WithEvents lblAn9 As System.Windows.Forms.Label
    Friend WithEvents txtAn8 As BelneRex.WayText
    Friend WithEvents lblAn8 As System.Windows.Forms.Label
    Friend WithEvents txtAn7 As BelneRex.WayText
    Friend WithEvents lblAn7 As System.Windows.Forms.Label
    Friend WithEvents txtAn6 As BelneRex.WayText
    Friend WithEvents lblAn6 As System.Windows.Forms.Label
    Friend WithEvents txtAn5 As BelneRex.WayText
    Friend WithEvents lblAn5 As System.Windows.Forms.Label
    Friend WithEvents txtAn4 As BelneRex.WayText
    Friend WithEvents lblAn4 As System.Windows.Forms.Label
    Friend WithEvents txtAn3 As BelneRex.WayText
    Friend WithEvents lblAn3 As System.Windows.Forms.Label
    Friend WithEvents txtAn2 As BelneRex.WayText
    Friend WithEvents lblAn2 As System.Windows.Forms.Label
    Friend WithEvents txtAn1 As BelneRex.WayText
    Friend WithEvents lblAn1 As System.Windows.Forms.Label
    Friend WithEvents pnProp As System.Windows.Forms.GroupBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtTratTermico As BelneRex.WayText
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtMatPartida As BelneRex.WayText
    Friend WithEvents txtDureza As BelneRex.WayText
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtEstric As BelneRex.WayText
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtAlong As BelneRex.WayText
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtLimRes As BelneRex.WayText
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtLimEsc As BelneRex.WayText
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents pnTeste As System.Windows.Forms.GroupBox
    Friend WithEvents txtMedia As BelneRex.WayText
    Friend WithEvents txtCProvaC As BelneRex.WayText
    Friend WithEvents txtCProvaB As BelneRex.WayText
    Friend WithEvents txtCProvaA As BelneRex.WayText
    Friend WithEvents txtTemperatura As BelneRex.WayText
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txtCharpyTipo As BelneRex.WayText
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtDimensao As BelneRex.WayText
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents cmdGravar As System.Windows.Forms.Button
    Friend WithEvents cmdRetornar As System.Windows.Forms.Button
    Friend WithEvents txtCodigo As BelneRex.WayText
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
