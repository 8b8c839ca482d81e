<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRestore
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
        Me.txtStatus = New System.Windows.Forms.TextBox
        Me.cmdProcessar = New System.Windows.Forms.Button
        Me.cmdBusca = New System.Windows.Forms.Button
        Me.txtNome = New BelneRex.WayText
        Me.Label1 = New System.Windows.Forms.Label
        Me.Dialogo = New System.Windows.Forms.OpenFileDialog
        Me.SuspendLayout()
        '
        'txtStatus
        '
        Me.txtStatus.Location = New System.Drawing.Point(12, 121)
        Me.txtStatus.Multiline = True
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.ReadOnly = True
        Me.txtStatus.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtStatus.Size = New System.Drawing.Size(501, 43)
        Me.txtStatus.TabIndex = 21
        '
        'cmdProcessar
        '
        Me.cmdProcessar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmdProcessar.Location = New System.Drawing.Point(187, 63)
        Me.cmdProcessar.Name = "cmdProcessar"
        Me.cmdProcessar.Size = New System.Drawing.Size(180, 44)
        Me.cmdProcessar.TabIndex = 20
        Me.cmdProcessar.Text = "Restaurar o banco de dados"
        Me.cmdProcessar.UseVisualStyleBackColor = True
        '
        'cmdBusca
        '
        Me.cmdBusca.Location = New System.Drawing.Point(488, 23)
        Me.cmdBusca.Name = "cmdBusca"
        Me.cmdBusca.Size = New System.Drawing.Size(27, 21)
        Me.cmdBusca.TabIndex = 19
        Me.cmdBusca.Text = "..."
        Me.cmdBusca.UseVisualStyleBackColor = True
        '
        'txtNome
        '
        Me.txtNome.DataType = CType(0, BelneRex.WayText.TipoCampo)
        Me.txtNome.EnterToTab = CType(0, BelneRex.WayText.ETab)
        Me.txtNome.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome.KeyDisabled = False
        Me.txtNome.Location = New System.Drawing.Point(12, 23)
        Me.txtNome.MaxLength = 0
        Me.txtNome.Name = "txtNome"
        Me.txtNome.Size = New System.Drawing.Size(470, 21)
        Me.txtNome.TabIndex = 18
        Me.txtNome.TextFormat = Nothing
        Me.txtNome.WayDefaultValue = Nothing
        Me.txtNome.WayFieldDs = "Nome"
        Me.txtNome.WayNameDs = "Tabela"
        Me.txtNome.WayTag1 = Nothing
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(9, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(194, 13)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Caminho e nome do arquivo de Backup"
        '
        'Dialogo
        '
        Me.Dialogo.FileName = "OpenFileDialog1"
        Me.Dialogo.Filter = "Arquivos de Backup|*.FBK"
        '
        'frmRestore
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(534, 170)
        Me.Controls.Add(Me.txtStatus)
        Me.Controls.Add(Me.cmdProcessar)
        Me.Controls.Add(Me.cmdBusca)
        Me.Controls.Add(Me.txtNome)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmRestore"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Restauração do Backup"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtStatus As System.Windows.Forms.TextBox
    Friend WithEvents cmdProcessar As System.Windows.Forms.Button
    Friend WithEvents cmdBusca As System.Windows.Forms.Button
    Friend WithEvents txtNome As BelneRex.WayText
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Dialogo As System.Windows.Forms.OpenFileDialog
End Class
