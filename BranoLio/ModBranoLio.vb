' Formats and parses money in reais, spells amounts in Portuguese words, tests and lays out CNPJ,
' CPF and PIS numbers, pads strings, and reads Firebird data. The main form fills the connection
' fields (Data_Source, UID, PWD, PORTA, CAMINHOBANCO) and builds strConexao from them. Every read
' helper here opens its connection from strConexao, so that string must be set before any of them
' runs. The read helpers return the connection and reader ByRef and leave them open, so the caller
' closes both. Carrega_Empresa uses Ler_Registro to fill the module-wide FichaEmpresa, with
' placeholder values when no row comes back.
Imports System.IO
Imports System.Text
Imports System.Math
Module ModBranoLio
    Public CAMINHOBACKUP As String
    Public PASTABANKS As String
    Public CamRestaurar As String
    '''''' ROTINAS MATEMÁTICAS

    ''''''' Gerador de Números Randômicos

    Public Function subRandom(Optional where_to_start As Integer = 1, Optional upto As Integer = 999) As Integer
        Randomize()
        ' Int drops the fraction, so each value from where_to_start to upto is equally likely.
        subRandom = Int(where_to_start + (upto - where_to_start + 1) * Rnd())
    End Function

    ''''''' subChrTran
    ''''''' Substitui caracter por caracter
    Public Function subChrTran(ByVal vlrText As String, ByVal chrDe As String, ByVal chrPara As String) As String
        Dim lenText As Integer
        Dim resChar As Integer = 1

        ' Empty text is returned as it is, without entering the loop.
        If Not vlrText = "" Then
            ' Repeats while a pass shortens the text, so removals cascade. Replacing "--" with "-"
            ' turns "----" into "--", then "-", then stops. A replacement of the same length as
            ' chrDe, or a longer one, runs one pass.
            While resChar > 0
                lenText = vlrText.Length
                vlrText = vlrText.Replace(chrDe, chrPara)
                resChar = lenText - vlrText.Length
            End While
        End If
        subChrTran = vlrText
    End Function
    ''''''' subValidaCNPJ
    ''''''' Checa dígitos verificadores do CNPJ
    Public Function subValidaCNPJ(ByVal CNPJ As String) As Boolean
        ' The check runs on the digits only, so punctuated input is accepted.
        Dim aCNPJ As String = SoNumeros(CNPJ)
        Dim lenCNPJ As Byte = aCNPJ.Length
        Dim bytDV1, bytDV2 As Int16
        Dim bytSoma As Integer
        Dim blnResp As Boolean
        Dim chrAtu As String
        Dim bytAtu, bytMult As Int16
        ' The weights for the first check digit run 5 to 2, then 9 to 2, over the first 12 digits.
        ' The second set puts 6 in front and covers 13 digits, which includes the first check
        ' digit.
        Dim aDV1() As String = New String(11) {"5", "4", "3", "2", "9", "8", "7", "6", "5", "4", "3", "2"}
        Dim aDV2() As String = New String(12) {"6", "5", "4", "3", "2", "9", "8", "7", "6", "5", "4", "3", "2"}

        ' Only exactly 14 digits are checked; any other count returns False without computing
        ' either digit.
        If lenCNPJ <> 14 Then
            CNPJ = ""
            blnResp = False
        Else
            'DV1
            While bytAtu < 12
                chrAtu = aCNPJ.Substring(bytAtu, 1)
                bytMult = aDV1.GetValue(bytAtu)
                ' chrAtu is a one-digit string, which VB converts to a number for the
                ' multiplication.
                bytSoma += chrAtu * bytMult
                bytAtu += 1
            End While
            ' A remainder of 0 or 1 gives 11 or 10, and both become 0. For example, a sum of 214
            ' leaves 5, so the digit is 6.
            bytDV1 = 11 - subRestoModulo(bytSoma, 11)
            If bytDV1 >= 10 Then
                bytDV1 = 0
            End If
            '
            'DV2
            bytAtu = 0
            bytSoma = 0
            While bytAtu < 13
                chrAtu = aCNPJ.Substring(bytAtu, 1)
                bytMult = aDV2.GetValue(bytAtu)
                bytSoma += chrAtu * bytMult
                bytAtu += 1
            End While
            bytDV2 = 11 - subRestoModulo(bytSoma, 11)
            If bytDV2 >= 10 Then
                bytDV2 = 0
            End If
            '
            blnResp = CInt(aCNPJ.Substring(lenCNPJ - 2, 2)) = bytDV1 * 10 + bytDV2
        End If
        subValidaCNPJ = blnResp
    End Function

    ''''''' subFinNumero
    ''''''' Conversão de numérico para string
    Public Function subFinNumero(ByVal strValor As String) As String
        ' The string is parsed with CDec under the current culture. A negative is shown as its
        ' absolute value in parentheses, so -1234.5 gives "(R$ 1,234.50)", using the current
        ' culture's group and decimal marks.
        If CDec(strValor) < 0 Then
            subFinNumero = "(" + String.Format("R$ {0:#,##0.00}", Math.Abs(CDec(strValor))) + ")"
        Else
            subFinNumero = String.Format("R$ {0:#,##0.00}", Math.Abs(CDec(strValor)))
        End If
    End Function

    ''''''' subFinNumberFrom
    ''''''' Conversão de numérico para string
    Public Function subFinNumberFrom(ByVal lngVal As Int64) As String
        ' lngVal is in cents: -12345 is divided by 100 and shown as "(R$ 123.45)", again with the
        ' current culture's separators.
        If lngVal < 0 Then
            subFinNumberFrom = "(" + String.Format("R$ {0:#,##0.00}", Math.Abs(lngVal) / 100) + ")"
        Else
            subFinNumberFrom = String.Format("R$ {0:#,##0.00}", lngVal / 100)
        End If
    End Function
    ''''''' subFinNumberTo
    ''''''' Conversão de string para numerico
    Public Function subFinNumberTo(ByVal strText As String) As Decimal
        Dim strVal As String = strText
        Dim blnNegative As Boolean = False
        ' Reverses subFinNumberFrom. A leading "(" marks a negative and drops the first and last
        ' characters, then every remaining digit is read as cents, so "(R$ 1.234,56)" gives
        ' -1234.56. The text must carry two decimals, because "R$ 5" would read as 0.05. An empty
        ' string fails at Substring.
        If strVal.Substring(0, 1) = "(" Then
            strVal = strVal.Substring(1, strVal.Length - 2)
            blnNegative = True
        End If
        subFinNumberTo = SoNumeros(strVal) / 100 * IIf(blnNegative, -1, 1)
    End Function

    ''''''' subFinNumberFromExt
    ''''''' Conversão de numérico para string
    Public Function subFinNumberFromExt(ByVal lngVal As Int64) As String
        Dim strExtenso As String = ""
        Dim strVal As String = ""
        Dim lngTam As Byte
        Dim lngGrupo As Int16
        Dim lngTrinca As Int16
        ' The label follows the numeric value: REAIS from 100 up, REAL below. The digits are
        ' spelled as one whole number, not split into reais and centavos.
        If lngVal >= 100 Then
            strExtenso = "REAIS"
        Else
            strExtenso = "REAL"
        End If
        lngTam = 18
        ' Padding to 18 digits gives six groups of three, read from the right. For 1234 the padded
        ' text ends in 001234, so group 1 is "234" and group 2 is "001".
        strVal = SoNumeros(lngVal.ToString).PadLeft(18, "0")
        For lngGrupo = 1 To 6
            ' Val turns "001" into 1. Passing the Int16 to the string parameter of
            ' subExtensoTrinca drops leading zeros, so 1234 spells "UM MIL DUZENTOS E TRINTA E
            ' QUATRO REAIS".
            lngTrinca = Microsoft.VisualBasic.Val(strVal.Substring(lngTam - 3, 3))
            If lngTrinca < 0 Then
                lngTrinca = 0 - lngTrinca
            End If
            ' A zero group writes nothing. Each word ends in a space, so the group words join the
            ' label and the rest.
            If lngTrinca <> 0 Then
                Select Case lngGrupo
                    Case 1
                        strExtenso = UCase(subExtensoTrinca(lngTrinca)) + strExtenso
                    Case 2
                        strExtenso = UCase(subExtensoTrinca(lngTrinca)) + "MIL " + strExtenso
                    Case 3
                        ' From group 3 up, the singular AO ending is used only when the group
                        ' value is 1; any other value gets OES.
                        strExtenso = UCase(subExtensoTrinca(lngTrinca)) + "MILH" + IIf(lngTrinca > 1, "OES ", "AO ") + strExtenso
                    Case 4
                        strExtenso = UCase(subExtensoTrinca(lngTrinca)) + "BILH" + IIf(lngTrinca > 1, "OES ", "AO ") + strExtenso
                    Case 5
                        strExtenso = UCase(subExtensoTrinca(lngTrinca)) + "TRILH" + IIf(lngTrinca > 1, "OES ", "AO ") + strExtenso
                    Case 6
                        strExtenso = UCase(subExtensoTrinca(lngTrinca)) + "QUATRILH" + IIf(lngTrinca > 1, "OES ", "AO ") + strExtenso
                End Select
            End If
            ' Each pass reads the next group to the left.
            lngTam = lngTam - 3
        Next
        ' Zero has no non-zero group, so its word is added here, which gives "ZERO REAL".
        If lngVal = 0 Then
            strExtenso = "ZERO " + strExtenso
        End If

        subFinNumberFromExt = strExtenso
    End Function


    ''''''' subExtensoTrinca
    ''''''' Conversão de numérico para string
    Public Function subExtensoTrinca(ByVal strVal As String) As String
        Dim strExtenso As String = ""
        Dim lngTam As Integer
        Dim lngPos As Integer
        Dim lngResto As Integer
        lngTam = strVal.Length
        ' Walks the digits from the right. lngResto holds the value read so far: units, then tens
        ' plus units, then the full number. Each pass prefixes the matching words. Input is
        ' expected to be one to three digits without leading zeros; a fourth position matches no
        ' case and adds nothing.
        For lngPos = 1 To lngTam

            Select Case lngPos
                Case 1
                    lngResto = CInt(Mid$(strVal, lngTam, 1))
                Case 2
                    ' For "15", pass 1 writes "CINCO ". Pass 2 sees 15 and replaces the whole text
                    ' with "QUINZE ", since each teen is a single word.
                    lngResto = CInt(Mid$(strVal, lngTam - 1, 1)) * 10 + lngResto
                Case 3
                    lngResto = CInt(Mid$(strVal, lngTam - 2, 1)) * 100 + lngResto
            End Select
            Select Case lngPos
                Case 1
                    Select Case lngResto
                        Case 1
                            strExtenso = "UM " + strExtenso
                        Case 2
                            strExtenso = "DOIS " + strExtenso
                        Case 3
                            strExtenso = "TRES " + strExtenso
                        Case 4
                            strExtenso = "QUATRO " + strExtenso
                        Case 5
                            strExtenso = "CINCO " + strExtenso
                        Case 6
                            strExtenso = "SEIS " + strExtenso
                        Case 7
                            strExtenso = "SETE " + strExtenso
                        Case 8
                            strExtenso = "OITO " + strExtenso
                        Case 9
                            strExtenso = "NOVE " + strExtenso
                    End Select
                Case 2
                    Select Case lngResto
                        Case 11
                            strExtenso = "ONZE "
                        Case 12
                            strExtenso = "DOZE "
                        Case 13
                            strExtenso = "TREZE "
                        Case 14
                            strExtenso = "QUATORZE "
                        Case 15
                            strExtenso = "QUINZE "
                        Case 16
                            strExtenso = "DEZESSEIS "
                        Case 17
                            strExtenso = "DEZESSETE "
                        Case 18
                            strExtenso = "DEZOITO "
                        Case 19
                            strExtenso = "DEZENOVE "
                        Case Else
                            ' Other tens are prefixed to the unit word, e.g. "23" gives "VINTE E
                            ' TRES " and "20" gives "VINTE ".
                            If lngResto > 19 And lngResto Mod 10 <> 0 Then strExtenso = "E " + strExtenso
                            ' A tens digit of 1 can only mean 10 here, because 11 to 19 were
                            ' matched above. So "DEZ " replaces the unit text, which is empty for
                            ' 10.
                            Select Case CInt(Mid$(strVal, lngTam - 1, 1))
                                Case 1
                                    strExtenso = "DEZ "
                                Case 2
                                    strExtenso = "VINTE " + strExtenso
                                Case 3
                                    strExtenso = "TRINTA " + strExtenso
                                Case 4
                                    strExtenso = "QUARENTA " + strExtenso
                                Case 5
                                    strExtenso = "CINQUENTA " + strExtenso
                                Case 6
                                    strExtenso = "SESSENTA " + strExtenso
                                Case 7
                                    strExtenso = "SETENTA " + strExtenso
                                Case 8
                                    strExtenso = "OITENTA " + strExtenso
                                Case 9
                                    strExtenso = "NOVENTA " + strExtenso
                            End Select
                    End Select
                Case 3
                    ' The hundreds word is prefixed to the tens and units, e.g. "234" gives
                    ' "DUZENTOS E TRINTA E QUATRO " and "100" gives "CEM ".
                    If lngResto > 99 And lngResto Mod 100 <> 0 Then strExtenso = "E " + strExtenso
                    Select Case CInt(Mid$(strVal, lngTam - 2, 1))
                        Case 1
                            ' CEM stands alone only for exactly 100. Values from 101 to 199 use
                            ' CENTO with the E joiner, as in "CENTO E UM ".
                            strExtenso = IIf(lngResto = 100, "CEM ", "CENTO ") + strExtenso
                        Case 2
                            strExtenso = "DUZENTOS " + strExtenso
                        Case 3
                            strExtenso = "TREZENTOS " + strExtenso
                        Case 4
                            strExtenso = "QUATROCENTOS " + strExtenso
                        Case 5
                            strExtenso = "QUINHENTOS " + strExtenso
                        Case 6
                            strExtenso = "SEISCENTOS " + strExtenso
                        Case 7
                            strExtenso = "SETECENTOS " + strExtenso
                        Case 8
                            strExtenso = "OITOCENTOS " + strExtenso
                        Case 9
                            strExtenso = "NOVECENTOS " + strExtenso
                    End Select
            End Select
        Next
        subExtensoTrinca = strExtenso
    End Function

    ''''''' subFinStringFrom
    ''''''' Formatação de PIS ou CNPJ
    Public Function subFinStringFrom(ByVal strVal As String, ByVal strTipo As String) As String
        Dim strResp As String
        strResp = strVal
        If strVal <> "" And strVal.Length <> 0 Then
            ' The input must already be bare digits of full length: 11 for PIS and 14 for CNPJ.
            ' For example, "12345678901" becomes "123.45678.90-1". PIS2 stops after the dash and
            ' leaves out the last digit. Any other strTipo, or an empty string, comes back
            ' unchanged.
            Select Case strTipo
                Case "PIS"
                    strResp = strVal.Substring(0, 3) + "." + strVal.Substring(3, 5) + "." + strVal.Substring(8, 2) + "-" + strVal.Substring(10, 1)
                Case "PIS2"
                    strResp = strVal.Substring(0, 3) + "." + strVal.Substring(3, 5) + "." + strVal.Substring(8, 2) + "-"
                Case "CNPJ"
                    strResp = strVal.Substring(0, 2) + "." + strVal.Substring(2, 3) + "." + strVal.Substring(5, 3) + "/" + strVal.Substring(8, 4) + "-" + strVal.Substring(12, 2)
            End Select
        End If
        subFinStringFrom = strResp
    End Function

    ''''''' subFinStringTo
    ''''''' Formatação de PIS ou CNPJ
    Public Function subFinStringTo(ByVal strVal As String, ByVal strTipo As String) As String
        Dim strResp As String
        ' Punctuation is stripped only when the digit count fits the type: 11 for PIS, 14 for
        ' CNPJ. Otherwise, and for any other type, the original text is returned as it is.
        Select Case strTipo
            Case "PIS"
                strResp = SoNumeros(strVal)
                If strResp.Length = 11 Then
                    subFinStringTo = strResp
                Else
                    subFinStringTo = strVal
                End If
            Case "CNPJ"
                strResp = SoNumeros(strVal)
                If strResp.Length = 14 Then
                    subFinStringTo = strResp
                Else
                    subFinStringTo = strVal
                End If
            Case Else
                subFinStringTo = strVal
        End Select
    End Function

    ''''''' subRestoModulo
    ''''''' Retorna módulo 11 de uma string
    Public Function subRestoModulo(ByVal dblVal As Double, ByVal dblMod As Double) As Integer
        ' Mod on Double keeps the remainder exact for whole sums, and CInt hands it back as an
        ' Integer, so 214 Mod 11 gives 5.
        subRestoModulo = CInt(dblVal Mod dblMod)
    End Function

    ''' ROTINAS DE STRING
    ''''''' subStrLeft
    ''''''' Retorna substring do caracter inicial
    Public Function subStrLeft(ByVal strText As String, ByVal lngLen As Int16) As String
        ' lngLen must not exceed the text length, because Substring fails past the end;
        ' subStrRight clamps instead.
        subStrLeft = strText.Substring(0, lngLen)
    End Function


    ''''''' subStrPad
    ''''''' Complementa uma string a caracter de acordo com o tamanho passado
    Public Function subStrPad(ByVal strText As String, ByVal lngLen As Int16, ByVal strPad As String) As String
        Dim strFin As String = ""
        Dim strAtu As String
        Dim lngAtu As Int16
        strAtu = Trim(strPad)
        ' Builds lngLen copies of the trimmed pad, puts them in front and keeps the rightmost
        ' lngLen characters, so ("42", 5, "0") gives "00042". Longer text loses its left side, so
        ' ("123456", 3) gives "456". A blank pad trims to nothing, so short text stays short.
        For lngAtu = 1 To lngLen
            strFin = strFin + strAtu
        Next
        subStrPad = subStrRight(strFin + Trim(strText), lngLen)
    End Function

    ''''''' subStrRight
    ''''''' Retorna substring do último caracter
    Public Function subStrRight(ByVal strText As String, ByVal lngLen As Int16) As String
        Dim lngSize As Int16 = strText.Length
        ' Clamping to the text length returns the whole string when lngLen is larger, so ("ab", 5)
        ' gives "ab".
        lngLen = Math.Min(lngSize, lngLen)
        subStrRight = strText.Substring(lngSize - lngLen, lngLen)
    End Function

    ''''''' subStrToLong
    ''''''' Conversão de String para Long
    Public Function subStrToLong(ByVal strText As String) As Int64
        ' CLng parses under the current culture and throws on text that is not numeric.
        subStrToLong = CLng(strText)
    End Function





    ''' <summary>
    ''' Company registration record. Carrega_Empresa fills FichaEmpresa from the FICHACADASTRAL row,
    ''' and the main form reads Nome, CNPJ and Chave from it. CNPJ and DDD are stored already
    ''' formatted for display.
    ''' </summary>
    Public Structure Ficha
        Public CNPJ As String
        Public Nome As String
        Public Endereco As String
        Public Numero As String
        Public Complemento As String
        Public Bairro As String
        Public Cidade As String
        Public Estado As String
        Public Cep As String
        Public DDD As String
        Public Telefone As String
        Public Contato As String
        Public Inscricao As String
        Public Chave As String
        Public EMail As String
        Public Site As String
    End Structure

