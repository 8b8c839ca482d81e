<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWayPreview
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWayPreview))
        Me.lblPagina = New System.Windows.Forms.Label
        Me.Horizontal = New System.Windows.Forms.HScrollBar
        Me.Vertical = New System.Windows.Forms.VScrollBar
        Me.cmdImprimir = New System.Windows.Forms.Button
        Me.txtZoom = New System.Windows.Forms.TextBox
        Me.lblTotPaginas = New System.Windows.Forms.Label
        Me.Picture1 = New System.Windows.Forms.PictureBox
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.Scroll = New System.Windows.Forms.VScrollBar
        Me.cmdUltima = New System.Windows.Forms.Button
        Me.cmdProxima = New System.Windows.Forms.Button
        Me.cmdAnterior = New System.Windows.Forms.Button
        Me.cmdPrimeira = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblPagina
        '
        Me.lblPagina.BackColor = System.Drawing.Color.White
        Me.lblPagina.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPagina.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPagina.Location = New System.Drawing.Point(63, 6)
        Me.lblPagina.Name = "lblPagina"
        Me.lblPagina.Size = New System.Drawing.Size(49, 20)
        Me.lblPagina.TabIndex = 4
        Me.lblPagina.Text = "0"
        Me.lblPagina.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Horizontal
        '
        Me.Horizontal.Location = New System.Drawing.Point(3, 357)
        Me.Horizontal.Name = "Horizontal"
        Me.Horizontal.Size = New System.Drawing.Size(604, 20)
        Me.Horizontal.SmallChange = 10
        Me.Horizontal.TabIndex = 6
        '
        'Vertical
        '
        Me.Vertical.Location = New System.Drawing.Point(779, 25)
        Me.Vertical.Name = "Vertical"
        Me.Vertical.Size = New System.Drawing.Size(20, 324)
        Me.Vertical.SmallChange = 10
        Me.Vertical.TabIndex = 7
        '
        'cmdImprimir
        '
        Me.cmdImprimir.Location = New System.Drawing.Point(249, 4)
        Me.cmdImprimir.Name = "cmdImprimir"
        Me.cmdImprimir.Size = New System.Drawing.Size(54, 25)
        Me.cmdImprimir.TabIndex = 8
        Me.cmdImprimir.Text = "Imprimir"
        Me.cmdImprimir.UseVisualStyleBackColor = True
        '
        'txtZoom
        '
        Me.txtZoom.Location = New System.Drawing.Point(186, 6)
        Me.txtZoom.Name = "txtZoom"
        Me.txtZoom.Size = New System.Drawing.Size(31, 20)
        Me.txtZoom.TabIndex = 10
        Me.txtZoom.Text = "100"
        Me.txtZoom.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblTotPaginas
        '
        Me.lblTotPaginas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotPaginas.Location = New System.Drawing.Point(309, 6)
        Me.lblTotPaginas.Name = "lblTotPaginas"
        Me.lblTotPaginas.Size = New System.Drawing.Size(48, 22)
        Me.lblTotPaginas.TabIndex = 11
        Me.lblTotPaginas.Text = "0"
        Me.lblTotPaginas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTotPaginas.Visible = False
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.Color.White
        Me.Picture1.Location = New System.Drawing.Point(0, 0)
        Me.Picture1.Margin = New System.Windows.Forms.Padding(0)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(757, 757)
        Me.Picture1.TabIndex = 0
        Me.Picture1.TabStop = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'Scroll
        '
        Me.Scroll.LargeChange = 1
        Me.Scroll.Location = New System.Drawing.Point(218, 6)
        Me.Scroll.Maximum = 200
        Me.Scroll.Minimum = 5
        Me.Scroll.Name = "Scroll"
        Me.Scroll.Size = New System.Drawing.Size(15, 21)
        Me.Scroll.TabIndex = 14
        Me.Scroll.Value = 100
        '
        'cmdUltima
        '
        Me.cmdUltima.BackColor = System.Drawing.Color.White
        Me.cmdUltima.BackgroundImage = CType(resources.GetObject("cmdUltima.BackgroundImage"), System.Drawing.Image)
        Me.cmdUltima.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdUltima.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdUltima.FlatAppearance.BorderSize = 0
        Me.cmdUltima.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdUltima.ImageKey = "(none)"
        Me.cmdUltima.Location = New System.Drawing.Point(143, 4)
        Me.cmdUltima.Name = "cmdUltima"
        Me.cmdUltima.Size = New System.Drawing.Size(25, 25)
        Me.cmdUltima.TabIndex = 18
        Me.cmdUltima.UseVisualStyleBackColor = False
        '
        'cmdProxima
        '
        Me.cmdProxima.BackColor = System.Drawing.Color.White
        Me.cmdProxima.BackgroundImage = CType(resources.GetObject("cmdProxima.BackgroundImage"), System.Drawing.Image)
        Me.cmdProxima.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdProxima.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdProxima.FlatAppearance.BorderSize = 0
        Me.cmdProxima.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdProxima.ImageKey = "(none)"
        Me.cmdProxima.Location = New System.Drawing.Point(115, 4)
        Me.cmdProxima.Name = "cmdProxima"
        Me.cmdProxima.Size = New System.Drawing.Size(26, 25)
        Me.cmdProxima.TabIndex = 17
        Me.cmdProxima.UseVisualStyleBackColor = False
        '
        'cmdAnterior
        '
        Me.cmdAnterior.BackColor = System.Drawing.Color.White
        Me.cmdAnterior.BackgroundImage = CType(resources.GetObject("cmdAnterior.BackgroundImage"), System.Drawing.Image)
        Me.cmdAnterior.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdAnterior.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdAnterior.FlatAppearance.BorderSize = 0
        Me.cmdAnterior.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAnterior.ImageKey = "(none)"
        Me.cmdAnterior.Location = New System.Drawing.Point(33, 3)
        Me.cmdAnterior.Name = "cmdAnterior"
        Me.cmdAnterior.Size = New System.Drawing.Size(26, 25)
        Me.cmdAnterior.TabIndex = 16
        Me.cmdAnterior.UseVisualStyleBackColor = False
        '
        'cmdPrimeira
        '
        Me.cmdPrimeira.BackColor = System.Drawing.Color.White
        Me.cmdPrimeira.BackgroundImage = CType(resources.GetObject("cmdPrimeira.BackgroundImage"), System.Drawing.Image)
        Me.cmdPrimeira.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdPrimeira.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdPrimeira.FlatAppearance.BorderSize = 0
        Me.cmdPrimeira.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPrimeira.ImageKey = "(none)"
        Me.cmdPrimeira.Location = New System.Drawing.Point(6, 3)
        Me.cmdPrimeira.Name = "cmdPrimeira"
        Me.cmdPrimeira.Size = New System.Drawing.Size(26, 25)
        Me.cmdPrimeira.TabIndex = 15
        Me.cmdPrimeira.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Picture1)
        Me.Panel1.Location = New System.Drawing.Point(6, 37)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(773, 311)
        Me.Panel1.TabIndex = 19
        '
        'frmWayPreview
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblTotPaginas)
        Me.Controls.Add(Me.cmdUltima)
        Me.Controls.Add(Me.Vertical)
        Me.Controls.Add(Me.Horizontal)
        Me.Controls.Add(Me.cmdProxima)
        Me.Controls.Add(Me.cmdImprimir)
        Me.Controls.Add(Me.cmdPrimeira)
        Me.Controls.Add(Me.cmdAnterior)
        Me.Controls.Add(Me.Scroll)
        Me.Controls.Add(Me.lblPagina)
        Me.Controls.Add(Me.txtZoom)
        Me.Name = "frmWayPreview"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Versão 1.01"
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblPagina As System.Windows.Forms.Label
    Friend WithEvents Horizontal As System.Windows.Forms.HScrollBar
    Friend WithEvents Vertical As System.Windows.Forms.VScrollBar
    Friend WithEvents cmdImprimir As System.Windows.Forms.Button
    Friend WithEvents txtZoom As System.Windows.Forms.TextBox
    Friend WithEvents lblTotPaginas As System.Windows.Forms.Label
    Friend WithEvents Picture1 As System.Windows.Forms.PictureBox
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents Scroll As System.Windows.Forms.VScrollBar
    Private WithEvents cmdUltima As System.Windows.Forms.Button
    Private WithEvents cmdProxima As System.Windows.Forms.Button
    Private WithEvents cmdAnterior As System.Windows.Forms.Button
    Private WithEvents cmdPrimeira As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
