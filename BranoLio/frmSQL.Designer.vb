<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSQL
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
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.cmbTabelas = New System.Windows.Forms.ComboBox
        Me.Grade = New System.Windows.Forms.DataGridView
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtComando = New System.Windows.Forms.TextBox
        Me.cmdProcessar = New System.Windows.Forms.Button
        Me.cmdLimpar = New System.Windows.Forms.Button
        Me.grdResultado = New System.Windows.Forms.DataGridView
        CType(Me.Grade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdResultado, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmbTabelas
        '
        Me.cmbTabelas.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbTabelas.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbTabelas.FormattingEnabled = True
        Me.cmbTabelas.Location = New System.Drawing.Point(433, 37)
        Me.cmbTabelas.Name = "cmbTabelas"
        Me.cmbTabelas.Size = New System.Drawing.Size(278, 21)
        Me.cmbTabelas.TabIndex = 0
        '
        'Grade
        '
        Me.Grade.AllowUserToAddRows = False
        Me.Grade.AllowUserToDeleteRows = False
        Me.Grade.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Grade.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Grade.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grade.ColumnHeadersVisible = False
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Grade.DefaultCellStyle = DataGridViewCellStyle6
        Me.Grade.Location = New System.Drawing.Point(433, 64)
        Me.Grade.Name = "Grade"
        Me.Grade.ReadOnly = True
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Grade.RowsDefaultCellStyle = DataGridViewCellStyle7
        Me.Grade.Size = New System.Drawing.Size(278, 217)
        Me.Grade.TabIndex = 2
        Me.Grade.VirtualMode = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(430, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Tabela"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Comando SQL"
        '
        'txtComando
        '
        Me.txtComando.Location = New System.Drawing.Point(15, 37)
        Me.txtComando.Multiline = True
        Me.txtComando.Name = "txtComando"
        Me.txtComando.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtComando.Size = New System.Drawing.Size(390, 218)
        Me.txtComando.TabIndex = 5
        '
        'cmdProcessar
        '
        Me.cmdProcessar.Location = New System.Drawing.Point(15, 261)
        Me.cmdProcessar.Name = "cmdProcessar"
        Me.cmdProcessar.Size = New System.Drawing.Size(106, 26)
        Me.cmdProcessar.TabIndex = 6
        Me.cmdProcessar.Text = "Processar"
        Me.cmdProcessar.UseVisualStyleBackColor = True
        '
        'cmdLimpar
        '
        Me.cmdLimpar.Location = New System.Drawing.Point(299, 261)
        Me.cmdLimpar.Name = "cmdLimpar"
        Me.cmdLimpar.Size = New System.Drawing.Size(106, 26)
        Me.cmdLimpar.TabIndex = 7
        Me.cmdLimpar.Text = "Limpar"
        Me.cmdLimpar.UseVisualStyleBackColor = True
        '
        'grdResultado
        '
        Me.grdResultado.AllowUserToAddRows = False
        Me.grdResultado.AllowUserToDeleteRows = False
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdResultado.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle8
        Me.grdResultado.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.grdResultado.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdResultado.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdResultado.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdResultado.DefaultCellStyle = DataGridViewCellStyle9
        Me.grdResultado.Location = New System.Drawing.Point(12, 302)
        Me.grdResultado.Name = "grdResultado"
        Me.grdResultado.ReadOnly = True
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdResultado.RowHeadersDefaultCellStyle = DataGridViewCellStyle10
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdResultado.RowsDefaultCellStyle = DataGridViewCellStyle11
        Me.grdResultado.Size = New System.Drawing.Size(699, 229)
        Me.grdResultado.TabIndex = 8
        Me.grdResultado.VirtualMode = True
        '
        'frmSQL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(723, 543)
        Me.Controls.Add(Me.grdResultado)
        Me.Controls.Add(Me.cmdLimpar)
        Me.Controls.Add(Me.cmdProcessar)
        Me.Controls.Add(Me.txtComando)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Grade)
        Me.Controls.Add(Me.cmbTabelas)
        Me.Name = "frmSQL"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmSQL"
        CType(Me.Grade, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdResultado, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbTabelas As System.Windows.Forms.ComboBox
    Friend WithEvents Grade As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtComando As System.Windows.Forms.TextBox
    Friend WithEvents cmdProcessar As System.Windows.Forms.Button
    Friend WithEvents cmdLimpar As System.Windows.Forms.Button
    Friend WithEvents grdResultado As System.Windows.Forms.DataGridView
End Class
