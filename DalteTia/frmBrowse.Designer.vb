<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBrowse
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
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

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.txtConsulta = New System.Windows.Forms.TextBox
        Me.Grade = New System.Windows.Forms.DataGridView
        Me.lblLinha = New System.Windows.Forms.Label
        CType(Me.Grade, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtConsulta
        '
        Me.txtConsulta.Location = New System.Drawing.Point(33, 12)
        Me.txtConsulta.Multiline = True
        Me.txtConsulta.Name = "txtConsulta"
        Me.txtConsulta.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtConsulta.Size = New System.Drawing.Size(396, 62)
        Me.txtConsulta.TabIndex = 3
        Me.txtConsulta.Visible = False
        '
        'Grade
        '
        Me.Grade.AllowUserToAddRows = False
        Me.Grade.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Grade.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.Grade.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.Grade.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.Grade.BackgroundColor = System.Drawing.SystemColors.Control
        Me.Grade.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Grade.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.Grade.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Grade.DefaultCellStyle = DataGridViewCellStyle2
        Me.Grade.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grade.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnKeystroke
        Me.Grade.Location = New System.Drawing.Point(0, 0)
        Me.Grade.MultiSelect = False
        Me.Grade.Name = "Grade"
        Me.Grade.ReadOnly = True
        Me.Grade.RowHeadersVisible = False
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Grade.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.Grade.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Grade.RowTemplate.Height = 20
        Me.Grade.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.Grade.Size = New System.Drawing.Size(502, 266)
        Me.Grade.StandardTab = True
        Me.Grade.TabIndex = 2
        Me.Grade.VirtualMode = True
        '
        'lblLinha
        '
        Me.lblLinha.AutoSize = True
        Me.lblLinha.Location = New System.Drawing.Point(336, 127)
        Me.lblLinha.Name = "lblLinha"
        Me.lblLinha.Size = New System.Drawing.Size(13, 13)
        Me.lblLinha.TabIndex = 4
        Me.lblLinha.Text = "0"
        Me.lblLinha.Visible = False
        '
        'frmBrowse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(502, 266)
        Me.Controls.Add(Me.lblLinha)
        Me.Controls.Add(Me.txtConsulta)
        Me.Controls.Add(Me.Grade)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBrowse"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "0"
        Me.Text = "Busca"
        CType(Me.Grade, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtConsulta As System.Windows.Forms.TextBox
    Friend WithEvents Grade As System.Windows.Forms.DataGridView
    Friend WithEvents lblLinha As System.Windows.Forms.Label
End Class
