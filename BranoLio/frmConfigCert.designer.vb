<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfigCert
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
        Me.Tab1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtLogotipo = New BelneRex.WayText
        Me.cmdBuscaLogo = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtLogoTopo = New BelneRex.WayText
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtLogoEsq = New BelneRex.WayText
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtLogoLarg = New BelneRex.WayText
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtLogoAlt = New BelneRex.WayText
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtQuadroEsq = New BelneRex.WayText
        Me.chkQuadroCent = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtEndereco1 = New BelneRex.WayText
        Me.txtEndereco2 = New BelneRex.WayText
        Me.txtEndereco3 = New BelneRex.WayText
        Me.txtEndereco4 = New BelneRex.WayText
        Me.pnQuadroEspLinhas = New System.Windows.Forms.GroupBox
        Me.optQuadroSemLinhas = New System.Windows.Forms.RadioButton
        Me.optQuadroFinas = New System.Windows.Forms.RadioButton
        Me.optQuadroGrossas = New System.Windows.Forms.RadioButton
        Me.cmdCabIniciais = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtItensNumSeq = New BelneRex.WayText
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtItensQtde = New BelneRex.WayText
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtItensDescricao = New BelneRex.WayText
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtItensPadraoDim = New BelneRex.WayText
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtItensEspecificacao = New BelneRex.WayText
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtItensCorrida = New BelneRex.WayText
        Me.Label7 = New System.Windows.Forms.Label
        Me.pnItensEspLinhas = New System.Windows.Forms.GroupBox
        Me.optItensSemLinhas = New System.Windows.Forms.RadioButton
        Me.optItensFinas = New System.Windows.Forms.RadioButton
        Me.optItensGrossas = New System.Windows.Forms.RadioButton
        Me.cmdItensIniciais = New System.Windows.Forms.Button
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtAn1 = New BelneRex.WayText
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtAn2 = New BelneRex.WayText
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtAn3 = New BelneRex.WayText
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtAn4 = New BelneRex.WayText
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtAn5 = New BelneRex.WayText
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtAn6 = New BelneRex.WayText
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtAn7 = New BelneRex.WayText
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtAn8 = New BelneRex.WayText
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtAn9 = New BelneRex.WayText
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtAn10 = New BelneRex.WayText
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtAn11 = New BelneRex.WayText
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtAn12 = New BelneRex.WayText
        Me.Label27 = New System.Windows.Forms.Label
        Me.txtAn13 = New BelneRex.WayText
        Me.pnAnEspLinhas = New System.Windows.Forms.GroupBox
        Me.optAnSemLinhas = New System.Windows.Forms.RadioButton
        Me.optAnFinas = New System.Windows.Forms.RadioButton
        Me.optAnGrossas = New System.Windows.Forms.RadioButton
        Me.cmdAnIniciais = New System.Windows.Forms.Button
        Me.Label28 = New System.Windows.Forms.Label
        Me.txtLEsc1 = New BelneRex.WayText
        Me.txtLEsc2 = New BelneRex.WayText
        Me.Label29 = New System.Windows.Forms.Label
        Me.txtLRes1 = New BelneRex.WayText
        Me.txtLRes2 = New BelneRex.WayText
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtAlong1 = New BelneRex.WayText
        Me.txtAlong2 = New BelneRex.WayText
        Me.Label31 = New System.Windows.Forms.Label
        Me.txtEstric1 = New BelneRex.WayText
        Me.txtEstric2 = New BelneRex.WayText
        Me.Label32 = New System.Windows.Forms.Label
        Me.txtDureza1 = New BelneRex.WayText
        Me.txtDureza2 = New BelneRex.WayText
        Me.Label33 = New System.Windows.Forms.Label
        Me.txtTrat1 = New BelneRex.WayText
        Me.txtTrat2 = New BelneRex.WayText
        Me.Label34 = New System.Windows.Forms.Label
        Me.txtMatPar1 = New BelneRex.WayText
        Me.txtMatPar2 = New BelneRex.WayText
        Me.pnPMEspLinhas = New System.Windows.Forms.GroupBox
        Me.optPMSemLinhas = New System.Windows.Forms.RadioButton
        Me.optPMFinas = New System.Windows.Forms.RadioButton
        Me.optPMGrossas = New System.Windows.Forms.RadioButton
        Me.cmdPMIniciais = New System.Windows.Forms.Button
        Me.Label40 = New System.Windows.Forms.Label
        Me.txtImpCPA1 = New BelneRex.WayText
        Me.txtImpCPA2 = New BelneRex.WayText
        Me.Label39 = New System.Windows.Forms.Label
        Me.txtImpCPB1 = New BelneRex.WayText
        Me.txtImpCPB2 = New BelneRex.WayText
        Me.Label38 = New System.Windows.Forms.Label
        Me.txtImpCPC1 = New BelneRex.WayText
        Me.txtImpCPC2 = New BelneRex.WayText
        Me.Label37 = New System.Windows.Forms.Label
        Me.txtImpMed1 = New BelneRex.WayText
        Me.txtImpMed2 = New BelneRex.WayText
        Me.Label36 = New System.Windows.Forms.Label
        Me.txtImpDim1 = New BelneRex.WayText
        Me.txtImpDim2 = New BelneRex.WayText
        Me.Label35 = New System.Windows.Forms.Label
        Me.txtImpCharpy = New BelneRex.WayText
        Me.txtImpTipo = New BelneRex.WayText
        Me.txtImpTemp = New BelneRex.WayText
        Me.Label42 = New System.Windows.Forms.Label
        Me.txtImpObser = New BelneRex.WayText
        Me.pnImpEspLinhas = New System.Windows.Forms.GroupBox
        Me.optImpSemLinhas = New System.Windows.Forms.RadioButton
        Me.optImpFinas = New System.Windows.Forms.RadioButton
        Me.optImpGrossas = New System.Windows.Forms.RadioButton
        Me.cmdImpIniciais = New System.Windows.Forms.Button
        Me.Label43 = New System.Windows.Forms.Label
        Me.txtRodTexto = New BelneRex.WayText
        Me.Label44 = New System.Windows.Forms.Label
        Me.txtRodTamLinha = New BelneRex.WayText
        Me.chkReticulas = New System.Windows.Forms.CheckBox
        Me.cmdRodIniciais = New System.Windows.Forms.Button
        Me.cmdTeste = New System.Windows.Forms.Button
        Me.cmdGravar = New System.Windows.Forms.Button
        Me.Prev = New WindowsControlLibrary1.WayPreview
        Me.SuspendLayout()
        '
        'Tab1
        '
        Me.Tab1.Location = New System.Drawing.Point(8, 8)
        Me.Tab1.Name = "Tab1"
        Me.Tab1.Size = New System.Drawing.Size(680, 440)
        Me.Tab1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(672, 414)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Cabeçalho"
        '
        'TabPage2
        '
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(672, 414)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Itens"
        '
        'TabPage3
        '
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(672, 414)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Análise química"
        '
        'TabPage4
        '
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(672, 414)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Propriedades mecânicas"
        '
        'TabPage5
        '
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(672, 414)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Impacto"
        '
        'TabPage6
        '
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(672, 414)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Rodapé"
        '
        'GroupBox2
        '
        Me.GroupBox2.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(656, 82)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.Text = "Logotipo"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Arquivo"
        '
        'txtLogotipo
        '
        Me.txtLogotipo.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtLogotipo.MaxLength = 250
        Me.txtLogotipo.Location = New System.Drawing.Point(90, 20)
        Me.txtLogotipo.Name = "txtLogotipo"
        Me.txtLogotipo.Size = New System.Drawing.Size(500, 20)
        Me.txtLogotipo.TabIndex = 1
        '
        'cmdBuscaLogo
        '
        Me.cmdBuscaLogo.Location = New System.Drawing.Point(596, 18)
        Me.cmdBuscaLogo.Name = "cmdBuscaLogo"
        Me.cmdBuscaLogo.Size = New System.Drawing.Size(40, 23)
        Me.cmdBuscaLogo.TabIndex = 2
        Me.cmdBuscaLogo.Text = "..."
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 53)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Topo (cm)"
        '
        'txtLogoTopo
        '
        Me.txtLogoTopo.DataType = BelneRex.WayText.TipoCampo.Inteiro
        Me.txtLogoTopo.MaxLength = 10
        Me.txtLogoTopo.Location = New System.Drawing.Point(90, 50)
        Me.txtLogoTopo.Name = "txtLogoTopo"
        Me.txtLogoTopo.Size = New System.Drawing.Size(50, 20)
        Me.txtLogoTopo.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(160, 53)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Esquerda (cm)"
        '
        'txtLogoEsq
        '
        Me.txtLogoEsq.DataType = BelneRex.WayText.TipoCampo.Inteiro
        Me.txtLogoEsq.MaxLength = 10
        Me.txtLogoEsq.Location = New System.Drawing.Point(250, 50)
        Me.txtLogoEsq.Name = "txtLogoEsq"
        Me.txtLogoEsq.Size = New System.Drawing.Size(50, 20)
        Me.txtLogoEsq.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(320, 53)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Largura (cm)"
        '
        'txtLogoLarg
        '
        Me.txtLogoLarg.DataType = BelneRex.WayText.TipoCampo.Inteiro
        Me.txtLogoLarg.MaxLength = 10
        Me.txtLogoLarg.Location = New System.Drawing.Point(410, 50)
        Me.txtLogoLarg.Name = "txtLogoLarg"
        Me.txtLogoLarg.Size = New System.Drawing.Size(50, 20)
        Me.txtLogoLarg.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(480, 53)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Altura (cm)"
        '
        'txtLogoAlt
        '
        Me.txtLogoAlt.DataType = BelneRex.WayText.TipoCampo.Inteiro
        Me.txtLogoAlt.MaxLength = 10
        Me.txtLogoAlt.Location = New System.Drawing.Point(570, 50)
        Me.txtLogoAlt.Name = "txtLogoAlt"
        Me.txtLogoAlt.Size = New System.Drawing.Size(50, 20)
        Me.txtLogoAlt.TabIndex = 10
        '
        'GroupBox3
        '
        Me.GroupBox3.Location = New System.Drawing.Point(6, 94)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(656, 52)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.Text = "Quadro"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(10, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Margem esquerda (cm)"
        '
        'txtQuadroEsq
        '
        Me.txtQuadroEsq.DataType = BelneRex.WayText.TipoCampo.Inteiro
        Me.txtQuadroEsq.MaxLength = 10
        Me.txtQuadroEsq.Location = New System.Drawing.Point(160, 20)
        Me.txtQuadroEsq.Name = "txtQuadroEsq"
        Me.txtQuadroEsq.Size = New System.Drawing.Size(50, 20)
        Me.txtQuadroEsq.TabIndex = 1
        '
        'chkQuadroCent
        '
        Me.chkQuadroCent.Location = New System.Drawing.Point(240, 20)
        Me.chkQuadroCent.Name = "chkQuadroCent"
        Me.chkQuadroCent.Size = New System.Drawing.Size(300, 20)
        Me.chkQuadroCent.TabIndex = 2
        Me.chkQuadroCent.Text = "Centralizar o nome e o endereço"
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(6, 152)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(656, 136)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.Text = "Endereço da empresa"
        '
        'txtEndereco1
        '
        Me.txtEndereco1.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtEndereco1.MaxLength = 100
        Me.txtEndereco1.Location = New System.Drawing.Point(10, 22)
        Me.txtEndereco1.Name = "txtEndereco1"
        Me.txtEndereco1.Size = New System.Drawing.Size(636, 20)
        Me.txtEndereco1.TabIndex = 0
        '
        'txtEndereco2
        '
        Me.txtEndereco2.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtEndereco2.MaxLength = 150
        Me.txtEndereco2.Location = New System.Drawing.Point(10, 49)
        Me.txtEndereco2.Name = "txtEndereco2"
        Me.txtEndereco2.Size = New System.Drawing.Size(636, 20)
        Me.txtEndereco2.TabIndex = 1
        '
        'txtEndereco3
        '
        Me.txtEndereco3.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtEndereco3.MaxLength = 100
        Me.txtEndereco3.Location = New System.Drawing.Point(10, 76)
        Me.txtEndereco3.Name = "txtEndereco3"
        Me.txtEndereco3.Size = New System.Drawing.Size(636, 20)
        Me.txtEndereco3.TabIndex = 2
        '
        'txtEndereco4
        '
        Me.txtEndereco4.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtEndereco4.MaxLength = 250
        Me.txtEndereco4.Location = New System.Drawing.Point(10, 103)
        Me.txtEndereco4.Name = "txtEndereco4"
        Me.txtEndereco4.Size = New System.Drawing.Size(636, 20)
        Me.txtEndereco4.TabIndex = 3
        '
        'pnQuadroEspLinhas
        '
        Me.pnQuadroEspLinhas.Location = New System.Drawing.Point(6, 294)
        Me.pnQuadroEspLinhas.Name = "pnQuadroEspLinhas"
        Me.pnQuadroEspLinhas.Size = New System.Drawing.Size(420, 46)
        Me.pnQuadroEspLinhas.TabIndex = 3
        Me.pnQuadroEspLinhas.Text = "Linhas do quadro"
        '
        'optQuadroSemLinhas
        '
        Me.optQuadroSemLinhas.Tag = ""
        Me.optQuadroSemLinhas.Location = New System.Drawing.Point(10, 18)
        Me.optQuadroSemLinhas.Name = "optQuadroSemLinhas"
        Me.optQuadroSemLinhas.Size = New System.Drawing.Size(125, 20)
        Me.optQuadroSemLinhas.TabIndex = 0
        Me.optQuadroSemLinhas.Text = "Sem linhas"
        '
        'optQuadroFinas
        '
        Me.optQuadroFinas.Tag = "0"
        Me.optQuadroFinas.Location = New System.Drawing.Point(145, 18)
        Me.optQuadroFinas.Name = "optQuadroFinas"
        Me.optQuadroFinas.Size = New System.Drawing.Size(125, 20)
        Me.optQuadroFinas.TabIndex = 1
        Me.optQuadroFinas.Text = "Linhas finas"
        '
        'optQuadroGrossas
        '
        Me.optQuadroGrossas.Tag = "1"
        Me.optQuadroGrossas.Location = New System.Drawing.Point(280, 18)
        Me.optQuadroGrossas.Name = "optQuadroGrossas"
        Me.optQuadroGrossas.Size = New System.Drawing.Size(125, 20)
        Me.optQuadroGrossas.TabIndex = 2
        Me.optQuadroGrossas.Text = "Linhas grossas"
        '
        'cmdCabIniciais
        '
        Me.cmdCabIniciais.Location = New System.Drawing.Point(530, 308)
        Me.cmdCabIniciais.Name = "cmdCabIniciais"
        Me.cmdCabIniciais.Size = New System.Drawing.Size(130, 25)
        Me.cmdCabIniciais.TabIndex = 4
        Me.cmdCabIniciais.Text = "Valores iniciais"
        '
        'GroupBox4
        '
        Me.GroupBox4.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(656, 200)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.Text = "Títulos das colunas dos itens"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(10, 25)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Número do item"
        '
        'txtItensNumSeq
        '
        Me.txtItensNumSeq.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtItensNumSeq.MaxLength = 30
        Me.txtItensNumSeq.Location = New System.Drawing.Point(160, 22)
        Me.txtItensNumSeq.Name = "txtItensNumSeq"
        Me.txtItensNumSeq.Size = New System.Drawing.Size(220, 20)
        Me.txtItensNumSeq.TabIndex = 1
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(10, 53)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Quantidade"
        '
        'txtItensQtde
        '
        Me.txtItensQtde.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtItensQtde.MaxLength = 30
        Me.txtItensQtde.Location = New System.Drawing.Point(160, 50)
        Me.txtItensQtde.Name = "txtItensQtde"
        Me.txtItensQtde.Size = New System.Drawing.Size(220, 20)
        Me.txtItensQtde.TabIndex = 3
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(10, 81)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "Descrição"
        '
        'txtItensDescricao
        '
        Me.txtItensDescricao.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtItensDescricao.MaxLength = 30
        Me.txtItensDescricao.Location = New System.Drawing.Point(160, 78)
        Me.txtItensDescricao.Name = "txtItensDescricao"
        Me.txtItensDescricao.Size = New System.Drawing.Size(220, 20)
        Me.txtItensDescricao.TabIndex = 5
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(10, 109)
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "Padrão dimensional"
        '
        'txtItensPadraoDim
        '
        Me.txtItensPadraoDim.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtItensPadraoDim.MaxLength = 30
        Me.txtItensPadraoDim.Location = New System.Drawing.Point(160, 106)
        Me.txtItensPadraoDim.Name = "txtItensPadraoDim"
        Me.txtItensPadraoDim.Size = New System.Drawing.Size(220, 20)
        Me.txtItensPadraoDim.TabIndex = 7
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(10, 137)
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 8
        Me.Label12.Text = "Especificação"
        '
        'txtItensEspecificacao
        '
        Me.txtItensEspecificacao.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtItensEspecificacao.MaxLength = 30
        Me.txtItensEspecificacao.Location = New System.Drawing.Point(160, 134)
        Me.txtItensEspecificacao.Name = "txtItensEspecificacao"
        Me.txtItensEspecificacao.Size = New System.Drawing.Size(220, 20)
        Me.txtItensEspecificacao.TabIndex = 9
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(10, 165)
        Me.Label13.Name = "Label13"
        Me.Label13.TabIndex = 10
        Me.Label13.Text = "Corrida"
        '
        'txtItensCorrida
        '
        Me.txtItensCorrida.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtItensCorrida.MaxLength = 30
        Me.txtItensCorrida.Location = New System.Drawing.Point(160, 162)
        Me.txtItensCorrida.Name = "txtItensCorrida"
        Me.txtItensCorrida.Size = New System.Drawing.Size(220, 20)
        Me.txtItensCorrida.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(400, 25)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Em branco, a coluna não é impressa."
        '
        'pnItensEspLinhas
        '
        Me.pnItensEspLinhas.Location = New System.Drawing.Point(6, 212)
        Me.pnItensEspLinhas.Name = "pnItensEspLinhas"
        Me.pnItensEspLinhas.Size = New System.Drawing.Size(420, 46)
        Me.pnItensEspLinhas.TabIndex = 1
        Me.pnItensEspLinhas.Text = "Linhas da tabela"
        '
        'optItensSemLinhas
        '
        Me.optItensSemLinhas.Tag = ""
        Me.optItensSemLinhas.Location = New System.Drawing.Point(10, 18)
        Me.optItensSemLinhas.Name = "optItensSemLinhas"
        Me.optItensSemLinhas.Size = New System.Drawing.Size(125, 20)
        Me.optItensSemLinhas.TabIndex = 0
        Me.optItensSemLinhas.Text = "Sem linhas"
        '
        'optItensFinas
        '
        Me.optItensFinas.Tag = "0"
        Me.optItensFinas.Location = New System.Drawing.Point(145, 18)
        Me.optItensFinas.Name = "optItensFinas"
        Me.optItensFinas.Size = New System.Drawing.Size(125, 20)
        Me.optItensFinas.TabIndex = 1
        Me.optItensFinas.Text = "Linhas finas"
        '
        'optItensGrossas
        '
        Me.optItensGrossas.Tag = "1"
        Me.optItensGrossas.Location = New System.Drawing.Point(280, 18)
        Me.optItensGrossas.Name = "optItensGrossas"
        Me.optItensGrossas.Size = New System.Drawing.Size(125, 20)
        Me.optItensGrossas.TabIndex = 2
        Me.optItensGrossas.Text = "Linhas grossas"
        '
        'cmdItensIniciais
        '
        Me.cmdItensIniciais.Location = New System.Drawing.Point(530, 226)
        Me.cmdItensIniciais.Name = "cmdItensIniciais"
        Me.cmdItensIniciais.Size = New System.Drawing.Size(130, 25)
        Me.cmdItensIniciais.TabIndex = 2
        Me.cmdItensIniciais.Text = "Valores iniciais"
        '
        'GroupBox5
        '
        Me.GroupBox5.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(656, 230)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.Text = "Elementos da análise química"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(10, 23)
        Me.Label14.Name = "Label14"
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Em branco, o elemento não é impresso nem pedido na corrida."
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(10, 51)
        Me.Label15.Name = "Label15"
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "Elemento 1"
        '
        'txtAn1
        '
        Me.txtAn1.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtAn1.MaxLength = 10
        Me.txtAn1.Location = New System.Drawing.Point(110, 48)
        Me.txtAn1.Name = "txtAn1"
        Me.txtAn1.Size = New System.Drawing.Size(100, 20)
        Me.txtAn1.TabIndex = 2
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(10, 76)
        Me.Label16.Name = "Label16"
        Me.Label16.TabIndex = 3
        Me.Label16.Text = "Elemento 2"
        '
        'txtAn2
        '
        Me.txtAn2.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtAn2.MaxLength = 10
        Me.txtAn2.Location = New System.Drawing.Point(110, 73)
        Me.txtAn2.Name = "txtAn2"
        Me.txtAn2.Size = New System.Drawing.Size(100, 20)
        Me.txtAn2.TabIndex = 4
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(10, 101)
        Me.Label17.Name = "Label17"
        Me.Label17.TabIndex = 5
        Me.Label17.Text = "Elemento 3"
        '
        'txtAn3
        '
        Me.txtAn3.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtAn3.MaxLength = 10
        Me.txtAn3.Location = New System.Drawing.Point(110, 98)
        Me.txtAn3.Name = "txtAn3"
        Me.txtAn3.Size = New System.Drawing.Size(100, 20)
        Me.txtAn3.TabIndex = 6
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(10, 126)
        Me.Label18.Name = "Label18"
        Me.Label18.TabIndex = 7
        Me.Label18.Text = "Elemento 4"
        '
        'txtAn4
        '
        Me.txtAn4.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtAn4.MaxLength = 10
        Me.txtAn4.Location = New System.Drawing.Point(110, 123)
        Me.txtAn4.Name = "txtAn4"
        Me.txtAn4.Size = New System.Drawing.Size(100, 20)
        Me.txtAn4.TabIndex = 8
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(10, 151)
        Me.Label19.Name = "Label19"
        Me.Label19.TabIndex = 9
        Me.Label19.Text = "Elemento 5"
        '
        'txtAn5
        '
        Me.txtAn5.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtAn5.MaxLength = 10
        Me.txtAn5.Location = New System.Drawing.Point(110, 148)
        Me.txtAn5.Name = "txtAn5"
        Me.txtAn5.Size = New System.Drawing.Size(100, 20)
        Me.txtAn5.TabIndex = 10
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(10, 176)
        Me.Label20.Name = "Label20"
        Me.Label20.TabIndex = 11
        Me.Label20.Text = "Elemento 6"
        '
        'txtAn6
        '
        Me.txtAn6.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtAn6.MaxLength = 10
        Me.txtAn6.Location = New System.Drawing.Point(110, 173)
        Me.txtAn6.Name = "txtAn6"
        Me.txtAn6.Size = New System.Drawing.Size(100, 20)
        Me.txtAn6.TabIndex = 12
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(10, 201)
        Me.Label21.Name = "Label21"
        Me.Label21.TabIndex = 13
        Me.Label21.Text = "Elemento 7"
        '
        'txtAn7
        '
        Me.txtAn7.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtAn7.MaxLength = 10
        Me.txtAn7.Location = New System.Drawing.Point(110, 198)
        Me.txtAn7.Name = "txtAn7"
        Me.txtAn7.Size = New System.Drawing.Size(100, 20)
        Me.txtAn7.TabIndex = 14
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(330, 51)
        Me.Label22.Name = "Label22"
        Me.Label22.TabIndex = 15
        Me.Label22.Text = "Elemento 8"
        '
        'txtAn8
        '
        Me.txtAn8.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtAn8.MaxLength = 10
        Me.txtAn8.Location = New System.Drawing.Point(430, 48)
        Me.txtAn8.Name = "txtAn8"
        Me.txtAn8.Size = New System.Drawing.Size(100, 20)
        Me.txtAn8.TabIndex = 16
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(330, 76)
        Me.Label23.Name = "Label23"
        Me.Label23.TabIndex = 17
        Me.Label23.Text = "Elemento 9"
        '
        'txtAn9
        '
        Me.txtAn9.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtAn9.MaxLength = 10
        Me.txtAn9.Location = New System.Drawing.Point(430, 73)
        Me.txtAn9.Name = "txtAn9"
        Me.txtAn9.Size = New System.Drawing.Size(100, 20)
        Me.txtAn9.TabIndex = 18
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(330, 101)
        Me.Label24.Name = "Label24"
        Me.Label24.TabIndex = 19
        Me.Label24.Text = "Elemento 10"
        '
        'txtAn10
        '
        Me.txtAn10.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtAn10.MaxLength = 10
        Me.txtAn10.Location = New System.Drawing.Point(430, 98)
        Me.txtAn10.Name = "txtAn10"
        Me.txtAn10.Size = New System.Drawing.Size(100, 20)
        Me.txtAn10.TabIndex = 20
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(330, 126)
        Me.Label25.Name = "Label25"
        Me.Label25.TabIndex = 21
        Me.Label25.Text = "Elemento 11"
        '
        'txtAn11
        '
        Me.txtAn11.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtAn11.MaxLength = 10
        Me.txtAn11.Location = New System.Drawing.Point(430, 123)
        Me.txtAn11.Name = "txtAn11"
        Me.txtAn11.Size = New System.Drawing.Size(100, 20)
        Me.txtAn11.TabIndex = 22
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(330, 151)
        Me.Label26.Name = "Label26"
        Me.Label26.TabIndex = 23
        Me.Label26.Text = "Elemento 12"
        '
        'txtAn12
        '
        Me.txtAn12.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtAn12.MaxLength = 10
        Me.txtAn12.Location = New System.Drawing.Point(430, 148)
        Me.txtAn12.Name = "txtAn12"
        Me.txtAn12.Size = New System.Drawing.Size(100, 20)
        Me.txtAn12.TabIndex = 24
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(330, 176)
        Me.Label27.Name = "Label27"
        Me.Label27.TabIndex = 25
        Me.Label27.Text = "Elemento 13"
        '
        'txtAn13
        '
        Me.txtAn13.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtAn13.MaxLength = 10
        Me.txtAn13.Location = New System.Drawing.Point(430, 173)
        Me.txtAn13.Name = "txtAn13"
        Me.txtAn13.Size = New System.Drawing.Size(100, 20)
        Me.txtAn13.TabIndex = 26
        '
        'pnAnEspLinhas
        '
        Me.pnAnEspLinhas.Location = New System.Drawing.Point(6, 242)
        Me.pnAnEspLinhas.Name = "pnAnEspLinhas"
        Me.pnAnEspLinhas.Size = New System.Drawing.Size(420, 46)
        Me.pnAnEspLinhas.TabIndex = 1
        Me.pnAnEspLinhas.Text = "Linhas da tabela"
        '
        'optAnSemLinhas
        '
        Me.optAnSemLinhas.Tag = ""
        Me.optAnSemLinhas.Location = New System.Drawing.Point(10, 18)
        Me.optAnSemLinhas.Name = "optAnSemLinhas"
        Me.optAnSemLinhas.Size = New System.Drawing.Size(125, 20)
        Me.optAnSemLinhas.TabIndex = 0
        Me.optAnSemLinhas.Text = "Sem linhas"
        '
        'optAnFinas
        '
        Me.optAnFinas.Tag = "0"
        Me.optAnFinas.Location = New System.Drawing.Point(145, 18)
        Me.optAnFinas.Name = "optAnFinas"
        Me.optAnFinas.Size = New System.Drawing.Size(125, 20)
        Me.optAnFinas.TabIndex = 1
        Me.optAnFinas.Text = "Linhas finas"
        '
        'optAnGrossas
        '
        Me.optAnGrossas.Tag = "1"
        Me.optAnGrossas.Location = New System.Drawing.Point(280, 18)
        Me.optAnGrossas.Name = "optAnGrossas"
        Me.optAnGrossas.Size = New System.Drawing.Size(125, 20)
        Me.optAnGrossas.TabIndex = 2
        Me.optAnGrossas.Text = "Linhas grossas"
        '
        'cmdAnIniciais
        '
        Me.cmdAnIniciais.Location = New System.Drawing.Point(530, 256)
        Me.cmdAnIniciais.Name = "cmdAnIniciais"
        Me.cmdAnIniciais.Size = New System.Drawing.Size(130, 25)
        Me.cmdAnIniciais.TabIndex = 2
        Me.cmdAnIniciais.Text = "Valores iniciais"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(10, 17)
        Me.Label28.Name = "Label28"
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "Limite de escoamento"
        '
        'txtLEsc1
        '
        Me.txtLEsc1.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtLEsc1.MaxLength = 30
        Me.txtLEsc1.Location = New System.Drawing.Point(170, 14)
        Me.txtLEsc1.Name = "txtLEsc1"
        Me.txtLEsc1.Size = New System.Drawing.Size(180, 20)
        Me.txtLEsc1.TabIndex = 1
        '
        'txtLEsc2
        '
        Me.txtLEsc2.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtLEsc2.MaxLength = 30
        Me.txtLEsc2.Location = New System.Drawing.Point(360, 14)
        Me.txtLEsc2.Name = "txtLEsc2"
        Me.txtLEsc2.Size = New System.Drawing.Size(180, 20)
        Me.txtLEsc2.TabIndex = 2
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(10, 45)
        Me.Label29.Name = "Label29"
        Me.Label29.TabIndex = 3
        Me.Label29.Text = "Limite de resistência"
        '
        'txtLRes1
        '
        Me.txtLRes1.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtLRes1.MaxLength = 30
        Me.txtLRes1.Location = New System.Drawing.Point(170, 42)
        Me.txtLRes1.Name = "txtLRes1"
        Me.txtLRes1.Size = New System.Drawing.Size(180, 20)
        Me.txtLRes1.TabIndex = 4
        '
        'txtLRes2
        '
        Me.txtLRes2.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtLRes2.MaxLength = 30
        Me.txtLRes2.Location = New System.Drawing.Point(360, 42)
        Me.txtLRes2.Name = "txtLRes2"
        Me.txtLRes2.Size = New System.Drawing.Size(180, 20)
        Me.txtLRes2.TabIndex = 5
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(10, 73)
        Me.Label30.Name = "Label30"
        Me.Label30.TabIndex = 6
        Me.Label30.Text = "Alongamento"
        '
        'txtAlong1
        '
        Me.txtAlong1.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtAlong1.MaxLength = 30
        Me.txtAlong1.Location = New System.Drawing.Point(170, 70)
        Me.txtAlong1.Name = "txtAlong1"
        Me.txtAlong1.Size = New System.Drawing.Size(180, 20)
        Me.txtAlong1.TabIndex = 7
        '
        'txtAlong2
        '
        Me.txtAlong2.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtAlong2.MaxLength = 30
        Me.txtAlong2.Location = New System.Drawing.Point(360, 70)
        Me.txtAlong2.Name = "txtAlong2"
        Me.txtAlong2.Size = New System.Drawing.Size(180, 20)
        Me.txtAlong2.TabIndex = 8
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(10, 101)
        Me.Label31.Name = "Label31"
        Me.Label31.TabIndex = 9
        Me.Label31.Text = "Estricção"
        '
        'txtEstric1
        '
        Me.txtEstric1.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtEstric1.MaxLength = 30
        Me.txtEstric1.Location = New System.Drawing.Point(170, 98)
        Me.txtEstric1.Name = "txtEstric1"
        Me.txtEstric1.Size = New System.Drawing.Size(180, 20)
        Me.txtEstric1.TabIndex = 10
        '
        'txtEstric2
        '
        Me.txtEstric2.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtEstric2.MaxLength = 30
        Me.txtEstric2.Location = New System.Drawing.Point(360, 98)
        Me.txtEstric2.Name = "txtEstric2"
        Me.txtEstric2.Size = New System.Drawing.Size(180, 20)
        Me.txtEstric2.TabIndex = 11
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(10, 129)
        Me.Label32.Name = "Label32"
        Me.Label32.TabIndex = 12
        Me.Label32.Text = "Dureza"
        '
        'txtDureza1
        '
        Me.txtDureza1.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtDureza1.MaxLength = 30
        Me.txtDureza1.Location = New System.Drawing.Point(170, 126)
        Me.txtDureza1.Name = "txtDureza1"
        Me.txtDureza1.Size = New System.Drawing.Size(180, 20)
        Me.txtDureza1.TabIndex = 13
        '
        'txtDureza2
        '
        Me.txtDureza2.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtDureza2.MaxLength = 30
        Me.txtDureza2.Location = New System.Drawing.Point(360, 126)
        Me.txtDureza2.Name = "txtDureza2"
        Me.txtDureza2.Size = New System.Drawing.Size(180, 20)
        Me.txtDureza2.TabIndex = 14
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(10, 157)
        Me.Label33.Name = "Label33"
        Me.Label33.TabIndex = 15
        Me.Label33.Text = "Tratamento térmico"
        '
        'txtTrat1
        '
        Me.txtTrat1.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtTrat1.MaxLength = 30
        Me.txtTrat1.Location = New System.Drawing.Point(170, 154)
        Me.txtTrat1.Name = "txtTrat1"
        Me.txtTrat1.Size = New System.Drawing.Size(180, 20)
        Me.txtTrat1.TabIndex = 16
        '
        'txtTrat2
        '
        Me.txtTrat2.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtTrat2.MaxLength = 30
        Me.txtTrat2.Location = New System.Drawing.Point(360, 154)
        Me.txtTrat2.Name = "txtTrat2"
        Me.txtTrat2.Size = New System.Drawing.Size(180, 20)
        Me.txtTrat2.TabIndex = 17
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(10, 185)
        Me.Label34.Name = "Label34"
        Me.Label34.TabIndex = 18
        Me.Label34.Text = "Material de partida"
        '
        'txtMatPar1
        '
        Me.txtMatPar1.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtMatPar1.MaxLength = 30
        Me.txtMatPar1.Location = New System.Drawing.Point(170, 182)
        Me.txtMatPar1.Name = "txtMatPar1"
        Me.txtMatPar1.Size = New System.Drawing.Size(180, 20)
        Me.txtMatPar1.TabIndex = 19
        '
        'txtMatPar2
        '
        Me.txtMatPar2.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtMatPar2.MaxLength = 30
        Me.txtMatPar2.Location = New System.Drawing.Point(360, 182)
        Me.txtMatPar2.Name = "txtMatPar2"
        Me.txtMatPar2.Size = New System.Drawing.Size(180, 20)
        Me.txtMatPar2.TabIndex = 20
        '
        'pnPMEspLinhas
        '
        Me.pnPMEspLinhas.Location = New System.Drawing.Point(6, 214)
        Me.pnPMEspLinhas.Name = "pnPMEspLinhas"
        Me.pnPMEspLinhas.Size = New System.Drawing.Size(420, 46)
        Me.pnPMEspLinhas.TabIndex = 21
        Me.pnPMEspLinhas.Text = "Linhas da tabela"
        '
        'optPMSemLinhas
        '
        Me.optPMSemLinhas.Tag = ""
        Me.optPMSemLinhas.Location = New System.Drawing.Point(10, 18)
        Me.optPMSemLinhas.Name = "optPMSemLinhas"
        Me.optPMSemLinhas.Size = New System.Drawing.Size(125, 20)
        Me.optPMSemLinhas.TabIndex = 0
        Me.optPMSemLinhas.Text = "Sem linhas"
        '
        'optPMFinas
        '
        Me.optPMFinas.Tag = "0"
        Me.optPMFinas.Location = New System.Drawing.Point(145, 18)
        Me.optPMFinas.Name = "optPMFinas"
        Me.optPMFinas.Size = New System.Drawing.Size(125, 20)
        Me.optPMFinas.TabIndex = 1
        Me.optPMFinas.Text = "Linhas finas"
        '
        'optPMGrossas
        '
        Me.optPMGrossas.Tag = "1"
        Me.optPMGrossas.Location = New System.Drawing.Point(280, 18)
        Me.optPMGrossas.Name = "optPMGrossas"
        Me.optPMGrossas.Size = New System.Drawing.Size(125, 20)
        Me.optPMGrossas.TabIndex = 2
        Me.optPMGrossas.Text = "Linhas grossas"
        '
        'cmdPMIniciais
        '
        Me.cmdPMIniciais.Location = New System.Drawing.Point(530, 228)
        Me.cmdPMIniciais.Name = "cmdPMIniciais"
        Me.cmdPMIniciais.Size = New System.Drawing.Size(130, 25)
        Me.cmdPMIniciais.TabIndex = 22
        Me.cmdPMIniciais.Text = "Valores iniciais"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(10, 17)
        Me.Label40.Name = "Label40"
        Me.Label40.TabIndex = 0
        Me.Label40.Text = "Corpo de prova A"
        '
        'txtImpCPA1
        '
        Me.txtImpCPA1.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtImpCPA1.MaxLength = 30
        Me.txtImpCPA1.Location = New System.Drawing.Point(170, 14)
        Me.txtImpCPA1.Name = "txtImpCPA1"
        Me.txtImpCPA1.Size = New System.Drawing.Size(180, 20)
        Me.txtImpCPA1.TabIndex = 1
        '
        'txtImpCPA2
        '
        Me.txtImpCPA2.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtImpCPA2.MaxLength = 30
        Me.txtImpCPA2.Location = New System.Drawing.Point(360, 14)
        Me.txtImpCPA2.Name = "txtImpCPA2"
        Me.txtImpCPA2.Size = New System.Drawing.Size(180, 20)
        Me.txtImpCPA2.TabIndex = 2
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(10, 45)
        Me.Label39.Name = "Label39"
        Me.Label39.TabIndex = 3
        Me.Label39.Text = "Corpo de prova B"
        '
        'txtImpCPB1
        '
        Me.txtImpCPB1.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtImpCPB1.MaxLength = 30
        Me.txtImpCPB1.Location = New System.Drawing.Point(170, 42)
        Me.txtImpCPB1.Name = "txtImpCPB1"
        Me.txtImpCPB1.Size = New System.Drawing.Size(180, 20)
        Me.txtImpCPB1.TabIndex = 4
        '
        'txtImpCPB2
        '
        Me.txtImpCPB2.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtImpCPB2.MaxLength = 30
        Me.txtImpCPB2.Location = New System.Drawing.Point(360, 42)
        Me.txtImpCPB2.Name = "txtImpCPB2"
        Me.txtImpCPB2.Size = New System.Drawing.Size(180, 20)
        Me.txtImpCPB2.TabIndex = 5
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(10, 73)
        Me.Label38.Name = "Label38"
        Me.Label38.TabIndex = 6
        Me.Label38.Text = "Corpo de prova C"
        '
        'txtImpCPC1
        '
        Me.txtImpCPC1.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtImpCPC1.MaxLength = 30
        Me.txtImpCPC1.Location = New System.Drawing.Point(170, 70)
        Me.txtImpCPC1.Name = "txtImpCPC1"
        Me.txtImpCPC1.Size = New System.Drawing.Size(180, 20)
        Me.txtImpCPC1.TabIndex = 7
        '
        'txtImpCPC2
        '
        Me.txtImpCPC2.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtImpCPC2.MaxLength = 30
        Me.txtImpCPC2.Location = New System.Drawing.Point(360, 70)
        Me.txtImpCPC2.Name = "txtImpCPC2"
        Me.txtImpCPC2.Size = New System.Drawing.Size(180, 20)
        Me.txtImpCPC2.TabIndex = 8
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(10, 101)
        Me.Label37.Name = "Label37"
        Me.Label37.TabIndex = 9
        Me.Label37.Text = "Média"
        '
        'txtImpMed1
        '
        Me.txtImpMed1.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtImpMed1.MaxLength = 30
        Me.txtImpMed1.Location = New System.Drawing.Point(170, 98)
        Me.txtImpMed1.Name = "txtImpMed1"
        Me.txtImpMed1.Size = New System.Drawing.Size(180, 20)
        Me.txtImpMed1.TabIndex = 10
        '
        'txtImpMed2
        '
        Me.txtImpMed2.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtImpMed2.MaxLength = 30
        Me.txtImpMed2.Location = New System.Drawing.Point(360, 98)
        Me.txtImpMed2.Name = "txtImpMed2"
        Me.txtImpMed2.Size = New System.Drawing.Size(180, 20)
        Me.txtImpMed2.TabIndex = 11
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(10, 129)
        Me.Label36.Name = "Label36"
        Me.Label36.TabIndex = 12
        Me.Label36.Text = "Dimensão"
        '
        'txtImpDim1
        '
        Me.txtImpDim1.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtImpDim1.MaxLength = 30
        Me.txtImpDim1.Location = New System.Drawing.Point(170, 126)
        Me.txtImpDim1.Name = "txtImpDim1"
        Me.txtImpDim1.Size = New System.Drawing.Size(180, 20)
        Me.txtImpDim1.TabIndex = 13
        '
        'txtImpDim2
        '
        Me.txtImpDim2.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtImpDim2.MaxLength = 30
        Me.txtImpDim2.Location = New System.Drawing.Point(360, 126)
        Me.txtImpDim2.Name = "txtImpDim2"
        Me.txtImpDim2.Size = New System.Drawing.Size(180, 20)
        Me.txtImpDim2.TabIndex = 14
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(10, 157)
        Me.Label35.Name = "Label35"
        Me.Label35.TabIndex = 15
        Me.Label35.Text = "Charpy / tipo / temp."
        '
        'txtImpCharpy
        '
        Me.txtImpCharpy.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtImpCharpy.MaxLength = 30
        Me.txtImpCharpy.Location = New System.Drawing.Point(170, 154)
        Me.txtImpCharpy.Name = "txtImpCharpy"
        Me.txtImpCharpy.Size = New System.Drawing.Size(180, 20)
        Me.txtImpCharpy.TabIndex = 16
        '
        'txtImpTipo
        '
        Me.txtImpTipo.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtImpTipo.MaxLength = 30
        Me.txtImpTipo.Location = New System.Drawing.Point(360, 154)
        Me.txtImpTipo.Name = "txtImpTipo"
        Me.txtImpTipo.Size = New System.Drawing.Size(90, 20)
        Me.txtImpTipo.TabIndex = 17
        '
        'txtImpTemp
        '
        Me.txtImpTemp.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtImpTemp.MaxLength = 30
        Me.txtImpTemp.Location = New System.Drawing.Point(460, 154)
        Me.txtImpTemp.Name = "txtImpTemp"
        Me.txtImpTemp.Size = New System.Drawing.Size(80, 20)
        Me.txtImpTemp.TabIndex = 18
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(10, 185)
        Me.Label42.Name = "Label42"
        Me.Label42.TabIndex = 19
        Me.Label42.Text = "Observação"
        '
        'txtImpObser
        '
        Me.txtImpObser.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtImpObser.MaxLength = 30
        Me.txtImpObser.Location = New System.Drawing.Point(170, 182)
        Me.txtImpObser.Name = "txtImpObser"
        Me.txtImpObser.Size = New System.Drawing.Size(370, 20)
        Me.txtImpObser.TabIndex = 20
        '
        'pnImpEspLinhas
        '
        Me.pnImpEspLinhas.Location = New System.Drawing.Point(6, 214)
        Me.pnImpEspLinhas.Name = "pnImpEspLinhas"
        Me.pnImpEspLinhas.Size = New System.Drawing.Size(420, 46)
        Me.pnImpEspLinhas.TabIndex = 21
        Me.pnImpEspLinhas.Text = "Linhas da tabela"
        '
        'optImpSemLinhas
        '
        Me.optImpSemLinhas.Tag = ""
        Me.optImpSemLinhas.Location = New System.Drawing.Point(10, 18)
        Me.optImpSemLinhas.Name = "optImpSemLinhas"
        Me.optImpSemLinhas.Size = New System.Drawing.Size(125, 20)
        Me.optImpSemLinhas.TabIndex = 0
        Me.optImpSemLinhas.Text = "Sem linhas"
        '
        'optImpFinas
        '
        Me.optImpFinas.Tag = "0"
        Me.optImpFinas.Location = New System.Drawing.Point(145, 18)
        Me.optImpFinas.Name = "optImpFinas"
        Me.optImpFinas.Size = New System.Drawing.Size(125, 20)
        Me.optImpFinas.TabIndex = 1
        Me.optImpFinas.Text = "Linhas finas"
        '
        'optImpGrossas
        '
        Me.optImpGrossas.Tag = "1"
        Me.optImpGrossas.Location = New System.Drawing.Point(280, 18)
        Me.optImpGrossas.Name = "optImpGrossas"
        Me.optImpGrossas.Size = New System.Drawing.Size(125, 20)
        Me.optImpGrossas.TabIndex = 2
        Me.optImpGrossas.Text = "Linhas grossas"
        '
        'cmdImpIniciais
        '
        Me.cmdImpIniciais.Location = New System.Drawing.Point(530, 228)
        Me.cmdImpIniciais.Name = "cmdImpIniciais"
        Me.cmdImpIniciais.Size = New System.Drawing.Size(130, 25)
        Me.cmdImpIniciais.TabIndex = 22
        Me.cmdImpIniciais.Text = "Valores iniciais"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(10, 17)
        Me.Label43.Name = "Label43"
        Me.Label43.TabIndex = 0
        Me.Label43.Text = "Texto do rodapé"
        '
        'txtRodTexto
        '
        Me.txtRodTexto.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtRodTexto.MaxLength = 250
        Me.txtRodTexto.Location = New System.Drawing.Point(170, 14)
        Me.txtRodTexto.Name = "txtRodTexto"
        Me.txtRodTexto.Size = New System.Drawing.Size(480, 20)
        Me.txtRodTexto.TabIndex = 1
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(10, 45)
        Me.Label44.Name = "Label44"
        Me.Label44.TabIndex = 2
        Me.Label44.Text = "Linha de assinatura (cm)"
        '
        'txtRodTamLinha
        '
        Me.txtRodTamLinha.DataType = BelneRex.WayText.TipoCampo.Inteiro
        Me.txtRodTamLinha.MaxLength = 10
        Me.txtRodTamLinha.Location = New System.Drawing.Point(170, 42)
        Me.txtRodTamLinha.Name = "txtRodTamLinha"
        Me.txtRodTamLinha.Size = New System.Drawing.Size(50, 20)
        Me.txtRodTamLinha.TabIndex = 3
        '
        'chkReticulas
        '
        Me.chkReticulas.Location = New System.Drawing.Point(10, 72)
        Me.chkReticulas.Name = "chkReticulas"
        Me.chkReticulas.Size = New System.Drawing.Size(450, 20)
        Me.chkReticulas.TabIndex = 4
        Me.chkReticulas.Text = "Sombrear o título das tabelas"
        '
        'cmdRodIniciais
        '
        Me.cmdRodIniciais.Location = New System.Drawing.Point(530, 100)
        Me.cmdRodIniciais.Name = "cmdRodIniciais"
        Me.cmdRodIniciais.Size = New System.Drawing.Size(130, 25)
        Me.cmdRodIniciais.TabIndex = 5
        Me.cmdRodIniciais.Text = "Valores iniciais"
        '
        'cmdTeste
        '
        Me.cmdTeste.Location = New System.Drawing.Point(8, 456)
        Me.cmdTeste.Name = "cmdTeste"
        Me.cmdTeste.Size = New System.Drawing.Size(150, 25)
        Me.cmdTeste.TabIndex = 1
        Me.cmdTeste.Text = "Teste de impressão"
        '
        'cmdGravar
        '
        Me.cmdGravar.Location = New System.Drawing.Point(558, 456)
        Me.cmdGravar.Name = "cmdGravar"
        Me.cmdGravar.Size = New System.Drawing.Size(130, 25)
        Me.cmdGravar.TabIndex = 2
        Me.cmdGravar.Text = "Gravar"
        '
        'Prev
        '
        Me.Prev.DiretoImpressora = False
        Me.Prev.Location = New System.Drawing.Point(200, 456)
        Me.Prev.Name = "Prev"
        Me.Prev.Orientacao = WindowsControlLibrary1.WayPreview.TipoOrientacao.Retrato
        Me.Prev.Visible = False
        Me.Prev.Zoom = 100
        Me.Tab1.Controls.Add(Me.TabPage1)
        Me.Tab1.Controls.Add(Me.TabPage2)
        Me.Tab1.Controls.Add(Me.TabPage3)
        Me.Tab1.Controls.Add(Me.TabPage4)
        Me.Tab1.Controls.Add(Me.TabPage5)
        Me.Tab1.Controls.Add(Me.TabPage6)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.pnQuadroEspLinhas)
        Me.TabPage1.Controls.Add(Me.cmdCabIniciais)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.txtLogotipo)
        Me.GroupBox2.Controls.Add(Me.cmdBuscaLogo)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.txtLogoTopo)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.txtLogoEsq)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.txtLogoLarg)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.txtLogoAlt)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.txtQuadroEsq)
        Me.GroupBox3.Controls.Add(Me.chkQuadroCent)
        Me.GroupBox1.Controls.Add(Me.txtEndereco1)
        Me.GroupBox1.Controls.Add(Me.txtEndereco2)
        Me.GroupBox1.Controls.Add(Me.txtEndereco3)
        Me.GroupBox1.Controls.Add(Me.txtEndereco4)
        Me.pnQuadroEspLinhas.Controls.Add(Me.optQuadroSemLinhas)
        Me.pnQuadroEspLinhas.Controls.Add(Me.optQuadroFinas)
        Me.pnQuadroEspLinhas.Controls.Add(Me.optQuadroGrossas)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Controls.Add(Me.pnItensEspLinhas)
        Me.TabPage2.Controls.Add(Me.cmdItensIniciais)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.txtItensNumSeq)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.txtItensQtde)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.txtItensDescricao)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.txtItensPadraoDim)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.txtItensEspecificacao)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.txtItensCorrida)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.pnItensEspLinhas.Controls.Add(Me.optItensSemLinhas)
        Me.pnItensEspLinhas.Controls.Add(Me.optItensFinas)
        Me.pnItensEspLinhas.Controls.Add(Me.optItensGrossas)
        Me.TabPage3.Controls.Add(Me.GroupBox5)
        Me.TabPage3.Controls.Add(Me.pnAnEspLinhas)
        Me.TabPage3.Controls.Add(Me.cmdAnIniciais)
        Me.GroupBox5.Controls.Add(Me.Label14)
        Me.GroupBox5.Controls.Add(Me.Label15)
        Me.GroupBox5.Controls.Add(Me.txtAn1)
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.Controls.Add(Me.txtAn2)
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.GroupBox5.Controls.Add(Me.txtAn3)
        Me.GroupBox5.Controls.Add(Me.Label18)
        Me.GroupBox5.Controls.Add(Me.txtAn4)
        Me.GroupBox5.Controls.Add(Me.Label19)
        Me.GroupBox5.Controls.Add(Me.txtAn5)
        Me.GroupBox5.Controls.Add(Me.Label20)
        Me.GroupBox5.Controls.Add(Me.txtAn6)
        Me.GroupBox5.Controls.Add(Me.Label21)
        Me.GroupBox5.Controls.Add(Me.txtAn7)
        Me.GroupBox5.Controls.Add(Me.Label22)
        Me.GroupBox5.Controls.Add(Me.txtAn8)
        Me.GroupBox5.Controls.Add(Me.Label23)
        Me.GroupBox5.Controls.Add(Me.txtAn9)
        Me.GroupBox5.Controls.Add(Me.Label24)
        Me.GroupBox5.Controls.Add(Me.txtAn10)
        Me.GroupBox5.Controls.Add(Me.Label25)
        Me.GroupBox5.Controls.Add(Me.txtAn11)
        Me.GroupBox5.Controls.Add(Me.Label26)
        Me.GroupBox5.Controls.Add(Me.txtAn12)
        Me.GroupBox5.Controls.Add(Me.Label27)
        Me.GroupBox5.Controls.Add(Me.txtAn13)
        Me.pnAnEspLinhas.Controls.Add(Me.optAnSemLinhas)
        Me.pnAnEspLinhas.Controls.Add(Me.optAnFinas)
        Me.pnAnEspLinhas.Controls.Add(Me.optAnGrossas)
        Me.TabPage4.Controls.Add(Me.Label28)
        Me.TabPage4.Controls.Add(Me.txtLEsc1)
        Me.TabPage4.Controls.Add(Me.txtLEsc2)
        Me.TabPage4.Controls.Add(Me.Label29)
        Me.TabPage4.Controls.Add(Me.txtLRes1)
        Me.TabPage4.Controls.Add(Me.txtLRes2)
        Me.TabPage4.Controls.Add(Me.Label30)
        Me.TabPage4.Controls.Add(Me.txtAlong1)
        Me.TabPage4.Controls.Add(Me.txtAlong2)
        Me.TabPage4.Controls.Add(Me.Label31)
        Me.TabPage4.Controls.Add(Me.txtEstric1)
        Me.TabPage4.Controls.Add(Me.txtEstric2)
        Me.TabPage4.Controls.Add(Me.Label32)
        Me.TabPage4.Controls.Add(Me.txtDureza1)
        Me.TabPage4.Controls.Add(Me.txtDureza2)
        Me.TabPage4.Controls.Add(Me.Label33)
        Me.TabPage4.Controls.Add(Me.txtTrat1)
        Me.TabPage4.Controls.Add(Me.txtTrat2)
        Me.TabPage4.Controls.Add(Me.Label34)
        Me.TabPage4.Controls.Add(Me.txtMatPar1)
        Me.TabPage4.Controls.Add(Me.txtMatPar2)
        Me.TabPage4.Controls.Add(Me.pnPMEspLinhas)
        Me.TabPage4.Controls.Add(Me.cmdPMIniciais)
        Me.pnPMEspLinhas.Controls.Add(Me.optPMSemLinhas)
        Me.pnPMEspLinhas.Controls.Add(Me.optPMFinas)
        Me.pnPMEspLinhas.Controls.Add(Me.optPMGrossas)
        Me.TabPage5.Controls.Add(Me.Label40)
        Me.TabPage5.Controls.Add(Me.txtImpCPA1)
        Me.TabPage5.Controls.Add(Me.txtImpCPA2)
        Me.TabPage5.Controls.Add(Me.Label39)
        Me.TabPage5.Controls.Add(Me.txtImpCPB1)
        Me.TabPage5.Controls.Add(Me.txtImpCPB2)
        Me.TabPage5.Controls.Add(Me.Label38)
        Me.TabPage5.Controls.Add(Me.txtImpCPC1)
        Me.TabPage5.Controls.Add(Me.txtImpCPC2)
        Me.TabPage5.Controls.Add(Me.Label37)
        Me.TabPage5.Controls.Add(Me.txtImpMed1)
        Me.TabPage5.Controls.Add(Me.txtImpMed2)
        Me.TabPage5.Controls.Add(Me.Label36)
        Me.TabPage5.Controls.Add(Me.txtImpDim1)
        Me.TabPage5.Controls.Add(Me.txtImpDim2)
        Me.TabPage5.Controls.Add(Me.Label35)
        Me.TabPage5.Controls.Add(Me.txtImpCharpy)
        Me.TabPage5.Controls.Add(Me.txtImpTipo)
        Me.TabPage5.Controls.Add(Me.txtImpTemp)
        Me.TabPage5.Controls.Add(Me.Label42)
        Me.TabPage5.Controls.Add(Me.txtImpObser)
        Me.TabPage5.Controls.Add(Me.pnImpEspLinhas)
        Me.TabPage5.Controls.Add(Me.cmdImpIniciais)
        Me.pnImpEspLinhas.Controls.Add(Me.optImpSemLinhas)
        Me.pnImpEspLinhas.Controls.Add(Me.optImpFinas)
        Me.pnImpEspLinhas.Controls.Add(Me.optImpGrossas)
        Me.TabPage6.Controls.Add(Me.Label43)
        Me.TabPage6.Controls.Add(Me.txtRodTexto)
        Me.TabPage6.Controls.Add(Me.Label44)
        Me.TabPage6.Controls.Add(Me.txtRodTamLinha)
        Me.TabPage6.Controls.Add(Me.chkReticulas)
        Me.TabPage6.Controls.Add(Me.cmdRodIniciais)
        '
        'frmConfigCert
        '
        Me.ClientSize = New System.Drawing.Size(696, 490)
        Me.Controls.Add(Me.Tab1)
        Me.Controls.Add(Me.cmdTeste)
        Me.Controls.Add(Me.cmdGravar)
        Me.Controls.Add(Me.Prev)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmConfigCert"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configuração do certificado"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


    Friend WithEvents Tab1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdBuscaLogo As System.Windows.Forms.Button
    Friend WithEvents txtLogotipo As BelneRex.WayText
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtLogoTopo As BelneRex.WayText
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtLogoAlt As BelneRex.WayText
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtLogoLarg As BelneRex.WayText
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtLogoEsq As BelneRex.WayText
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtQuadroEsq As BelneRex.WayText
    Friend WithEvents optQuadroSemLinhas As System.Windows.Forms.RadioButton
    Friend WithEvents optQuadroGrossas As System.Windows.Forms.RadioButton
    Friend WithEvents optQuadroFinas As System.Windows.Forms.RadioButton
    Friend WithEvents chkQuadroCent As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtItensCorrida As BelneRex.WayText
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtItensEspecificacao As BelneRex.WayText
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtItensPadraoDim As BelneRex.WayText
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtItensDescricao As BelneRex.WayText
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtItensQtde As BelneRex.WayText
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtItensNumSeq As BelneRex.WayText
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents txtAn13 As BelneRex.WayText
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txtAn12 As BelneRex.WayText
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtAn11 As BelneRex.WayText
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtAn10 As BelneRex.WayText
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtAn9 As BelneRex.WayText
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtAn8 As BelneRex.WayText
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtAn7 As BelneRex.WayText
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtAn6 As BelneRex.WayText
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtAn5 As BelneRex.WayText
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtAn4 As BelneRex.WayText
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtAn3 As BelneRex.WayText
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtAn2 As BelneRex.WayText
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtAn1 As BelneRex.WayText
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtLEsc2 As BelneRex.WayText
    Friend WithEvents txtLEsc1 As BelneRex.WayText
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtDureza2 As BelneRex.WayText
    Friend WithEvents txtDureza1 As BelneRex.WayText
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents txtEstric2 As BelneRex.WayText
    Friend WithEvents cmdTeste As System.Windows.Forms.Button
End Class
