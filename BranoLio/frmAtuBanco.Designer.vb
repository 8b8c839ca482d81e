<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAtuBanco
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.cmdBackup = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.cmdAtualizar = New System.Windows.Forms.Button
        Me.pnExecucao = New System.Windows.Forms.GroupBox
        Me.lblSequencia = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.lblVersao = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Progresso = New System.Windows.Forms.ProgressBar
        Me.txtVersaoAtual = New System.Windows.Forms.TextBox
        Me.txtVersaoNova = New System.Windows.Forms.TextBox
        Me.lblMensagem = New System.Windows.Forms.Label
        Me.pnExecucao.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(321, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "É necessário efetuar a atualização do banco de dados."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(262, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Para atualizar o seu banco de dados, faça o seguinte:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 51)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(250, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "1) Peça para todos os usuários fecharem o sistema."
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 69)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(204, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "2) Efetue um backup do banco de dados."
        '
        'cmdBackup
        '
        Me.cmdBackup.Location = New System.Drawing.Point(201, 114)
        Me.cmdBackup.Name = "cmdBackup"
        Me.cmdBackup.Size = New System.Drawing.Size(169, 33)
        Me.cmdBackup.TabIndex = 4
        Me.cmdBackup.Text = "Efetuar o backup"
        Me.cmdBackup.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 88)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(68, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "3) Clique em "
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(75, 88)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(92, 13)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Atualizar agora"
        '
        'cmdAtualizar
        '
        Me.cmdAtualizar.Location = New System.Drawing.Point(201, 153)
        Me.cmdAtualizar.Name = "cmdAtualizar"
        Me.cmdAtualizar.Size = New System.Drawing.Size(169, 33)
        Me.cmdAtualizar.TabIndex = 7
        Me.cmdAtualizar.Text = "Atualizar agora"
        Me.cmdAtualizar.UseVisualStyleBackColor = True
        '
        'pnExecucao
        '
        Me.pnExecucao.Controls.Add(Me.lblSequencia)
        Me.pnExecucao.Controls.Add(Me.Label10)
        Me.pnExecucao.Controls.Add(Me.lblVersao)
        Me.pnExecucao.Controls.Add(Me.Label7)
        Me.pnExecucao.Controls.Add(Me.Progresso)
        Me.pnExecucao.Location = New System.Drawing.Point(146, 208)
        Me.pnExecucao.Name = "pnExecucao"
        Me.pnExecucao.Size = New System.Drawing.Size(275, 92)
        Me.pnExecucao.TabIndex = 9
        Me.pnExecucao.TabStop = False
        Me.pnExecucao.Text = "Em execução"
        '
        'lblSequencia
        '
        Me.lblSequencia.AutoSize = True
        Me.lblSequencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSequencia.Location = New System.Drawing.Point(63, 43)
        Me.lblSequencia.Name = "lblSequencia"
        Me.lblSequencia.Size = New System.Drawing.Size(49, 13)
        Me.lblSequencia.TabIndex = 13
        Me.lblSequencia.Text = "______"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(17, 43)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(27, 13)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "Item"
        '
        'lblVersao
        '
        Me.lblVersao.AutoSize = True
        Me.lblVersao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersao.Location = New System.Drawing.Point(63, 26)
        Me.lblVersao.Name = "lblVersao"
        Me.lblVersao.Size = New System.Drawing.Size(49, 13)
        Me.lblVersao.TabIndex = 11
        Me.lblVersao.Text = "______"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(17, 26)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 13)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Versão"
        '
        'Progresso
        '
        Me.Progresso.Location = New System.Drawing.Point(20, 66)
        Me.Progresso.Name = "Progresso"
        Me.Progresso.Size = New System.Drawing.Size(236, 20)
        Me.Progresso.TabIndex = 9
        '
        'txtVersaoAtual
        '
        Me.txtVersaoAtual.Location = New System.Drawing.Point(436, 48)
        Me.txtVersaoAtual.Name = "txtVersaoAtual"
        Me.txtVersaoAtual.Size = New System.Drawing.Size(59, 20)
        Me.txtVersaoAtual.TabIndex = 10
        Me.txtVersaoAtual.Visible = False
        '
        'txtVersaoNova
        '
        Me.txtVersaoNova.Location = New System.Drawing.Point(436, 69)
        Me.txtVersaoNova.Name = "txtVersaoNova"
        Me.txtVersaoNova.Size = New System.Drawing.Size(59, 20)
        Me.txtVersaoNova.TabIndex = 11
        Me.txtVersaoNova.Visible = False
        '
        'lblMensagem
        '
        Me.lblMensagem.ForeColor = System.Drawing.Color.Navy
        Me.lblMensagem.Location = New System.Drawing.Point(143, 303)
        Me.lblMensagem.Name = "lblMensagem"
        Me.lblMensagem.Size = New System.Drawing.Size(278, 18)
        Me.lblMensagem.TabIndex = 12
        Me.lblMensagem.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmAtuBanco
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(555, 330)
        Me.Controls.Add(Me.lblMensagem)
        Me.Controls.Add(Me.txtVersaoNova)
        Me.Controls.Add(Me.txtVersaoAtual)
        Me.Controls.Add(Me.pnExecucao)
        Me.Controls.Add(Me.cmdAtualizar)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cmdBackup)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAtuBanco"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmAtuBanco"
        Me.pnExecucao.ResumeLayout(False)
        Me.pnExecucao.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmdBackup As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmdAtualizar As System.Windows.Forms.Button
    Friend WithEvents pnExecucao As System.Windows.Forms.GroupBox
    Friend WithEvents Progresso As System.Windows.Forms.ProgressBar
    Friend WithEvents lblSequencia As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblVersao As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtVersaoAtual As System.Windows.Forms.TextBox
    Friend WithEvents txtVersaoNova As System.Windows.Forms.TextBox
    Friend WithEvents lblMensagem As System.Windows.Forms.Label
End Class
