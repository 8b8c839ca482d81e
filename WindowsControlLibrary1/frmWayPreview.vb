''' <summary>
''' Previews pages of records from Tabela: each record's text, box, line or image is drawn into the
''' off-screen bitmap B1 through G1, and Picture1's Paint copies B1 to the screen. Load sizes the
''' form and Picture1 from the default printer's paper and orientation, then calls Apresentar. Every
''' zoom or page change calls Apresentar again, and it reads the page from lblPagina and the zoom
''' percent from txtZoom. The zoom is kept within 5 through 200 by the text box and the Scroll bar
''' and saved in WZoom. Vertical and Horizontal pan Picture1 by moving it to negative offsets.
''' </summary>
Public Class frmWayPreview
    ''' <summary>
    ''' Page image that Paint copies to Picture1; after each Apresentar its size matches Picture1.
    ''' </summary>
    Dim B1 As Bitmap
    Friend G1 As Graphics
    Dim PaginaAtual As Long
    ''' <summary>
    ''' Set on activation; until then the page buttons do nothing.
    ''' </summary>
    Dim Abriu As Boolean
    Dim Zoom As Double
    ''' <summary>
    ''' Picture1's size in pixels before any zoom. Apresentar scales from these, not from the
    ''' current size, so successive zooms do not compound.
    ''' </summary>
    Dim OriginalWidth As Long
    Dim OriginalHeight As Long

    ''' <summary>
    ''' Runs each time the form gains focus, but only the first time matters, as the shown code
    ''' never clears Abriu.
    ''' </summary>
    Private Sub frmWayPreview_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Abriu = True
    End Sub
    Private Sub frmWayPreview_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Caps the form at 810 by 600. On smaller screens it leaves a margin of 30 pixels in width
        ' and 10 in height.
        If Screen.PrimaryScreen.WorkingArea.Width > 810 Then
            Me.Width = 810
        Else
            Me.Width = Screen.PrimaryScreen.WorkingArea.Width - 30
        End If

        If Screen.PrimaryScreen.WorkingArea.Height > 600 Then
            Me.Height = 600
        Else
            Me.Height = Screen.PrimaryScreen.WorkingArea.Height - 10
        End If

        ' Any orientation other than portrait swaps the default printer's paper size, so the
        ' picture is wider than tall. Sizes are in hundredths of an inch and are used here as
        ' pixels, e.g. 850 x 1100 becomes 1100 x 850.
        ' The paper size, not Bounds: under Mono, Bounds is the page less its margins.
        If WOrientacao <> TipoOrientacao.Retrato Then
            Picture1.Width = PrintDialog1.PrinterSettings.DefaultPageSettings.PaperSize.Height
            Picture1.Height = PrintDialog1.PrinterSettings.DefaultPageSettings.PaperSize.Width
            ' Keeps the printer's default page settings in the same orientation as the preview.
            PrintDialog1.PrinterSettings.DefaultPageSettings.Landscape = True
        Else
            Picture1.Width = PrintDialog1.PrinterSettings.DefaultPageSettings.PaperSize.Width
            Picture1.Height = PrintDialog1.PrinterSettings.DefaultPageSettings.PaperSize.Height
            PrintDialog1.PrinterSettings.DefaultPageSettings.Landscape = False
        End If

        OriginalWidth = Picture1.Width
        OriginalHeight = Picture1.Height

        lblTotPaginas.Text = Tot_Paginas.ToString
        txtZoom.Text = WZoom.ToString
        Scroll.Value = WZoom
        ' Apresentar takes the page number from lblPagina, so the field and the label are set
        ' together.
        PaginaAtual = 1
        lblPagina.Text = "1"

        ' The scroll ranges equal the picture size in pixels, so a bar at its maximum shifts
        ' Picture1 by its whole height or width.
        Vertical.Maximum = Picture1.Height
        Horizontal.Maximum = Picture1.Width

        ' Created at the unzoomed size. Apresentar makes it again whenever the zoom resizes Picture1.
        B1 = New Bitmap(Picture1.Width, Picture1.Height, Picture1.CreateGraphics)
        G1 = Graphics.FromImage(B1)

        Apresentar()

    End Sub
    Friend Sub Apresentar()

        Dim Font1 As Font
        Dim StrFormat As New StringFormat
        StrFormat.Alignment = StringAlignment.Center
        Dim StrFormatR As New StringFormat
        StrFormatR.Alignment = StringAlignment.Far

        G1.PageUnit = GraphicsUnit.Millimeter

        Dim X As Single
        Dim Y As Single
        Dim BrushColor As Brush
        Dim W As Single
        Dim Cor As String
        Dim FontName As String
        Dim FontTam As Single
        Dim Cla As System.Drawing.Rectangle
        Dim Texto As String

        ' The page actually drawn comes from lblPagina, which the navigation buttons keep in step
        ' with PaginaAtual.
        If PaginaAtual = 0 Then
            PaginaAtual = 1
        Else
            PaginaAtual = lblPagina.Text
        End If
        G1.Clear(Color.White)

        ' The zoom text is a percentage, and the picture is the original size less 50 pixels,
        ' scaled. For example, 850 x 1100 at 50 becomes 400 x 525. At 100 it becomes 800 x 1050,
        ' so the bitmap made in Load at 850 x 1100 is replaced on the first call.
        Zoom = txtZoom.Text / 100
        Picture1.Width = CInt((OriginalWidth - 50) * Zoom)
        Picture1.Height = CInt((OriginalHeight - 50) * Zoom)
        ' The page image and the scroll bars follow the zoomed size, so nothing past the unzoomed
        ' page is cut off. A page drawn for the printer (no B1) keeps its own G1.
        If B1 IsNot Nothing AndAlso (B1.Width <> Picture1.Width Or B1.Height <> Picture1.Height) Then
            G1.Dispose()
            B1.Dispose()
            B1 = New Bitmap(Picture1.Width, Picture1.Height, Picture1.CreateGraphics)
            G1 = Graphics.FromImage(B1)
            G1.PageUnit = GraphicsUnit.Millimeter
            G1.Clear(Color.White)
            Vertical.Maximum = Picture1.Height
            Horizontal.Maximum = Picture1.Width
        End If


        ' With no pages the image is left cleared and the table is never filtered.
        If Tot_Paginas = 0 Then
            Exit Sub
        End If
        PaginaAtual = lblPagina.Text

        Zoom = txtZoom.Text / 100
        ' Limits Tabela to the records of the shown page, which the loop below walks once, up to
        ' end of file.
        Tabela.Filter = "Pagina = " & lblPagina.Text

        Try
            Dim Pincel As Pen
            Dim DeltaX As Single
            Dim DeltaY As Single
            While Not Tabela.eof

                'Cor
                Cor = Tabela.fields("Cor").value
                If Cor = "0" Or UCase(Cor) = "PRETO" Then
                    Cor = "Black"
                ElseIf UCase(Cor) = "VERMELHO" Then
                    Cor = "Red"
                ElseIf UCase(Cor) = "AZUL" Then
                    Cor = "Blue"
                ElseIf UCase(Cor) = "CINZACLARO" Then
                    Cor = "LightGray"
                End If

                'Posição
                Y = CSng(Tabela.fields("Linha").value.ToString)
                X = CSng(Tabela.fields("Coluna").value.ToString)
                DeltaY = CSng(Tabela.fields("LinhaFinal").value.ToString)
                DeltaX = CSng(Tabela.fields("ColunaFinal").value.ToString)
                W = CSng(Tabela.fields("Espessura").value.ToString)
                ' The font size is rounded to a whole number before scaling, so 10 at zoom 75%
                ' gives 7.5. The Font is built in points, so its size does not depend on G1's page
                ' unit.
                FontTam = CInt(Tabela.fields("TamFonte").value.ToString)
                Texto = Tabela.fields("Texto").value

                Y = Y * Zoom
                X = X * Zoom
                DeltaY = DeltaY * Zoom
                DeltaX = DeltaX * Zoom
                W = W * 0.5
                W = W * Zoom
                FontTam = FontTam * Zoom

                If Tabela.fields("Tipo").value = "TXT" Then
                    'Texto 
                    FontName = Tabela.fields("Fonte").value
                    If Trim(FontName) = "" Then FontName = "Arial"

                    ' Negrito, Italico and Sublinhado each pick one style flag. Only the values 0
                    ' and 1 match a branch; with any other value Font1 keeps the font it held
                    ' before.
                    If Tabela.fields("Negrito").value = 0 And Tabela.fields("Italico").value = 0 And Tabela.fields("Sublinhado").value = 0 Then
                        Font1 = New Font(FontName, FontTam, FontStyle.Regular)
                    ElseIf Tabela.fields("Negrito").value = 1 And Tabela.fields("Italico").value = 0 And Tabela.fields("Sublinhado").value = 0 Then
                        Font1 = New Font(FontName, FontTam, FontStyle.Bold)
                    ElseIf Tabela.fields("Negrito").value = 0 And Tabela.fields("Italico").value = 1 And Tabela.fields("Sublinhado").value = 0 Then
                        Font1 = New Font(FontName, FontTam, FontStyle.Italic)
                    ElseIf Tabela.fields("Negrito").value = 0 And Tabela.fields("Italico").value = 0 And Tabela.fields("Sublinhado").value = 1 Then
                        Font1 = New Font(FontName, FontTam, FontStyle.Underline)
                    ElseIf Tabela.fields("Negrito").value = 1 And Tabela.fields("Italico").value = 1 And Tabela.fields("Sublinhado").value = 0 Then
                        Font1 = New Font(FontName, FontTam, FontStyle.Bold Or FontStyle.Italic)
                    ElseIf Tabela.fields("Negrito").value = 1 And Tabela.fields("Italico").value = 0 And Tabela.fields("Sublinhado").value = 1 Then
                        Font1 = New Font(FontName, FontTam, FontStyle.Bold Or FontStyle.Underline)
                    ElseIf Tabela.fields("Negrito").value = 0 And Tabela.fields("Italico").value = 1 And Tabela.fields("Sublinhado").value = 1 Then
                        Font1 = New Font(FontName, FontTam, FontStyle.Italic Or FontStyle.Underline)
                    ElseIf Tabela.fields("Negrito").value = 1 And Tabela.fields("Italico").value = 1 And Tabela.fields("Sublinhado").value = 1 Then
                        Font1 = New Font(FontName, FontTam, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline)
                    End If

                    BrushColor = New SolidBrush(Color.FromName(Cor))

                    ' Text is placed in pixels: Mono's libgdiplus ignores the millimetre page unit for
                    ' a string's position, while shapes keep it.
                    G1.PageUnit = GraphicsUnit.Pixel
                    ' Converts millimetres to pixels at the bitmap's resolution, so 25.4 mm at 96
                    ' dpi gives 96 pixels.
                    X = X * G1.DpiX / 25.4
                    Y = Y * G1.DpiY / 25.4

                    'Alinhamento
                    If Tabela.fields("Alinhamento").value = "D" Then
                        G1.DrawString(Tabela.fields("Texto").value, Font1, BrushColor, X, Y, StrFormatR)
                    ElseIf Tabela.fields("Alinhamento").value = "C" Then
                        G1.DrawString(Tabela.fields("Texto").value, Font1, BrushColor, X, Y, StrFormat)
                    Else
                        G1.DrawString(Tabela.fields("Texto").value, Font1, BrushColor, X, Y)
                    End If
                    ' Restored before any shape is drawn, because later records rely on
                    ' millimetres.
                    G1.PageUnit = GraphicsUnit.Millimeter

                End If

                If Tabela.fields("Tipo").value = "BOX" Then
                    'Box
                    Cla = New System.Drawing.Rectangle(X, Y, DeltaX - X, DeltaY - Y)
                    ' "BF" fills the box with the colour. Any other TipoBox draws only its
                    ' outline, using the scaled pen width.
                    If UCase(Tabela.fields("TipoBox").value) = "BF" Then
                        BrushColor = New SolidBrush(Color.FromName(Cor))
                        G1.FillRectangle(BrushColor, Cla)
                    Else
                        Pincel = New Pen(Color.FromName(Cor))
                        Pincel.Width = W
                        G1.DrawRectangle(Pincel, Cla)
                    End If
                End If

                ' Linha 
                If Tabela.fields("Tipo").value = "RET" Then
                    ' Draws a line from (Coluna, Linha) to (ColunaFinal, LinhaFinal), with both
                    ' points scaled.
                    Pincel = New Pen(Color.FromName(Cor))
                    Pincel.Width = W
                    G1.DrawLine(Pincel, X, Y, DeltaX, DeltaY)
                End If

                'figura
                If Tabela.fields("Tipo").value = "PIC" Then
                    Try

                        ' For a picture, Texto is the image file's path, and the final column and
                        ' line are its width and height, not an end point; a width of 0 draws the
                        ' image at its own size. Using releases the file after drawing, and a
                        ' failure shows its message and moves on to the next record.
                        Using Figura As Image = Image.FromFile(Tabela.fields("Texto").value)
                            If DeltaX <> 0 Then
                                G1.DrawImage(Figura, X, Y, DeltaX, DeltaY)
                            Else
                                G1.DrawImage(Figura, X, Y)
                            End If
                        End Using
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try

                End If
                ' Must be reached on each pass. An error outside the picture's own Try leaves the
                ' loop, and the rest of the page is not drawn.
                Tabela.movenext()
            End While

            ' Repaints Picture1 from B1 through the Paint handler.
            Picture1.Refresh()

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

    End Sub
    Private Sub Picture1_MarginChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Picture1.MarginChanged

    End Sub
    Private Sub Picture1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Picture1.Paint
        ' B1 has Picture1's size after Apresentar, so drawing it at the origin covers the whole
        ' control.
        e.Graphics.DrawImage(B1, 0, 0)
    End Sub
    Private Sub Vertical_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles Vertical.Scroll
        ' Moves Picture1 up by the bar's value; a value of 200 sets Top to -200, bringing the part
        ' below into view.
        If Vertical.Visible Then Picture1.Top = Vertical.Value * -1
    End Sub

    Private Sub frmWayPreview_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        If Me.WindowState = FormWindowState.Minimized Then
            Exit Sub
        End If


        ' Panel1 and the two bars are laid out from the form's size with fixed margins, with the
        ' bars along the right and bottom edges.
        Panel1.Width = Me.Width - Vertical.Width - 25
        Panel1.Height = Me.Height - Panel1.Top - 35 - Horizontal.Height

        Horizontal.Width = Panel1.Width - Vertical.Width - 10
        Horizontal.Top = Me.Height - Horizontal.Height - 35

        Vertical.Height = Me.Height - 35 - Vertical.Top - Horizontal.Height
        Vertical.Left = Me.Width - Vertical.Width - 15

        ' Fits the page to the panel's width only when the zoom text is "0". For example, a panel
        ' 760 wide and a picture 1050 wide give 72. The value is only written to the box and takes
        ' effect at the next Apresentar.
        If Picture1.Width > Panel1.Width And txtZoom.Text = "0" Then
            Dim Tam As Integer
            Tam = Int(Panel1.Width / Picture1.Width * 100)
            txtZoom.Text = Tam.ToString
        End If

    End Sub

    Private Sub Picture1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Picture1.Click

    End Sub
    Private Sub txtZoom_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtZoom.KeyPress
        ' Enter moves focus to cmdImprimir, which fires LostFocus and so applies the typed zoom.
        If Asc(e.KeyChar) = Keys.Enter Then
            e.Handled = True
            cmdImprimir.Focus()
            Exit Sub
        End If
        ' Only digit and Backspace keys are accepted.
        If Not IsNumeric(e.KeyChar) And Not (Asc(e.KeyChar) = Keys.Back) Then
            e.Handled = True
            e.KeyChar = Chr(0)
        End If
    End Sub
    Private Sub txtZoom_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtZoom.LostFocus
        ' An empty box means 100%. The value is then kept within 5 through 200 and written back,
        ' so 350 becomes 200.
        If Trim(txtZoom.Text) = "" Then txtZoom.Text = 100
        Zoom = CInt(txtZoom.Text)
        If Zoom < 5 Then
            Zoom = 5
            txtZoom.Text = "5"
        End If
        If Zoom > 200 Then
            Zoom = 200
            txtZoom.Text = "200"
        End If
        ' Load reads WZoom for the starting zoom. Scroll.Value is moved to match, so the next
        ' Scroll_Scroll measures from the new zoom.
        WZoom = CInt(Zoom)
        Scroll.Value = WZoom
        Apresentar()
    End Sub
    Private Sub txtZoom_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtZoom.TextChanged

    End Sub
    Private Sub cmdImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImprimir.Click
        Imprime()
    End Sub
    Private Sub Horizontal_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles Horizontal.Scroll
        If Horizontal.Visible Then Picture1.Left = Horizontal.Value * -1
    End Sub

    Private Sub Scroll_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles Scroll.Scroll
        ' The arrow direction is inverted: the up arrow lowers NewValue and raises the zoom by the
        ' difference. LargeChange is 1, so each step is 1%.
        ' The bar's Value, which the event has not moved yet: Mono passes OldValue as -1.
        Zoom = CInt(txtZoom.Text)
        If e.NewValue < Scroll.Value Then
            ' For example, with zoom 100 and Value 100, NewValue 98 gives 102 and NewValue 103
            ' gives 97.
            Zoom = Zoom + (Scroll.Value - e.NewValue)
        Else
            Zoom = Zoom - (e.NewValue - Scroll.Value)
        End If

        ' Kept within 5 through 200, as the text box keeps it.
        If Zoom < 5 Then
            Zoom = 5
        ElseIf Zoom > 200 Then
            Zoom = 200
        End If


        ' Written back because Apresentar reads the zoom from the text box.
        txtZoom.Text = Zoom
        WZoom = CInt(Zoom)
        Apresentar()
    End Sub

    ' Barra de rolar as paginas
    Private Sub cmdUltima_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUltima.Click
        If Not Abriu Then Exit Sub
        ' The last-page check compares against the total in lblTotPaginas.
        If PaginaAtual = CLng(lblTotPaginas.Text) Then Exit Sub
        PaginaAtual = lblTotPaginas.Text
        lblPagina.Text = PaginaAtual.ToString
        Apresentar()

    End Sub
    Private Sub cmdProxima_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdProxima.Click
        If Not Abriu Then Exit Sub
        ' Stops at the last page. Each step writes the page to lblPagina, which is where
        ' Apresentar reads it.
        If PaginaAtual = CLng(lblTotPaginas.Text) Then Exit Sub
        PaginaAtual = PaginaAtual + 1
        lblPagina.Text = PaginaAtual.ToString
        Apresentar()
    End Sub
    Private Sub cmdAnterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnterior.Click
        If Not Abriu Then Exit Sub
        ' Stops at page 1.
        If PaginaAtual = 1 Then Exit Sub
        PaginaAtual = PaginaAtual - 1
        lblPagina.Text = PaginaAtual.ToString
        Apresentar()
    End Sub
    Private Sub cmdPrimeira_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrimeira.Click
        If Not Abriu Then Exit Sub
        ' Always redraws, even when already on page 1.
        PaginaAtual = 1
        lblPagina.Text = PaginaAtual.ToString
        Apresentar()
    End Sub

End Class
