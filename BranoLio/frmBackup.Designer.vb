<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBackup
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
        Me.txtNome = New BelneRex.WayText
        Me.cmdBusca = New System.Windows.Forms.Button
        Me.cmdProcessar = New System.Windows.Forms.Button
        Me.Dialogo = New System.Windows.Forms.SaveFileDialog
        Me.txtStatus = New System.Windows.Forms.TextBox
        Me.WayCrypt = New WindowsControlLibrary11.WayCrypt
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(194, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Caminho e nome do arquivo de Backup"
        '
        'txtNome
        '
        Me.txtNome.DataType = CType(0, BelneRex.WayText.TipoCampo)
        Me.txtNome.EnterToTab = CType(0, BelneRex.WayText.ETab)
        Me.txtNome.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome.KeyDisabled = False
        Me.txtNome.Location = New System.Drawing.Point(12, 36)
        Me.txtNome.MaxLength = 0
        Me.txtNome.Name = "txtNome"
        Me.txtNome.Size = New System.Drawing.Size(470, 21)
        Me.txtNome.TabIndex = 13
        Me.txtNome.TextFormat = Nothing
        Me.txtNome.WayDefaultValue = Nothing
        Me.txtNome.WayFieldDs = "Nome"
        Me.txtNome.WayNameDs = "Tabela"
        Me.txtNome.WayTag1 = Nothing
        '
        'cmdBusca
        '
        Me.cmdBusca.Location = New System.Drawing.Point(488, 36)
        Me.cmdBusca.Name = "cmdBusca"
        Me.cmdBusca.Size = New System.Drawing.Size(27, 21)
        Me.cmdBusca.TabIndex = 14
        Me.cmdBusca.Text = "..."
        Me.cmdBusca.UseVisualStyleBackColor = True
        '
        'cmdProcessar
        '
        Me.cmdProcessar.Location = New System.Drawing.Point(195, 76)
        Me.cmdProcessar.Name = "cmdProcessar"
        Me.cmdProcessar.Size = New System.Drawing.Size(150, 44)
        Me.cmdProcessar.TabIndex = 15
        Me.cmdProcessar.Text = "Efetuar o backup"
        Me.cmdProcessar.UseVisualStyleBackColor = True
        '
        'Dialogo
        '
        Me.Dialogo.DefaultExt = "FBK"
        Me.Dialogo.Filter = "Arquivos de Backup|*.FBK"
        '
        'txtStatus
        '
        Me.txtStatus.Location = New System.Drawing.Point(12, 134)
        Me.txtStatus.Multiline = True
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.ReadOnly = True
        Me.txtStatus.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtStatus.Size = New System.Drawing.Size(501, 43)
        Me.txtStatus.TabIndex = 16
        '
        'WayCrypt
        '
        Me.WayCrypt.Location = New System.Drawing.Point(462, 76)
        Me.WayCrypt.Name = "WayCrypt"
        Me.WayCrypt.Size = New System.Drawing.Size(53, 25)
        Me.WayCrypt.TabIndex = 29
        Me.WayCrypt.Visible = False
        '
        'frmBackup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(529, 189)
        Me.Controls.Add(Me.WayCrypt)
        Me.Controls.Add(Me.txtStatus)
        Me.Controls.Add(Me.cmdProcessar)
        Me.Controls.Add(Me.cmdBusca)
        Me.Controls.Add(Me.txtNome)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmBackup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Backup do banco de dados"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtNome As BelneRex.WayText
    Friend WithEvents cmdBusca As System.Windows.Forms.Button
    Friend WithEvents cmdProcessar As System.Windows.Forms.Button
    Friend WithEvents Dialogo As System.Windows.Forms.SaveFileDialog
    Friend WithEvents txtStatus As System.Windows.Forms.TextBox
    Friend WithEvents WayCrypt As WindowsControlLibrary11.WayCrypt

End Class