#Region " DADOS DO BANCO "

    ''' <summary>
    ''' Defaults for the Firebird server. The main form overwrites them from its config file or the
    ''' configuration dialog before building strConexao.
    ''' </summary>
    Public Data_Source As String = "127.0.0.1"
    Public UID As String = "SYSDBA"
    Public PWD As String = "masterkey"
    Public PORTA As String = "3050"
    Public CAMINHOBANCO As String = ""

    Public FichaEmpresa As Ficha

    ''' <summary>
    ''' Firebird connection string built by the main form. Every read helper in this module opens
    ''' its connections from it.
    ''' </summary>
    Public strConexao As String
    Public strOLEDB As String


    ''' <summary>
    ''' Starts as True and turns False only when the main form finds that FichaEmpresa.Chave matches
    ''' the key it computes.
    ''' </summary>
    Public Demonstracao As Boolean = True

#End Region

#Region " FUNÇÕES DE CONEXÃO "

    ''' <summary>
    ''' Clones the thread culture, because the current one can be read-only, then forces
    ''' day/month/year short dates on this thread only. Number formats keep the culture's settings.
    ''' </summary>
    Public Sub AjustaDataAbreviada()
        Dim c As System.Globalization.CultureInfo
        c = System.Threading.Thread.CurrentThread.CurrentCulture.Clone
        c.DateTimeFormat.ShortDatePattern = "dd/MM/yyyy"
        c.DateTimeFormat.DateSeparator = "/"
        System.Threading.Thread.CurrentThread.CurrentCulture = c
    End Sub


    ''' <summary>
    ''' Opens and closes a throwaway connection from strConexao only to see whether it succeeds. On
    ''' failure the error is shown in a message box and False is returned.
    ''' </summary>
    Public Function Testa_Conexao() As Boolean
        Dim Db As FirebirdSql.Data.FirebirdClient.FbConnection
        Dim Ret As Boolean = False
        Try
            Db = New FirebirdSql.Data.FirebirdClient.FbConnection(ModBranoLio.strConexao)
            Db.Open()
            Ret = True
            Db.Close()
        Catch ex As Exception
            MsgBox("Falha na conexão com o banco de dados!" & vbNewLine & ex.Message)
        Finally
            Db = Nothing
        End Try
        Return Ret
    End Function


    ''' <summary>
    ''' Guarantees a trailing backslash so callers can append a file name directly.
    ''' </summary>
    Public Function AppPath() As String
        Dim Ret As String
        Ret = Application.StartupPath
        If Ret.EndsWith("\") = False Then
            Ret = Ret & "\"
        End If
        Return Ret
    End Function

#End Region

#Region " FUNÇÕES DE INFORMAÇÃO "

    Public Sub Carrega_Empresa()
        Dim Cn As FirebirdSql.Data.FirebirdClient.FbConnection
        Dim Dr As FirebirdSql.Data.FirebirdClient.FbDataReader
        ' Ler_Registro opens Cn and leaves Dr on the first row. When the table is empty or the
        ' read fails, placeholder demo data is used instead.
        If Ler_Registro("Select * from FICHACADASTRAL", Cn, Dr) = False Then
            FichaEmpresa.CNPJ = "00.000.000/0000-00"
            FichaEmpresa.Nome = "DEMONSTRAÇÃO DO SISTEMA"
            FichaEmpresa.Endereco = "Rua Demonstração"
            FichaEmpresa.Numero = "1"
            FichaEmpresa.Complemento = ""
            FichaEmpresa.Bairro = "Centro"
            FichaEmpresa.Cidade = "São Paulo"
            FichaEmpresa.Estado = "SP"
            FichaEmpresa.Cep = "01000-000"
            FichaEmpresa.DDD = "11"
            FichaEmpresa.Telefone = "9999-0000"
            FichaEmpresa.Contato = "Idem"
            FichaEmpresa.Inscricao = "Isento"
            FichaEmpresa.Site = "http://www.seusite.com.br"
            FichaEmpresa.EMail = "seuemail@seudominio.com.br"
            FichaEmpresa.Chave = "9999-9991"
        Else
            ' The stored CNPJ is reduced to digits and laid out by FormataDocumento; the area code
            ' is wrapped in parentheses.
            FichaEmpresa.CNPJ = FormataDocumento(SoNumeros(Dr("CNPJ").ToString))
            FichaEmpresa.Nome = Dr("NOME").ToString
            FichaEmpresa.Endereco = Dr("ENDERECO").ToString
            FichaEmpresa.Numero = Dr("NUMERO").ToString
            FichaEmpresa.Complemento = Dr("COMPLEMENTO").ToString
            FichaEmpresa.Bairro = Dr("BAIRRO").ToString
            FichaEmpresa.Cidade = Dr("CIDADE").ToString
            FichaEmpresa.Estado = Dr("ESTADO").ToString
            FichaEmpresa.Cep = Dr("CEP").ToString
            FichaEmpresa.DDD = "(" & SoNumeros(Dr("DDD").ToString) & ")"
            FichaEmpresa.Telefone = Dr("TELEFONE").ToString
            FichaEmpresa.Contato = Dr("CONTATO").ToString
            FichaEmpresa.Inscricao = Dr("INSCRICAO").ToString
            FichaEmpresa.Site = Dr("SITE").ToString
            FichaEmpresa.EMail = Dr("EMAIL").ToString
            FichaEmpresa.Chave = Dr("CHAVE").ToString
        End If
        ' Dr stays Nothing when the connection could not open, hence the check. Cn is always
        ' created inside Ler_Registro, so it is set by this point.
        If Dr IsNot Nothing Then Dr.Close()
        Dr = Nothing
        Cn.Close()
        Cn = Nothing
    End Sub

#End Region

#Region " FUNÇÕES DE GRAVAÇÃO "

#End Region

#Region " FUNÇÕES DE LEITURA "

    ''' <summary>
    ''' Runs SQL and positions Dr on the first row, returning True only when that row exists. Cn and
    ''' Dr are ByRef, and the caller must close both afterwards, even when False is returned. Errors
    ''' appear in a message box and give False.
    ''' </summary>
    Public Function Ler_Registro(ByVal SQL As String, ByRef Cn As FirebirdSql.Data.FirebirdClient.FbConnection, ByRef Dr As FirebirdSql.Data.FirebirdClient.FbDataReader) As Boolean
        If Cn Is Nothing Then Cn = New FirebirdSql.Data.FirebirdClient.FbConnection(strConexao)
        ' A closed connection passed in is replaced, not reopened, so the caller's variable ends
        ' up pointing at the new one.
        If Cn.State = ConnectionState.Closed Then
            Try
                Cn = New FirebirdSql.Data.FirebirdClient.FbConnection(strConexao)
                Cn.Open()
            Catch ex As Exception
                MsgBox("Falha na conexão com o banco de dados!" & vbNewLine & ex.Message)
                Return False
            End Try
        End If
        Try
            Dim myCmd As New FirebirdSql.Data.FirebirdClient.FbCommand(SQL, Cn)
            Dr = myCmd.ExecuteReader
            If Dr.Read Then
                Ler_Registro = True
            Else
                Ler_Registro = False
            End If
            myCmd = Nothing
        Catch ex As Exception
            MsgBox("Falha na leitura!" & vbNewLine & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Same steps as Ler_Registro, but failures return False with no message box, so callers can
    ''' probe without interrupting the user.
    ''' </summary>
    Public Function Ler_RegistroSilent(ByVal SQL As String, ByRef Cn As FirebirdSql.Data.FirebirdClient.FbConnection, ByRef Dr As FirebirdSql.Data.FirebirdClient.FbDataReader) As Boolean
        If Cn Is Nothing Then Cn = New FirebirdSql.Data.FirebirdClient.FbConnection(strConexao)
        If Cn.State = ConnectionState.Closed Then
            Try
                Cn = New FirebirdSql.Data.FirebirdClient.FbConnection(strConexao)
                Cn.Open()
            Catch ex As Exception
                Return False
            End Try
        End If
        Try
            Dim myCmd As New FirebirdSql.Data.FirebirdClient.FbCommand(SQL, Cn)
            Dr = myCmd.ExecuteReader
            If Dr.Read Then
                Ler_RegistroSilent = True
            Else
                Ler_RegistroSilent = False
            End If
            myCmd = Nothing
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Like Ler_Registro, but it tests HasRows without reading. Dr is left before the first row, so
    ''' the caller must call Read to reach it.
    ''' </summary>
    Public Function EfetuaConsulta(ByVal SQL As String, ByRef Cn As FirebirdSql.Data.FirebirdClient.FbConnection, ByRef Dr As FirebirdSql.Data.FirebirdClient.FbDataReader) As Boolean
        If Cn Is Nothing Then Cn = New FirebirdSql.Data.FirebirdClient.FbConnection(strConexao)
        If Cn.State = ConnectionState.Closed Then
            Try
                Cn = New FirebirdSql.Data.FirebirdClient.FbConnection(strConexao)
                Cn.Open()
            Catch ex As Exception
                MsgBox("Falha na conexão com o banco de dados!" & vbNewLine & ex.Message)
                Return False
            End Try
        End If
        Try
            Dim myCmd As New FirebirdSql.Data.FirebirdClient.FbCommand(SQL, Cn)
            Dr = myCmd.ExecuteReader
            If Dr.HasRows Then
                EfetuaConsulta = True
            Else
                EfetuaConsulta = False
            End If
            myCmd = Nothing
        Catch ex As Exception
            MsgBox("Falha na leitura!" & vbNewLine & ex.Message)
            Return False
        End Try
    End Function

#End Region

#Region " FUNÇÕES DE DATASET "

    ''' <summary>
    ''' Module-wide adapter, replaced on each Carrega_DataSet call and disposed in its Finally
    ''' block.
    ''' </summary>
    Private Da As New FirebirdSql.Data.FirebirdClient.FbDataAdapter
    Public Function Carrega_DataSet(ByVal SQL As String, ByRef Cn As FirebirdSql.Data.FirebirdClient.FbConnection, ByRef Ds As DataSet, ByVal NomeTabela As String) As Boolean
        If Cn Is Nothing Then Cn = New FirebirdSql.Data.FirebirdClient.FbConnection(strConexao)
        If Cn.State = ConnectionState.Closed Then
            Try
                Cn = New FirebirdSql.Data.FirebirdClient.FbConnection(strConexao)
                Cn.Open()
            Catch ex As Exception
                MsgBox("Falha na conexão com o banco de dados!" & vbNewLine & ex.Message)
                Return False
            End Try
        End If
        Try
            ' Clearing an existing table first makes Fill replace its rows; without it, a second
            ' load would append to them. Ds itself must not be Nothing.
            If Ds.Tables(NomeTabela) Is Nothing = False Then
                Ds.Tables(NomeTabela).Clear()
            End If
            Da = New FirebirdSql.Data.FirebirdClient.FbDataAdapter(SQL, Cn)
            Da.Fill(Ds, NomeTabela)
            ' True means at least one row arrived. An empty result still leaves an empty table in
            ' Ds.
            If Ds.Tables(NomeTabela).Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MsgBox("Falha na leitura!" & vbNewLine & ex.Message)
            Return False
        Finally
            Da.Dispose()
        End Try
    End Function

#End Region

#Region " OUTRAS FUNÇÕES "

    ''' <summary>
    ''' Converts a number written with dot thousands and comma decimals into SQL form, so "1.234,56"
    ''' becomes "1234.56". Input must use the comma as its decimal mark, because every dot is
    ''' removed.
    ''' </summary>
    Public Function ValorSQL(ByVal Valor As String) As String
        Dim Ret As String
        Ret = Replace(Valor, ".", "")
        Ret = Replace(Ret, ",", ".")
        Return Ret
    End Function


    ''' <summary>
    ''' Entry point: runs the message loop on the default frmMenu instance, so closing that form
    ''' ends the program.
    ''' </summary>
    Public Sub main()
        Application.Run(frmMenu)
    End Sub

    Public Function WLeft(ByVal Variavel, ByVal Tamanho) As String
        Return Left(Variavel, Tamanho)
    End Function

    ''' <summary>
    ''' Expects dd/MM/yyyy text, the short date pattern set by AjustaDataAbreviada. It reorders the
    ''' parts by position into a quoted 'yyyy/MM/dd' literal.
    ''' </summary>
    Public Function DataSQL(ByVal Data As String) As String
        Dim sSQL As String
        sSQL = Right(Data, 4) & "/" & Mid(Data, 4, 2) & "/" & Left(Data, 2)
        sSQL = "'" & sSQL & "'"
        Return sSQL
    End Function

    ''' <summary>
    ''' Keeps each character that IsNumeric accepts on its own and drops punctuation and spaces.
    ''' Empty input gives an empty string.
    ''' </summary>
    Public Function SoNumeros(ByVal Variavel As String) As String
        Dim Caracter As String, i As Integer, StrNumero As String
        StrNumero = ""
        For i = 1 To Len(Variavel)
            Caracter = Mid(Variavel, i, 1)
            If IsNumeric(Caracter) Then StrNumero = StrNumero & Caracter
        Next
        SoNumeros = StrNumero
    End Function

    Public Function FormataDocumento(ByVal Documento As String) As String
        Dim TipoInscricao As String
        Dim SaidaCpfCnpj As String
        Dim Inscricao As String
        Inscricao = SoNumeros(Documento)
        If Trim(Inscricao) = "" Then
            FormataDocumento = ""
            Exit Function
        End If
        ' Exactly 14 digits get the company layout; any other count gets the personal one. So
        ' "12345678000195" gives "12-345-678/0001-95", and "12345678901" gives "123-456-789/01".
        If Len(Inscricao) = 14 Then
            TipoInscricao = "J"
        Else
            TipoInscricao = "F"
        End If
        ' De acordo com tipo da inscrição, formata
        If UCase(TipoInscricao) = "J" Then  ' Pessoa juridica
            SaidaCpfCnpj = Left(Inscricao, 2) & "-" & Mid(Inscricao, 3, 3) & "-" & Mid(Inscricao, 6, 3) & "/" & Mid(Inscricao, 9, 4) & "-" & Right(Inscricao, 2)
        Else
            ' pessoa fisica
            SaidaCpfCnpj = Left(Inscricao, 3) & "-" & Mid(Inscricao, 4, 3) & "-" & Mid(Inscricao, 7, 3) & "/" & Right(Inscricao, 2)
        End If
        FormataDocumento = SaidaCpfCnpj
    End Function

    ''' <summary>
    ''' Checks the two CNPJ check digits. Digits are taken from any punctuated text into a 1-based
    ''' array, with index 0 unused. More than 14 digits returns False at once; fewer leave the
    ''' remaining slots at zero, and the check runs on that.
    ''' </summary>
    Public Function TestaCGC(ByVal CGC As String) As Boolean
        Dim X As Integer
        Dim Pos As Integer
        Dim CgcArray(14) As Integer
        Dim dig1 As Integer
        Dim dig2 As Integer
        Dim Soma As Integer
        For X = 1 To 14
            CgcArray(X) = 0
        Next X
        Pos = 0
        For X = 1 To Len(CGC)
            If IsNumeric(Mid(CGC, X, 1)) Then
                Pos = Pos + 1
                If Pos > 14 Then
                    TestaCGC = False
                    Exit Function
                End If
                CgcArray(Pos) = Mid(CGC, X, 1)
            End If
        Next X

        Soma = 0
        ' Weights run from 2 to 9 starting at the rightmost of the first 12 digits, then restart
        ' at 2. A result of 10 or 11 becomes 0. The second pass includes the first check digit,
        ' with every weight moved up by one place.
        Soma = Soma + CgcArray(12) * 2
        Soma = Soma + CgcArray(11) * 3
        Soma = Soma + CgcArray(10) * 4
        Soma = Soma + CgcArray(9) * 5
        Soma = Soma + CgcArray(8) * 6
        Soma = Soma + CgcArray(7) * 7
        Soma = Soma + CgcArray(6) * 8
        Soma = Soma + CgcArray(5) * 9
        Soma = Soma + CgcArray(4) * 2
        Soma = Soma + CgcArray(3) * 3
        Soma = Soma + CgcArray(2) * 4
        Soma = Soma + CgcArray(1) * 5

        dig1 = 11 - (Soma Mod 11)
        If dig1 > 9 Then dig1 = 0

        If dig1 <> CgcArray(13) Then
            TestaCGC = False
            Exit Function
        End If

        Soma = 0
        Soma = Soma + CgcArray(13) * 2
        Soma = Soma + CgcArray(12) * 3
        Soma = Soma + CgcArray(11) * 4
        Soma = Soma + CgcArray(10) * 5
        Soma = Soma + CgcArray(9) * 6
        Soma = Soma + CgcArray(8) * 7
        Soma = Soma + CgcArray(7) * 8
        Soma = Soma + CgcArray(6) * 9
        Soma = Soma + CgcArray(5) * 2
        Soma = Soma + CgcArray(4) * 3
        Soma = Soma + CgcArray(3) * 4
        Soma = Soma + CgcArray(2) * 5
        Soma = Soma + CgcArray(1) * 6

        dig2 = 11 - (Soma Mod 11)
        If dig2 > 9 Then dig2 = 0

        If dig2 <> CgcArray(14) Then
            TestaCGC = False
            Exit Function
        End If
        TestaCGC = True
    End Function


    Public Function TestaCPF(ByVal CPF As String) As Boolean
        Dim X As Integer
        Dim CpfArray(11) As Integer
        Dim dig1 As Integer
        Dim dig2 As Integer
        Dim Soma As Integer
        Dim Pos As Integer
        For X = 1 To 11
            CpfArray(X) = 0
        Next
        Pos = 0
        For X = 1 To Len(CPF)
            If IsNumeric(Mid(CPF, X, 1)) Then
                Pos = Pos + 1
                If Pos > 11 Then
                    TestaCPF = False
                    Exit Function
                End If
                CpfArray(Pos) = Mid(CPF, X, 1)
            End If
        Next X
        ' Same scheme for an 11-digit CPF. The first check digit uses weights 10 down to 2 over
        ' nine digits; the second uses 11 down to 2 over ten digits. More than 11 digits fails at
        ' once.
        Soma = 0
        Soma = Soma + CpfArray(9) * 2
        Soma = Soma + CpfArray(8) * 3
        Soma = Soma + CpfArray(7) * 4
        Soma = Soma + CpfArray(6) * 5
        Soma = Soma + CpfArray(5) * 6
        Soma = Soma + CpfArray(4) * 7
        Soma = Soma + CpfArray(3) * 8
        Soma = Soma + CpfArray(2) * 9
        Soma = Soma + CpfArray(1) * 10
        dig1 = 11 - (Soma Mod 11)
        If dig1 > 9 Then dig1 = 0
        If dig1 <> CpfArray(10) Then
            TestaCPF = False
            Exit Function
        End If
        Soma = 0
        Soma = Soma + CpfArray(10) * 2
        Soma = Soma + CpfArray(9) * 3
        Soma = Soma + CpfArray(8) * 4
        Soma = Soma + CpfArray(7) * 5
        Soma = Soma + CpfArray(6) * 6
        Soma = Soma + CpfArray(5) * 7
        Soma = Soma + CpfArray(4) * 8
        Soma = Soma + CpfArray(3) * 9
        Soma = Soma + CpfArray(2) * 10
        Soma = Soma + CpfArray(1) * 11
        dig2 = 11 - (Soma Mod 11)
        If dig2 > 9 Then dig2 = 0
        If dig2 <> CpfArray(11) Then
            TestaCPF = False
            Exit Function
        End If
        TestaCPF = True
    End Function

#End Region

End Module
