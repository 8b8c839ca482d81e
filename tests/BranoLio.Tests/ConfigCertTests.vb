''' <summary>frmConfigCert: load and save of the ConfigCert row, the initial values, the line styles.</summary>
Public Class ConfigCertTests

    ''' <summary>
    ''' Collects every WayText under Raiz, depth first in Controls order, including those inside tab
    ''' pages and panels. Two instances of the form give the same order, which is how values are
    ''' matched by position below.
    ''' </summary>
    Private Shared Function Textos(ByVal Raiz As Control) As List(Of BelneRex.WayText)
        Dim Lista As New List(Of BelneRex.WayText)
        For Each C As Control In Raiz.Controls
            If TypeOf C Is BelneRex.WayText Then Lista.Add(CType(C, BelneRex.WayText))
            Lista.AddRange(Textos(C))
        Next
        Return Lista
    End Function

    <Fact>
    Public Sub SavingAndReopeningKeepsEveryValue()
        Banco.Conecta()
        Banco.Executa("delete from CONFIGCERT")
        Ui.Run(Sub()
                   ' Two passes with different values: pass 1 writes 11, 21, 31 and so on, and
                   ' pass 2 writes 12, 22, 32. The first pass saves into an empty CONFIGCERT and
                   ' the second over the existing row; the final count of 1 shows that the row was
                   ' replaced, not added.
                   For Vez As Integer = 1 To 2
                       Dim F As New frmConfigCert
                       F.Show()
                       Dim I As Integer = 0
                       For Each T As BelneRex.WayText In Textos(F)
                           I += 1
                           T.Text = (I * 10 + Vez).ToString
                       Next
                       F.optQuadroSemLinhas.Checked = True
                       F.optItensGrossas.Checked = True
                       F.optAnFinas.Checked = True
                       F.optPMGrossas.Checked = True
                       F.optImpSemLinhas.Checked = True
                       F.chkQuadroCent.Checked = False
                       F.chkReticulas.Checked = True
                       F.cmdGravar.PerformClick()
                       Assert.Equal("Configuração gravada!", Ui.Mensagens.Last())
                       F.Close()
                       ' A fresh instance, so the values it shows can only come from the saved
                       ' row.
                       Dim G As New frmConfigCert
                       G.Show()
                       I = 0
                       For Each T As BelneRex.WayText In Textos(G)
                           I += 1
                           Assert.Equal((I * 10 + Vez).ToString, T.Text)
                       Next
                       Assert.True(G.optQuadroSemLinhas.Checked And G.optItensGrossas.Checked And G.optAnFinas.Checked And G.optPMGrossas.Checked And G.optImpSemLinhas.Checked)
                       Assert.False(G.chkQuadroCent.Checked)
                       Assert.True(G.chkReticulas.Checked)
                       G.Close()
                   Next
                   ' The heat register takes its analysis captions from the saved row.
                   Dim Corrida As New frmCorrida
                   Corrida.Show()
                   ' frmCorrida's first analysis caption must equal the AN1 column of the saved
                   ' row.
                   Assert.Equal(CStr(Banco.Executa("select AN1 from CONFIGCERT")), Corrida.lblAn1.Text)
                   Corrida.Close()
               End Sub)
        Assert.Equal(1, CInt(Banco.Executa("select count(*) from CONFIGCERT")))
        ' The line styles are stored as the codes the options put in their panel tags: Grossas is
        ' "1" for ITENS and SemLinhas is empty for QUADRO, as the last test checks on the tags.
        Assert.Equal("1", CStr(Banco.Executa("select ITENSESPLINHAS from CONFIGCERT")))
        Assert.Equal("", CStr(Banco.Executa("select QUADROESPLINHAS from CONFIGCERT")))
    End Sub

    <Fact>
    Public Sub EachIniciaisButtonRestoresItsSectionOnly()
        Banco.Conecta()
        Ui.Run(Sub()
                   Dim F As New frmConfigCert
                   F.Show()
                   ' For each tab: every box on the form is set to X, then that page's single
                   ' button ending in Iniciais is clicked, and only the boxes on that page may
                   ' change.
                   For Each Pagina As TabPage In F.Tab1.TabPages
                       F.Tab1.SelectedTab = Pagina
                       For Each T As BelneRex.WayText In Textos(F)
                           T.Text = "X"
                       Next
                       Dim Botao As Button = Pagina.Controls.OfType(Of Button).Single(Function(B) B.Name.EndsWith("Iniciais"))
                       Botao.PerformClick()
                       For Each T As BelneRex.WayText In Textos(F)
                           ' Contains is true for any descendant, so boxes inside panels on the
                           ' page count as on it.
                           If Pagina.Contains(T) Then
                               ' txtLogotipo and txtImpObser are not required to change when their
                               ' section is reset.
                               If T.Name <> "txtLogotipo" And T.Name <> "txtImpObser" Then Assert.NotEqual("X", T.Text)
                           Else
                               Assert.Equal("X", T.Text)
                           End If
                       Next
                   Next
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub AnOptionSetsItsPanelTagAndTheTestPrintShowsOnePage()
        Banco.Conecta()
        Banco.Executa("delete from CONFIGCERT")
        Ui.Run(Sub()
                   Dim F As New frmConfigCert
                   F.Show()
                   ' Each style option writes its code into pnAnEspLinhas.Tag: Grossas gives "1",
                   ' SemLinhas gives an empty string and Finas gives "0".
                   F.optAnGrossas.Checked = True
                   Assert.Equal("1", F.pnAnEspLinhas.Tag)
                   F.optAnSemLinhas.Checked = True
                   Assert.Equal("", F.pnAnEspLinhas.Tag)
                   F.optAnFinas.Checked = True
                   Assert.Equal("0", F.pnAnEspLinhas.Tag)
                   ' Blank margin and footer rule length, as when no rule is wanted.
                   F.txtQuadroEsq.Text = ""
                   F.txtRodTamLinha.Text = ""
                   ' With these blanks the test print must neither fail nor raise a message, and
                   ' it must still show one page.
                   Assert.Equal("1", PreviewTests.PaginasMostradas(Sub() F.cmdTeste.PerformClick()))
                   Assert.Empty(Ui.Mensagens)
                   F.Close()
               End Sub)
    End Sub
End Class
