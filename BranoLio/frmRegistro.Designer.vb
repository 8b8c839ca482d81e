<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRegistro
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
        Me.Web = New System.Windows.Forms.WebBrowser()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cmdAtivar = New System.Windows.Forms.Button()
        Me.txtChave = New BelneRex.WayText()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtEmail = New BelneRex.WayText()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.pnContatos = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.pnContatos.SuspendLayout()
        Me.SuspendLayout()
        '
        'Web
        '
        Me.Web.Location = New System.Drawing.Point(6, 15)
        Me.Web.MinimumSize = New System.Drawing.Size(20, 20)
        Me.Web.Name = "Web"
        Me.Web.Size = New System.Drawing.Size(768, 293)
        Me.Web.TabIndex = 0
        Me.Web.Url = New System.Uri("http://www.contoso.example/registro", System.UriKind.Absolute)
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Web)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(781, 374)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Efetue o registro"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(4, 361)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(236, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Em caso de dúvidas, entre em contato conosco."
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(4, 348)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(733, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Caso necessite agilizar o processo de liberação, envie um e-mail para a Contoso, i" & _
            "nformando o seu CNPJ/CPF e anexando o comprovante de pagamento."
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(4, 335)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(415, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Após a confirmação do pagamento, você receberá a chave para liberação do sistema." & _
            ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(4, 322)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(394, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Será enviado um boleto bancário para o endereço de e-mail indicado no cadastro."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(4, 309)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(297, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Preencha corretamente os dados e clique no botão Registrar."
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmdAtivar)
        Me.GroupBox2.Controls.Add(Me.txtChave)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.txtEmail)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 380)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(433, 103)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Ativação do sistema"
        '
        'cmdAtivar
        '
        Me.cmdAtivar.Location = New System.Drawing.Point(309, 65)
        Me.cmdAtivar.Name = "cmdAtivar"
        Me.cmdAtivar.Size = New System.Drawing.Size(101, 33)
        Me.cmdAtivar.TabIndex = 39
        Me.cmdAtivar.Text = "Ativar agora"
        Me.cmdAtivar.UseVisualStyleBackColor = True
        '
        'txtChave
        '
        Me.txtChave.BackColor = System.Drawing.Color.White
        Me.txtChave.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.txtChave.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtChave.EnterToTab = BelneRex.WayText.ETab.No
        Me.txtChave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChave.KeyDisabled = False
        Me.txtChave.Location = New System.Drawing.Point(21, 77)
        Me.txtChave.MaxLength = 100
        Me.txtChave.Name = "txtChave"
        Me.txtChave.Size = New System.Drawing.Size(196, 21)
        Me.txtChave.TabIndex = 37
        Me.txtChave.TextFormat = Nothing
        Me.txtChave.WayDefaultValue = Nothing
        Me.txtChave.WayFieldDs = "Email"
        Me.txtChave.WayNameDs = "Tabela"
        Me.txtChave.WayTag1 = Nothing
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(18, 61)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(161, 13)
        Me.Label6.TabIndex = 38
        Me.Label6.Text = "Chave para liberação do sistema"
        '
        'txtEmail
        '
        Me.txtEmail.BackColor = System.Drawing.Color.White
        Me.txtEmail.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.txtEmail.DataType = BelneRex.WayText.TipoCampo.Texto
        Me.txtEmail.EnterToTab = BelneRex.WayText.ETab.No
        Me.txtEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.KeyDisabled = False
        Me.txtEmail.Location = New System.Drawing.Point(21, 38)
        Me.txtEmail.MaxLength = 100
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(389, 21)
        Me.txtEmail.TabIndex = 35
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
        Me.Label18.Location = New System.Drawing.Point(18, 22)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(199, 13)
        Me.Label18.TabIndex = 36
        Me.Label18.Text = "Endereço de e-mail informado no registro"
        '
        'pnContatos
        '
        Me.pnContatos.Controls.Add(Me.Label9)
        Me.pnContatos.Controls.Add(Me.Label10)
        Me.pnContatos.Controls.Add(Me.Label8)
        Me.pnContatos.Controls.Add(Me.Label7)
        Me.pnContatos.Location = New System.Drawing.Point(462, 380)
        Me.pnContatos.Name = "pnContatos"
        Me.pnContatos.Size = New System.Drawing.Size(322, 103)
        Me.pnContatos.TabIndex = 3
        Me.pnContatos.TabStop = False
        Me.pnContatos.Text = "Contatos"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(22, 75)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(141, 13)
        Me.Label9.TabIndex = 40
        Me.Label9.Text = "(11) 5555-0100 / 5555-0101"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(22, 59)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(54, 13)
        Me.Label10.TabIndex = 39
        Me.Label10.Text = "Telefones"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(22, 41)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(141, 13)
        Me.Label8.TabIndex = 38
        Me.Label8.Text = "certificados@contoso.example"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(22, 25)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(36, 13)
        Me.Label7.TabIndex = 37
        Me.Label7.Text = "E-Mail"
        '
        'frmRegistro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(787, 489)
        Me.Controls.Add(Me.pnContatos)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmRegistro"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Registro do sistema"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.pnContatos.ResumeLayout(False)
        Me.pnContatos.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Web As System.Windows.Forms.WebBrowser
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtChave As BelneRex.WayText
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtEmail As BelneRex.WayText
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents cmdAtivar As System.Windows.Forms.Button
    Friend WithEvents pnContatos As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
End Class
