<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GaltaDex
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GaltaDex))
        Me.Painel = New System.Windows.Forms.Panel
        Me.cmdBrowse = New System.Windows.Forms.Button
        Me.txtNome = New System.Windows.Forms.TextBox
        Me.txtId = New System.Windows.Forms.TextBox
        Me.Painel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Painel
        '
        Me.Painel.Controls.Add(Me.cmdBrowse)
        Me.Painel.Controls.Add(Me.txtNome)
        Me.Painel.Controls.Add(Me.txtId)
        Me.Painel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Painel.Location = New System.Drawing.Point(0, 0)
        Me.Painel.Name = "Painel"
        Me.Painel.Size = New System.Drawing.Size(238, 24)
        Me.Painel.TabIndex = 0
        '
        'cmdBrowse
        '
        Me.cmdBrowse.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmdBrowse.FlatAppearance.BorderSize = 0
        Me.cmdBrowse.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.cmdBrowse.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.cmdBrowse.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdBrowse.Image = CType(resources.GetObject("cmdBrowse.Image"), System.Drawing.Image)
        Me.cmdBrowse.Location = New System.Drawing.Point(168, 0)
        Me.cmdBrowse.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdBrowse.Name = "cmdBrowse"
        Me.cmdBrowse.Size = New System.Drawing.Size(19, 20)
        Me.cmdBrowse.TabIndex = 2
        Me.cmdBrowse.TabStop = False
        Me.cmdBrowse.UseVisualStyleBackColor = False
        '
        'txtNome
        '
        Me.txtNome.Location = New System.Drawing.Point(65, 0)
        Me.txtNome.Multiline = True
        Me.txtNome.Name = "txtNome"
        Me.txtNome.Size = New System.Drawing.Size(100, 20)
        Me.txtNome.TabIndex = 1
        '
        'txtId
        '
        Me.txtId.Location = New System.Drawing.Point(0, 0)
        Me.txtId.Multiline = True
        Me.txtId.Name = "txtId"
        Me.txtId.Size = New System.Drawing.Size(64, 20)
        Me.txtId.TabIndex = 0
        '
        'GaltaDex
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Painel)
        Me.Name = "GaltaDex"
        Me.Size = New System.Drawing.Size(238, 24)
        Me.Painel.ResumeLayout(False)
        Me.Painel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Painel As System.Windows.Forms.Panel
    Friend WithEvents txtNome As System.Windows.Forms.TextBox
    Friend WithEvents txtId As System.Windows.Forms.TextBox
    Friend WithEvents cmdBrowse As System.Windows.Forms.Button

End Class
