' Lets the user lay out a quality certificate and stores the layout in the ConfigCert table
' through the Firebird client. The layout covers the logo, the header box, the column captions of
' the items, chemical analysis, mechanical properties and impact tables, the line styles, the
' shading and the footer. On load, every tab first gets its values from ValoresIniciais, and then
' the stored row overwrites them through the column-to-control map in Campos and the Mostra
' setter. cmdTeste_Click copies the controls into the form fields and draws a sample certificate
' through Prev, calling Cabecalho for each page top; cmdGravar_Click writes the same map back.
' Check boxes and line-style groups carry their value in Tag, kept current by the CheckedChanged
' handlers, so loading, saving and preview all read Tag.
Imports System
Imports System.Math
Imports BranoLio.ModBranoLio

Partial Public Class frmConfigCert
    Inherits System.Windows.Forms.Form

	''' <summary>
	''' Vertical drawing position shared by Cabecalho and cmdTeste_Click. Cabecalho leaves it below
	''' the customer lines, and cmdTeste_Click moves it down as each section is drawn.
	''' </summary>
	Dim Contlin As Double
	''' <summary>
	''' Page count of the preview. Cabecalho prints the "Página x de y" text only when it is above
	''' 1.
	''' </summary>
	Dim TotPaginas As Double

	''' <summary>
	''' Logo image path. An empty or blank value draws no logo. cmdTeste_Click prefixes AppPath()
	''' when the value holds neither a slash nor a backslash.
	''' </summary>
	Dim Logotipo As String
	''' <summary>
	''' Logo position and size as passed to Prev.PICT. They are filled from the controls' Value
	''' through CInt, so a fractional value is rounded.
	''' </summary>
	Dim LogoTopo As Double
	Dim LogoEsq As Double
	Dim LogoLarg As Double
	Dim LogoAlt As Double

	''' <summary>
	''' Left edge of the header box. The box and its rule run from here to 19.7, and left-aligned
	''' header text starts 0.2 to its right.
	''' </summary>
	Dim QuadroEsq As Double
	''' <summary>
	''' "1" places the company name and address lines at 12.25 with "C". Any other value places them
	''' at QuadroEsq + 0.2 with "E".
	''' </summary>
	Dim QuadroCent As String
	''' <summary>
	''' Text copy of the Tag of the header line-style group. When it is blank, neither the box nor
	''' the rule under the company name is drawn.
	''' </summary>
	Dim QuadroEspLinhas As String

	''' <summary>
	''' Item table captions. ItensNumSeq is also the first caption of the analysis, mechanical and
	''' impact tables.
	''' </summary>
	Dim ItensNumSeq As String
	Dim ItensQtde As String
	Dim ItensDescricao As String
	Dim ItensPadraoDim As String
	Dim ItensEspecificacao As String
	Dim ItensCorrida As String
	''' <summary>
	''' Like the other *EspLinhas fields, it holds a group Tag as text and is converted to Integer
	''' when assigned to EspLinhas.
	''' </summary>
	Dim ItensEspLinhas As String

	''' <summary>
	''' Captions of the 13 analysis columns, drawn 1.4 apart from 2.2 to 19.0.
	''' </summary>
	Dim wAn1 As String
	Dim wAn2 As String
	Dim wAn3 As String
	Dim wAn4 As String
	Dim wAn5 As String
	Dim wAn6 As String
	Dim wAn7 As String
	Dim wAn8 As String
	Dim wAn9 As String
	Dim wAn10 As String
	Dim wAn11 As String
	Dim wAn12 As String
	Dim wAn13 As String
	Dim AnEspLinhas As String

    ''' <summary>
    ''' Two-line captions of the mechanical properties columns. The field ending in 1 goes on the
    ''' upper header line and the one ending in 2 goes 0.4 below it.
    ''' </summary>
    Dim LEsc1 As String
    Dim LEsc2 As String
    Dim LRes1 As String
    Dim LRes2 As String
    Dim Along1 As String
    Dim Along2 As String
    Dim Estric1 As String
    Dim Estric2 As String
    Dim Dureza1 As String
    Dim Dureza2 As String
    Dim Trat1 As String
    Dim Trat2 As String
    Dim MatPar1 As String
    Dim MatPar2 As String
	Dim PMEspLinhas As String

	''' <summary>
	''' Header address lines, then the two-line impact captions and the observation text that is
	''' drawn under the impact frame.
	''' </summary>
	Dim Endereco1 As String
	Dim Endereco2 As String
	Dim Endereco3 As String
	Dim Endereco4 As String
	Dim ImpCPA1 As String
	Dim ImpCPA2 As String
	Dim ImpCPB1 As String
	Dim ImpCPB2 As String
	Dim ImpCPC1 As String
	Dim ImpCPC2 As String
	Dim ImpMed1 As String
	Dim ImpMed2 As String
	Dim ImpDim1 As String
	Dim ImpDim2 As String
	Dim ImpCharpy As String
	Dim ImpTipo As String
	Dim ImpTemp As String
	Dim ImpObser As String
	Dim ImpEspLinhas As String

	''' <summary>
	''' Footer text, and the length of the rule above it measured back from 19.7. A value of 0 or
	''' less draws no rule.
	''' </summary>
	Dim RodTexto As String
	Dim RodTamLinha As Double
	''' <summary>
	''' "1" shades the header band of each table with a "CINZACLARO" box before the frame is drawn.
	''' </summary>
	Dim Reticulas As String

    Friend WithEvents txtEndereco1 As BelneRex.WayText
    Friend WithEvents txtEndereco3 As BelneRex.WayText
    Friend WithEvents txtEndereco2 As BelneRex.WayText
    Friend WithEvents txtEndereco4 As BelneRex.WayText
    Friend WithEvents chkReticulas As System.Windows.Forms.CheckBox
    Friend WithEvents Prev As WindowsControlLibrary1.WayPreview


	''' <summary>
	''' Draws a sample certificate from the current control values without using the database. It
	''' copies every control into the form fields, then lays out each page at fixed coordinates:
	''' header via Cabecalho, then the items, analysis, mechanical and impact tables, and the footer
	''' on the last page. The tables get only row numbers, and Prev.Apresenta shows the result.
	''' </summary>
	Private Sub cmdTeste_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdTeste.Click

		Logotipo = txtLogotipo.Text
		LogoTopo = CInt(txtLogoTopo.Value)
		LogoEsq = CInt(txtLogoEsq.Value)
		LogoLarg = CInt(txtLogoLarg.Value)
		LogoAlt = CInt(txtLogoAlt.Value)

		Endereco1 = txtEndereco1.Text
		Endereco2 = txtEndereco2.Text
		Endereco3 = txtEndereco3.Text
		Endereco4 = txtEndereco4.Text

		' Val reads an empty or non-numeric box as 0, as it does for txtRodTamLinha below.
		QuadroEsq = Val(txtQuadroEsq.Text)
		If chkQuadroCent.Checked = True Then
			QuadroCent = "1"
		Else
			QuadroCent = "0"
		End If
		QuadroEspLinhas = pnQuadroEspLinhas.Tag

		ItensNumSeq = txtItensNumSeq.Text
		ItensQtde = txtItensQtde.Text
		ItensDescricao = txtItensDescricao.Text
		ItensPadraoDim = txtItensPadraoDim.Text
		ItensEspecificacao = txtItensEspecificacao.Text
		ItensCorrida = txtItensCorrida.Text
		ItensEspLinhas = pnItensEspLinhas.Tag

		wAn1 = txtAn1.Text
		wAn2 = txtAn2.Text
		wAn3 = txtAn3.Text
		wAn4 = txtAn4.Text
		wAn5 = txtAn5.Text
		wAn6 = txtAn6.Text
		wAn7 = txtAn7.Text
		wAn8 = txtAn8.Text
		wAn9 = txtAn9.Text
		wAn10 = txtAn10.Text
		wAn11 = txtAn11.Text
		wAn12 = txtAn12.Text
		wAn13 = txtAn13.Text
		AnEspLinhas = pnAnEspLinhas.Tag

        LEsc1 = txtLEsc1.Text
        LEsc2 = txtLEsc2.Text
        LRes1 = txtLRes1.Text
        LRes2 = txtLRes2.Text
        Along1 = txtAlong1.Text
        Along2 = txtAlong2.Text
        Estric1 = txtEstric1.Text
        Estric2 = txtEstric2.Text
        Dureza1 = txtDureza1.Text
        Dureza2 = txtDureza2.Text
        Trat1 = txtTrat1.Text
        Trat2 = txtTrat2.Text
        MatPar1 = txtMatPar1.Text
        MatPar2 = txtMatPar2.Text
		PMEspLinhas = pnPMEspLinhas.Tag

		ImpCPA1 = txtImpCPA1.Text
		ImpCPA2 = txtImpCPA2.Text
		ImpCPB1 = txtImpCPB1.Text
		ImpCPB2 = txtImpCPB2.Text
		ImpCPC1 = txtImpCPC1.Text
		ImpCPC2 = txtImpCPC2.Text
		ImpMed1 = txtImpMed1.Text
		ImpMed2 = txtImpMed2.Text
		ImpDim1 = txtImpDim1.Text
		ImpDim2 = txtImpDim2.Text
		ImpCharpy = txtImpCharpy.Text
		ImpTipo = txtImpTipo.Text
		ImpTemp = txtImpTemp.Text
		ImpObser = txtImpObser.Text
		ImpEspLinhas = pnImpEspLinhas.Tag

		RodTexto = txtRodTexto.Text
		RodTamLinha = Val(txtRodTamLinha.Text)
		If chkReticulas.Checked = True Then
			Reticulas = "1"
		Else
			Reticulas = "0"
		End If


		' A bare file name is taken as relative to the program folder: "logo.bmp" becomes
		' AppPath() & "logo.bmp". Any value containing "\" or "/" is kept as typed.
		If Trim(Logotipo) <> "" Then
			If InStr(Logotipo, "\") = 0 And InStr(Logotipo, "/") = 0 Then
				Logotipo = AppPath() & Logotipo
			End If
		End If

		TotPaginas = 1

		' If Prev.Prepara returns False, the cursor is restored before the message and nothing is
		' drawn.
		Me.Cursor = Cursors.WaitCursor
		If Prev.Prepara = False Then
			Cursor = Cursors.Default
			MsgBox("Por favor, reinicie o sistema!")
			Err.Clear()
			Exit Sub
		End If

		Dim l, m As Integer, Lin, UltimaLinha, EspLinhas As Integer
		Dim contlin1, ContLin2, ContLin3 As Double
		Dim UltLinPag As Double
		' With TotLin at 1 the test gives one page. For TotLin 20, Int(20 / 8) is 2 and 20 / 8 is
		' not 0, so TotPaginas would be 3.
		Dim TotLin As Integer = 1
		If TotLin < 9 Then
			TotPaginas = 1
		Else
			TotPaginas = Int(TotLin / 8)
			If TotLin / 8 <> 0 Then
				TotPaginas += 1
			End If
		End If

		' Every page repeats the whole layout; only the row numbers and the footer depend on m.
		For m = 1 To TotPaginas
			Cabecalho()

			'--> Linhas do Relatório
			Lin = m * 8 - 8
			UltimaLinha += 7
			If UltimaLinha > 8 Then UltimaLinha = 8

			If Trim(QuadroEspLinhas) <> "" Then
				EspLinhas = QuadroEspLinhas
			Else
				EspLinhas = -1
			End If
			' Tables start at 5.4, just below the 5.1 where Cabecalho stops.
			Contlin = 5.4

			'-- Linhas Itens
			If Trim(ItensEspLinhas) <> "" Then
				EspLinhas = ItensEspLinhas
				If Reticulas = "1" Then
					Prev.BOX(Contlin, 0.5, Contlin + 0.5, 19.7, "CINZACLARO", "BF", EspLinhas)
				End If
				Prev.BOX(Contlin, 0.5, 9.3, 19.7, "0", "BOX", EspLinhas)
				Prev.RETA(Contlin + 0.5, 0.5, Contlin + 0.5, 19.7, "0", EspLinhas)
				Prev.RETA(Contlin, 1.45, 9.3, 1.45, "0", EspLinhas)
				Prev.RETA(Contlin, 2.75, 9.3, 2.75, "0", EspLinhas)
				If Trim(ItensPadraoDim) <> "" Then
					Prev.RETA(Contlin, 10.5, 9.3, 10.5, "0", EspLinhas)
				End If
				Prev.RETA(Contlin, 13.4, 9.3, 13.4, "0", EspLinhas)
				Prev.RETA(Contlin, 16.45, 9.3, 16.45, "0", EspLinhas)
			End If
			Contlin = Contlin + 0.1
			Prev.Texto(Contlin, 0.6, 8, "E", "0", 1, 0, 0, ItensNumSeq)
			Prev.Texto(Contlin, 2.7, 8, "D", "0", 1, 0, 0, ItensQtde)
			Prev.Texto(Contlin, 2.85, 8, "E", "0", 1, 0, 0, ItensDescricao)
			Prev.Texto(Contlin, 10.6, 8, "E", "0", 1, 0, 0, ItensPadraoDim)
			Prev.Texto(Contlin, 13.5, 8, "E", "0", 1, 0, 0, ItensEspecificacao)
			Prev.Texto(Contlin, 16.5, 8, "E", "0", 1, 0, 0, ItensCorrida)

			Contlin = Contlin + 0.6
			For l = Lin To UltimaLinha
				' Str puts a leading space before a positive number, so row 1 prints as " 1".
				Prev.Texto(Contlin, 0.65, 7, "E", "0", 0, 0, 0, Str(l + 1))
				Contlin = Contlin + 0.4
			Next

			' Analysis trace: the title is at 9.7, the frame spans 10.1 to 14.0, and the header is
			' at 10.2. Rows start at 10.8, so eight rows end at 14.0.
			Contlin = 9.7
			Prev.Texto(Contlin, 9.85, 9, "C", "0", 1, 0, 0, "ANÁLISE QUÍMICA")
			Contlin = Contlin + 0.4

			' ContLin2 and ContLin3 hold the top and bottom of the frame while Contlin moves on
			' through the text. This lets the vertical lines span the whole table.
			ContLin2 = Contlin
			ContLin3 = Contlin + 3.9
			'-- Análise Química
			If Trim(AnEspLinhas) <> "" Then
				EspLinhas = AnEspLinhas
				If Reticulas = "1" Then
					Prev.BOX(Contlin, 0.5, Contlin + 0.5, 19.7, "CINZACLARO", "BF", EspLinhas)
				End If
				' The vertical lines run 1.4 apart from 1.45 to 18.2. The caption positions below
				' sit between them.
				Prev.BOX(Contlin, 0.5, ContLin3, 19.7, "0", "BOX", EspLinhas)
				Prev.RETA(Contlin + 0.5, 0.5, Contlin + 0.5, 19.7, "0", EspLinhas)
				Prev.RETA(ContLin2, 1.45, ContLin3, 1.45, "0", EspLinhas)
				Prev.RETA(ContLin2, 2.8, ContLin3, 2.8, "0", EspLinhas)
				Prev.RETA(ContLin2, 4.2, ContLin3, 4.2, "0", EspLinhas)
				Prev.RETA(ContLin2, 5.6, ContLin3, 5.6, "0", EspLinhas)
				Prev.RETA(ContLin2, 7.0, ContLin3, 7.0, "0", EspLinhas)
				Prev.RETA(ContLin2, 8.4, ContLin3, 8.4, "0", EspLinhas)
				Prev.RETA(ContLin2, 9.8, ContLin3, 9.8, "0", EspLinhas)
				Prev.RETA(ContLin2, 11.2, ContLin3, 11.2, "0", EspLinhas)
				Prev.RETA(ContLin2, 12.6, ContLin3, 12.6, "0", EspLinhas)
				Prev.RETA(ContLin2, 14.0, ContLin3, 14.0, "0", EspLinhas)
				Prev.RETA(ContLin2, 15.4, ContLin3, 15.4, "0", EspLinhas)
				Prev.RETA(ContLin2, 16.8, ContLin3, 16.8, "0", EspLinhas)
				Prev.RETA(ContLin2, 18.2, ContLin3, 18.2, "0", EspLinhas)
			End If

			Contlin = Contlin + 0.1
			Prev.Texto(Contlin, 0.6, 8, "E", "0", 1, 0, 0, ItensNumSeq)
			Prev.Texto(Contlin, 2.2, 8, "C", "0", 1, 0, 0, wAn1)
			Prev.Texto(Contlin, 3.6, 8, "C", "0", 1, 0, 0, wAn2)
			Prev.Texto(Contlin, 5.0, 8, "C", "0", 1, 0, 0, wAn3)
			Prev.Texto(Contlin, 6.4, 8, "C", "0", 1, 0, 0, wAn4)
			Prev.Texto(Contlin, 7.8, 8, "C", "0", 1, 0, 0, wAn5)
			Prev.Texto(Contlin, 9.2, 8, "C", "0", 1, 0, 0, wAn6)
			Prev.Texto(Contlin, 10.6, 8, "C", "0", 1, 0, 0, wAn7)
			Prev.Texto(Contlin, 12.0, 8, "C", "0", 1, 0, 0, wAn8)
			Prev.Texto(Contlin, 13.4, 8, "C", "0", 1, 0, 0, wAn9)
			Prev.Texto(Contlin, 14.8, 8, "C", "0", 1, 0, 0, wAn10)
			Prev.Texto(Contlin, 16.2, 8, "C", "0", 1, 0, 0, wAn11)
			Prev.Texto(Contlin, 17.6, 8, "C", "0", 1, 0, 0, wAn12)
			Prev.Texto(Contlin, 19.0, 8, "C", "0", 1, 0, 0, wAn13)

			Contlin = Contlin + 0.6
			For l = Lin To UltimaLinha
				Prev.Texto(Contlin, 0.6, 7, "E", "0", 0, 0, 0, Str(l + 1))
				Contlin = Contlin + 0.4
			Next

			' Mechanical trace: the title is at 14.4 and the frame spans 14.8 to 19.1. The two
			' caption lines are at 14.9 and 15.3, so the shading and the rule under them are 0.9
			' tall instead of 0.5. Rows start at 15.9 and eight rows end at 19.1.
			Contlin = ContLin3 + 0.4
			Prev.Texto(Contlin, 9.85, 9, "C", "0", 1, 0, 0, "PROPRIEDADES MECÂNICAS")

			Contlin = Contlin + 0.4

			ContLin2 = Contlin
			ContLin3 = Contlin + 4.3

			'-- Propriedades Mecânica
			If Trim(PMEspLinhas) <> "" Then
				EspLinhas = PMEspLinhas
				If Reticulas = "1" Then
					Prev.BOX(ContLin2, 0.5, ContLin2 + 0.9, 19.7, "CINZACLARO", "BF", EspLinhas)
				End If
				Prev.BOX(ContLin2, 0.5, ContLin3, 19.7, "0", "BOX", EspLinhas)
				Prev.RETA(ContLin2 + 0.9, 0.5, ContLin2 + 0.9, 19.7, "0", EspLinhas)
				Prev.RETA(ContLin2, 1.45, ContLin3, 1.45, "0", EspLinhas)
				Prev.RETA(ContLin2, 4.1, ContLin3, 4.1, "0", EspLinhas)
				Prev.RETA(ContLin2, 6.4, ContLin3, 6.4, "0", EspLinhas)
				Prev.RETA(ContLin2, 8.5, ContLin3, 8.5, "0", EspLinhas)
				Prev.RETA(ContLin2, 10.6, ContLin3, 10.6, "0", EspLinhas)
				Prev.RETA(ContLin2, 12.7, ContLin3, 12.7, "0", EspLinhas)
				Prev.RETA(ContLin2, 16.2, ContLin3, 16.2, "0", EspLinhas)
			End If

			Contlin = Contlin + 0.1
			Prev.Texto(Contlin, 0.6, 8, "E", "0", 1, 0, 0, ItensNumSeq)
            Prev.Texto(Contlin, 2.85, 8, "C", "0", 1, 0, 0, LEsc1)
            Prev.Texto(Contlin, 5.2, 8, "C", "0", 1, 0, 0, LRes1)
            Prev.Texto(Contlin, 7.45, 8, "C", "0", 1, 0, 0, Along1)
            Prev.Texto(Contlin, 9.55, 8, "C", "0", 1, 0, 0, Estric1)
            Prev.Texto(Contlin, 11.65, 8, "C", "0", 1, 0, 0, Dureza1)
            Prev.Texto(Contlin, 12.9, 8, "E", "0", 1, 0, 0, Trat1)
            Prev.Texto(Contlin, 16.4, 8, "E", "0", 1, 0, 0, MatPar1)

			Contlin = Contlin + 0.4
            Prev.Texto(Contlin, 2.85, 8, "C", "0", 1, 0, 0, LEsc2)
            Prev.Texto(Contlin, 5.2, 8, "C", "0", 1, 0, 0, LRes2)
            Prev.Texto(Contlin, 7.45, 8, "C", "0", 1, 0, 0, Along2)
            Prev.Texto(Contlin, 9.55, 8, "C", "0", 1, 0, 0, Estric2)
            Prev.Texto(Contlin, 11.65, 8, "C", "0", 1, 0, 0, Dureza2)
            Prev.Texto(Contlin, 12.9, 8, "E", "0", 1, 0, 0, Trat2)
            Prev.Texto(Contlin, 16.4, 8, "E", "0", 1, 0, 0, MatPar2)

			Contlin = Contlin + 0.6
			For l = Lin To UltimaLinha
				Prev.Texto(Contlin, 0.6, 7, "E", "0", 0, 0, 0, Str(l + 1))
				Contlin = Contlin + 0.4
			Next

			' Impact trace: 19.1 + 0.4 + 0.4 puts the frame at 19.9 to 25.0. The line at 12.4
			' separates the test columns from the observations side. ImpObser is drawn at 25.4,
			' below the frame.
			Contlin = ContLin3 + 0.4
			Contlin = Contlin + 0.4

			ContLin2 = Contlin
			ContLin3 = Contlin + 5.1

			'-- Impacto
			If Trim(ImpEspLinhas) <> "" Then
				EspLinhas = ImpEspLinhas
				If Reticulas = "1" Then
					' The shaded band is 1.5 tall, covering the title at 20.0 and both caption
					' lines at 20.6 and 21.0.
					Prev.BOX(ContLin2, 0.5, ContLin2 + 1.5, 19.7, "CINZACLARO", "BF", EspLinhas)
				End If
				Prev.BOX(ContLin2, 0.5, ContLin3, 19.7, "0", "BOX", EspLinhas)
				Prev.RETA(ContLin2, 12.4, ContLin3, 12.4, "0", EspLinhas)
			End If

			Prev.Texto(ContLin3 + 0.4, 0.6, 8, "E", "0", 0, 1, 0, ImpObser)

			Contlin = Contlin + 0.1
			Prev.Texto(Contlin, 6.4, 9, "C", "0", 1, 0, 0, "TESTE DE IMPACTO")
			Prev.Texto(Contlin + 0.5, 16.0, 8, "C", "0", 1, 0, 0, "OBSERVAÇÕES")

			' The rule at 20.5 spans only the test side, 0.5 to 12.4, under the title. The rule at
			' 21.4 further down runs the full width.
			Contlin = Contlin + 0.5
			If Trim(ImpEspLinhas) <> "" Then
				Prev.RETA(Contlin, 0.5, Contlin, 12.4, "0", EspLinhas)
			End If
			Contlin = Contlin + 0.1
			Prev.Texto(Contlin, 1.0, 8, "C", "0", 1, 0, 0, ItensNumSeq)
			Prev.Texto(Contlin, 2.15, 8, "C", "0", 1, 0, 0, ImpCPA1)
			Prev.Texto(Contlin, 3.55, 8, "C", "0", 1, 0, 0, ImpCPB1)
			Prev.Texto(Contlin, 4.95, 8, "C", "0", 1, 0, 0, ImpCPC1)
			Prev.Texto(Contlin, 6.3, 8, "C", "0", 1, 0, 0, ImpMed1)
			Prev.Texto(Contlin, 8.55, 8, "C", "0", 1, 0, 0, ImpDim1)
			Prev.Texto(Contlin, 11.3, 8, "C", "0", 1, 0, 0, ImpCharpy)

			Contlin = Contlin + 0.4
			Prev.Texto(Contlin, 2.15, 8, "C", "0", 1, 0, 0, ImpCPA2)
			Prev.Texto(Contlin, 3.55, 8, "C", "0", 1, 0, 0, ImpCPB2)
			Prev.Texto(Contlin, 4.95, 8, "C", "0", 1, 0, 0, ImpCPC2)
			Prev.Texto(Contlin, 6.3, 8, "C", "0", 1, 0, 0, ImpMed2)
			Prev.Texto(Contlin, 8.55, 8, "C", "0", 1, 0, 0, ImpDim2)
			Prev.Texto(Contlin, 10.75, 8, "C", "0", 1, 0, 0, ImpTipo)
			Prev.Texto(Contlin, 11.85, 8, "C", "0", 1, 0, 0, ImpTemp)

			Contlin = Contlin + 0.4
			If Trim(ImpEspLinhas) <> "" Then
				Prev.RETA(Contlin, 0.5, Contlin, 19.7, "0", EspLinhas)
			End If

			' Going back 0.9 returns Contlin to 20.5, so the column lines start under the title.
			' The 11.25 line starts at 21.4 and splits only the second caption line, where ImpTipo
			' and ImpTemp sit under the single ImpCharpy caption.
			Contlin = Contlin - 0.9
			If Trim(ImpEspLinhas) <> "" Then
				Prev.RETA(Contlin, 1.45, ContLin3, 1.45, "0", EspLinhas)
				Prev.RETA(Contlin, 2.85, ContLin3, 2.85, "0", EspLinhas)
				Prev.RETA(Contlin, 4.25, ContLin3, 4.25, "0", EspLinhas)
				Prev.RETA(Contlin, 5.6, ContLin3, 5.6, "0", EspLinhas)
				Prev.RETA(Contlin, 7.05, ContLin3, 7.05, "0", EspLinhas)
				Prev.RETA(Contlin, 10.25, ContLin3, 10.25, "0", EspLinhas)
				Prev.RETA(Contlin + 0.9, 11.25, ContLin3, 11.25, "0", EspLinhas)
			End If

			' 20.5 + 1.15 = 21.65 is the first row. The eighth row is at 24.45, inside the frame
			' bottom of 25.0.
			Contlin = Contlin + 1.15
			UltLinPag = Contlin
			For l = Lin To UltimaLinha
				Prev.Texto(Contlin, 0.6, 7, "E", "0", 0, 0, 0, Str(l + 1))
				Contlin = Contlin + 0.4
			Next

			'--------> Rodapé
			If m = TotPaginas Then
				Contlin = UltLinPag + 3.2
				Contlin = ContLin3 + 1.5
				If RodTamLinha > 0 Then
					contlin1 = 19.7 - RodTamLinha
					Prev.RETA(Contlin, contlin1, Contlin, 19.7, "0", 0)
				End If
				Contlin = Contlin + 0.2
				Prev.Texto(Contlin, 19.7, 9, "D", "0", 0, 0, 0, RodTexto)
			End If

		Next

		' Shown only after all pages are built.
		Prev.Apresenta(1)
		Me.Cursor = Cursors.Default

	End Sub

	''' <summary>
	''' Starts a new preview page and draws the part shared by all pages: the logo, the header box
	''' with the company name and address, the certificate title, the page number, a rule, and the
	''' customer, date, order and invoice lines with filler values. It reads the fields set by
	''' cmdTeste_Click, so it must run after them. It leaves Contlin at 5.1, which the caller
	''' replaces.
	''' </summary>
	Private Sub Cabecalho()

		Prev.NovaPagina()

		'----> Logotipo
		If Trim(Logotipo) <> "" Then
			' The height is passed before the width.
			Prev.PICT(LogoTopo, LogoEsq, LogoAlt, LogoLarg, Logotipo)
		End If

		'----> Quadro
		Dim EspLinhas As Integer
		' EspLinhas stays 0 when QuadroEspLinhas is blank. The box and the name rule are then
		' skipped, but the rule under the title is still drawn with 0.
		If Trim(QuadroEspLinhas) <> "" Then
			EspLinhas = CInt(QuadroEspLinhas)
			Prev.BOX(1.0, QuadroEsq, 3.1, 19.7, "0", "BOX", EspLinhas)
		End If

		'----> Razão Social do Cabeçalho
		Contlin = 1.1
		If QuadroCent = "1" Then
			Prev.Texto(Contlin, 12.25, 10, "C", "0", 1, 0, 0, FichaEmpresa.Nome)
			Contlin = Contlin + 0.4
			If Trim(QuadroEspLinhas) <> "" Then
				Prev.RETA(Contlin, QuadroEsq, Contlin, 19.7, "0", EspLinhas)
			End If
			'----> Endereço da Empresa
			Contlin = Contlin + 0.1
			Prev.Texto(Contlin, 12.25, 8, "C", "0", 0, 0, 0, Endereco1)
			Contlin = Contlin + 0.35
			Prev.Texto(Contlin, 12.25, 8, "C", "0", 0, 0, 0, Endereco2)
			Contlin = Contlin + 0.35
			Prev.Texto(Contlin, 12.25, 8, "C", "0", 0, 0, 0, Endereco3)
			Contlin = Contlin + 0.35
			Prev.Texto(Contlin, 12.25, 8, "C", "0", 0, 0, 0, Endereco4)

			' Both branches reset to 3.5 for the title, whatever the address lines used.
			Contlin = 3.5

		Else
			Prev.Texto(Contlin, QuadroEsq + 0.2, 10, "E", "0", 1, 0, 0, FichaEmpresa.Nome)
			Contlin = Contlin + 0.4
			If Trim(QuadroEspLinhas) <> "" Then
				Prev.RETA(Contlin, QuadroEsq, Contlin, 19.7, "0", EspLinhas)
			End If
			'----> Endereço da Empresa
			Contlin = Contlin + 0.1
			Prev.Texto(Contlin, QuadroEsq + 0.2, 8, "E", "0", 0, 0, 0, Endereco1)
			Contlin = Contlin + 0.35
			Prev.Texto(Contlin, QuadroEsq + 0.2, 8, "E", "0", 0, 0, 0, Endereco2)
			Contlin = Contlin + 0.35
			Prev.Texto(Contlin, QuadroEsq + 0.2, 8, "E", "0", 0, 0, 0, Endereco3)
			Contlin = Contlin + 0.35
			Prev.Texto(Contlin, QuadroEsq + 0.2, 8, "E", "0", 0, 0, 0, Endereco4)

			Contlin = 3.5

		End If

		'----> Número do Certificado
		Prev.Texto(Contlin, 10.0, 10, "C", "0", 1, 0, 0, "CERTIFICADO DE QUALIDADE   Nº  " & "9999999")
		'----> Página
		If TotPaginas > 1 Then
			' TotPaginas goes through Str, so the page count prints with a leading space.
			Prev.Texto(Contlin, 19.7, 9, "D", "0", 0, 0, 0, "Página " & Prev.PaginaAtual & " de " & Str(TotPaginas))
		End If

		'----> Corpo
		Contlin = Contlin + 0.5
		Prev.RETA(Contlin, 0.5, Contlin, 19.7, "0", EspLinhas)

		Contlin = Contlin + 0.3
		Prev.Texto(Contlin, 0.5, 9, "E", "0", 0, 0, 0, "Cliente:")
		Prev.Texto(Contlin, 3.5, 9, "E", "0", 1, 0, 0, "TESTE DO CERTIFICADO")

		Contlin = Contlin + 0.4
		Prev.Texto(Contlin, 0.5, 9, "E", "0", 0, 0, 0, "Data de Emissão:")
		Prev.Texto(Contlin, 3.5, 9, "E", "0", 1, 0, 0, "00/00/0000")
		Prev.Texto(Contlin, 6.5, 9, "E", "0", 0, 0, 0, "Pedido Nº :")
		Prev.Texto(Contlin, 8.7, 9, "E", "0", 1, 0, 0, "9999999")
		Prev.Texto(Contlin, 13.5, 9, "E", "0", 0, 0, 0, "Nota Fiscal Nº :")
		Prev.Texto(Contlin, 16.0, 9, "E", "0", 1, 0, 0, "9999999")

		Contlin = Contlin + 0.4
	End Sub

    ''' <summary>
    ''' The ConfigCert column of each control, as frmCertificados_Load reads them. Check boxes and
    ''' the line-style groups keep their column's value in their Tag.
    ''' </summary>
    Private Function Campos() As Dictionary(Of String, Control)
        ' Keys are ConfigCert column names and need not match the field names: ImpMedia1 fills
        ' txtImpMed1. Load and save both iterate this map, so a new setting needs one entry here
        ' and a matching column.
        Return New Dictionary(Of String, Control) From {
            {"Logotipo", txtLogotipo},
            {"LogoTopo", txtLogoTopo},
            {"LogoEsq", txtLogoEsq},
            {"LogoLarg", txtLogoLarg},
            {"LogoAlt", txtLogoAlt},
            {"Endereco1", txtEndereco1},
            {"Endereco2", txtEndereco2},
            {"Endereco3", txtEndereco3},
            {"Endereco4", txtEndereco4},
            {"QuadroEsq", txtQuadroEsq},
            {"QuadroCent", chkQuadroCent},
            {"QuadroEspLinhas", pnQuadroEspLinhas},
            {"ItensNumSeq", txtItensNumSeq},
            {"ItensQtde", txtItensQtde},
            {"ItensDescricao", txtItensDescricao},
            {"ItensPadraoDim", txtItensPadraoDim},
            {"ItensEspecificacao", txtItensEspecificacao},
            {"ItensCorrida", txtItensCorrida},
            {"ItensEspLinhas", pnItensEspLinhas},
            {"An1", txtAn1},
            {"An2", txtAn2},
            {"An3", txtAn3},
            {"An4", txtAn4},
            {"An5", txtAn5},
            {"An6", txtAn6},
            {"An7", txtAn7},
            {"An8", txtAn8},
            {"An9", txtAn9},
            {"An10", txtAn10},
            {"An11", txtAn11},
            {"An12", txtAn12},
            {"An13", txtAn13},
            {"AnEspLinhas", pnAnEspLinhas},
            {"LEsc1", txtLEsc1},
            {"LEsc2", txtLEsc2},
            {"LRes1", txtLRes1},
            {"LRes2", txtLRes2},
            {"Along1", txtAlong1},
            {"Along2", txtAlong2},
            {"Estric1", txtEstric1},
            {"Estric2", txtEstric2},
            {"Dureza1", txtDureza1},
            {"Dureza2", txtDureza2},
            {"Trat1", txtTrat1},
            {"Trat2", txtTrat2},
            {"MatPar1", txtMatPar1},
            {"MatPar2", txtMatPar2},
            {"PMEspLinhas", pnPMEspLinhas},
            {"ImpCPA1", txtImpCPA1},
            {"ImpCPA2", txtImpCPA2},
            {"ImpCPB1", txtImpCPB1},
            {"ImpCPB2", txtImpCPB2},
            {"ImpCPC1", txtImpCPC1},
            {"ImpCPC2", txtImpCPC2},
            {"ImpMedia1", txtImpMed1},
            {"ImpMedia2", txtImpMed2},
            {"ImpDim1", txtImpDim1},
            {"ImpDim2", txtImpDim2},
            {"ImpCharpy", txtImpCharpy},
            {"ImpTipo", txtImpTipo},
            {"ImpTemp", txtImpTemp},
            {"ImpObser", txtImpObser},
            {"ImpEspLinhas", pnImpEspLinhas},
            {"RodTexto", txtRodTexto},
            {"RodTamLinha", txtRodTamLinha},
            {"Reticulas", chkReticulas}}
    End Function

    Private Sub frmConfigCert_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim Cn As FirebirdSql.Data.FirebirdClient.FbConnection
        Dim Dr As FirebirdSql.Data.FirebirdClient.FbDataReader
        Dim Secao As Integer
        ' Without a ConfigCert row the form shows the initial values.
        For Secao = 1 To Tab1.TabPages.Count
            ValoresIniciais(Secao)
        Next
        If Ler_Registro("Select * from ConfigCert", Cn, Dr) Then
            ' A DBNull column becomes "" through ToString, and Mostra shows that "" as it would
            ' any other value.
            For Each Campo As KeyValuePair(Of String, Control) In Campos()
                Mostra(Campo.Value, Dr(Campo.Key).ToString)
            Next
        End If
        ' Closes what Ler_Registro left open, whether or not a row was read.
        If Dr IsNot Nothing Then Dr.Close()
        If Cn IsNot Nothing Then Cn.Close()
    End Sub

    ''' <summary>
    ''' Shows one stored value in the form each kind of control keeps. A check box is checked for
    ''' "1" and gets Tag "1" or "0". A group box checks the option whose Tag equals the value. Any
    ''' other control takes the value as Text.
    ''' </summary>
    Private Sub Mostra(ByVal Controle As Control, ByVal Valor As String)
        If TypeOf Controle Is CheckBox Then
            CType(Controle, CheckBox).Checked = (Valor = "1")
            ' Tag is set here too because setting Checked to its current state raises no
            ' CheckedChanged, so the handler would not update it.
            Controle.Tag = IIf(Valor = "1", "1", "0")
        ElseIf TypeOf Controle Is GroupBox Then
            For Each Opcao As Control In Controle.Controls
                ' Checking an option raises Linhas_CheckedChanged, which copies the option's Tag
                ' to the group. When no option matches, the group keeps its previous selection and
                ' Tag.
                If CStr(Opcao.Tag) = Valor Then CType(Opcao, RadioButton).Checked = True
            Next
        Else
            Controle.Text = Valor
        End If
    End Sub

    ''' <summary>
    ''' Writes every control back to the ConfigCert row, inserting it when there is none.
    ''' </summary>
    Private Sub cmdGravar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdGravar.Click
        Dim Cn As New FirebirdSql.Data.FirebirdClient.FbConnection(strConexao)
        Dim Cmd As FirebirdSql.Data.FirebirdClient.FbCommand
        Dim Colunas As New List(Of String)
        Dim Novo As Boolean
        Try
            Cn.Open()
            Cmd = Cn.CreateCommand
            Cmd.Transaction = Cn.BeginTransaction
            Cmd.CommandText = "Select count(*) from ConfigCert"
            ' With no row the values are inserted. Otherwise the Update below has no Where, so
            ' every ConfigCert row gets these values.
            Novo = (CInt(Cmd.ExecuteScalar()) = 0)
            For Each Campo As KeyValuePair(Of String, Control) In Campos()
                Colunas.Add(Campo.Key)
                ' Text boxes send their Text. Every other control, including check boxes and
                ' line-style groups, sends its Tag as text.
                If TypeOf Campo.Value Is TextBox Then
                    Cmd.Parameters.AddWithValue("@" & Campo.Key, Campo.Value.Text)
                Else
                    Cmd.Parameters.AddWithValue("@" & Campo.Key, CStr(Campo.Value.Tag))
                End If
            Next
            If Novo Then
                ' Columns and parameter names come from the same Colunas list, giving "Insert into
                ' ConfigCert (Logotipo, LogoTopo, ...) values (@Logotipo, @LogoTopo, ...)".
                Cmd.CommandText = "Insert into ConfigCert (" & String.Join(", ", Colunas) & ") values (@" & String.Join(", @", Colunas) & ")"
            Else
                Cmd.CommandText = "Update ConfigCert set " & String.Join(", ", Colunas.Select(Function(Coluna) Coluna & " = @" & Coluna))
            End If
            Cmd.ExecuteNonQuery()
            ' The commit runs only after the statement succeeds. On an exception it is skipped,
            ' the error message is shown, and Finally closes the connection in both cases.
            Cmd.Transaction.Commit()
            MsgBox("Configuração gravada!")
        Catch ex As Exception
            MsgBox("Falha na gravação!" & vbCrLf & ex.Message)
        Finally
            Cn.Close()
        End Try
    End Sub

    Private Sub cmdBuscaLogo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdBuscaLogo.Click
        Dim Dialogo As New OpenFileDialog
        Dialogo.Filter = "Imagens|*.bmp;*.jpg;*.jpeg;*.gif;*.png|Todos os arquivos|*.*"
        ' A full path is stored, so cmdTeste_Click keeps it without the AppPath() prefix.
        If Dialogo.ShowDialog() = DialogResult.OK Then txtLogotipo.Text = Dialogo.FileName
    End Sub

    ''' <summary>
    ''' A line style sets its group's Tag to the thickness that cmdTeste_Click and frmCertificados pass
    ''' to the preview: "" no lines, "0" thin, "1" thick.
    ''' </summary>
    Private Sub Linhas_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
        optQuadroSemLinhas.CheckedChanged, optQuadroFinas.CheckedChanged, optQuadroGrossas.CheckedChanged, _
        optItensSemLinhas.CheckedChanged, optItensFinas.CheckedChanged, optItensGrossas.CheckedChanged, _
        optAnSemLinhas.CheckedChanged, optAnFinas.CheckedChanged, optAnGrossas.CheckedChanged, _
        optPMSemLinhas.CheckedChanged, optPMFinas.CheckedChanged, optPMGrossas.CheckedChanged, _
        optImpSemLinhas.CheckedChanged, optImpFinas.CheckedChanged, optImpGrossas.CheckedChanged
        ' sender is Object, so Checked, Parent and Tag resolve at run time. The option being
        ' unchecked also raises the event and is ignored; only the one being checked sets the
        ' group Tag.
        If sender.Checked Then sender.Parent.Tag = sender.Tag
    End Sub

    Private Sub chkQuadroCent_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkQuadroCent.CheckedChanged, chkReticulas.CheckedChanged
        ' Writes the same "1"/"0" form that Mostra uses, so saving and the preview see the current
        ' state.
        sender.Tag = IIf(sender.Checked, "1", "0")
    End Sub

    Private Sub cmdIniciais_Click(ByVal sender As Object, ByVal e As EventArgs) Handles _
        cmdCabIniciais.Click, cmdItensIniciais.Click, cmdAnIniciais.Click, cmdPMIniciais.Click, cmdImpIniciais.Click, cmdRodIniciais.Click
        ' Each button sits on the tab page of its section.
        ValoresIniciais(Tab1.TabPages.IndexOf(sender.Parent) + 1)
    End Sub

    ''' <summary>
    ''' The initial captions and values of one section, in the order of the tabs: 1 header, 2 items,
    ''' 3 chemical analysis, 4 mechanical properties, 5 impact, 6 footer.
    ''' </summary>
    Private Sub ValoresIniciais(ByVal Secao As Integer)
        ' Every value goes through Mostra, so check boxes and line-style groups get their Tag set
        ' along with their state.
        Select Case Secao
            Case 1
                Mostra(txtLogotipo, "")
                Mostra(txtLogoTopo, "1")
                Mostra(txtLogoEsq, "1")
                Mostra(txtLogoLarg, "4")
                Mostra(txtLogoAlt, "2")
                Mostra(txtQuadroEsq, "5")
                Mostra(chkQuadroCent, "1")
                Mostra(pnQuadroEspLinhas, "0")
                ' The address lines are built from FichaEmpresa fields joined with fixed
                ' separators and labels.
                Mostra(txtEndereco1, FichaEmpresa.Endereco & ", " & FichaEmpresa.Numero & " " & FichaEmpresa.Complemento)
                Mostra(txtEndereco2, "Cep: " & FichaEmpresa.Cep & " - " & FichaEmpresa.Bairro & " - " & FichaEmpresa.Cidade & " - " & FichaEmpresa.Estado)
                Mostra(txtEndereco3, "Telefone: " & FichaEmpresa.DDD & " " & FichaEmpresa.Telefone)
                Mostra(txtEndereco4, "EMail: " & FichaEmpresa.EMail & "  Site: " & FichaEmpresa.Site)
            Case 2
                Mostra(txtItensNumSeq, "Item")
                Mostra(txtItensQtde, "Quant.")
                Mostra(txtItensDescricao, "Descrição")
                Mostra(txtItensPadraoDim, "Padrão dimensional")
                Mostra(txtItensEspecificacao, "Especificação")
                Mostra(txtItensCorrida, "Corrida")
                Mostra(pnItensEspLinhas, "0")
            Case 3
                Dim Elementos() As String = {"C%", "Si%", "Mn%", "P%", "S%", "Cr%", "Ni%", "Mo%", "Cu%", "Al%", "V%", "Nb%", "Ti%"}
                For I As Integer = 1 To 13
                    ' Each box is found by name inside GroupBox5: I = 1 finds "txtAn1" and shows
                    ' Elementos(0), "C%".
                    Mostra(GroupBox5.Controls("txtAn" & I), Elementos(I - 1))
                Next
                Mostra(pnAnEspLinhas, "0")
            Case 4
                Mostra(txtLEsc1, "Lim. Escoamento")
                Mostra(txtLEsc2, "(MPa)")
                Mostra(txtLRes1, "Lim. Resistência")
                Mostra(txtLRes2, "(MPa)")
                Mostra(txtAlong1, "Alongamento")
                Mostra(txtAlong2, "(%)")
                Mostra(txtEstric1, "Estricção")
                Mostra(txtEstric2, "(%)")
                Mostra(txtDureza1, "Dureza")
                Mostra(txtDureza2, "(HB)")
                Mostra(txtTrat1, "Tratamento")
                Mostra(txtTrat2, "térmico")
                Mostra(txtMatPar1, "Material de")
                Mostra(txtMatPar2, "partida")
                Mostra(pnPMEspLinhas, "0")
            Case 5
                Mostra(txtImpCPA1, "CP A")
                Mostra(txtImpCPA2, "(J)")
                Mostra(txtImpCPB1, "CP B")
                Mostra(txtImpCPB2, "(J)")
                Mostra(txtImpCPC1, "CP C")
                Mostra(txtImpCPC2, "(J)")
                Mostra(txtImpMed1, "Média")
                Mostra(txtImpMed2, "(J)")
                Mostra(txtImpDim1, "Dimensão")
                Mostra(txtImpDim2, "(mm)")
                Mostra(txtImpCharpy, "Charpy")
                Mostra(txtImpTipo, "Tipo")
                Mostra(txtImpTemp, "Temp.")
                Mostra(txtImpObser, "")
                Mostra(pnImpEspLinhas, "0")
            Case 6
                Mostra(txtRodTexto, "Controle de Qualidade")
                Mostra(txtRodTamLinha, "6")
                Mostra(chkReticulas, "0")
        End Select
    End Sub

End Class
