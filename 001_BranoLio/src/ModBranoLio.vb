Imports System.IO
Imports System.Text
Imports System.Math
Module ModBranoLio
    Public Demonstracao As Boolean
    Public Data_Source As String
    Public PORTA As String
    Public UID As String
    Public PWD As String
    Public CAMINHOBANCO As String
    Public CAMINHOBACKUP As String
    Public PASTABANKS As String
    Public CamRestaurar As String
    ' STRING DE CONEXAO COM O SERVIDOR, DADOS DA CONEXAO ACOPLADO
    Public strConexao As String
    ' Gerar arquivo Cadastro
    Public FichaEmpresa As StructEmpresa
    ''' <summary>
    ''' Fills FichaEmpresa from the EMPRESA query. If the read fails, demo values are used. The demo
    ''' key's first part is odd, and Monta_Chave always builds an even first part, so the demo key
    ''' never matches and demo mode stays on.
    ''' </summary>
    Public Sub Carrega_Empresa()
        Dim cn As New FirebirdSql.Data.FirebirdClient.FbConnection
        Dim dtr As FirebirdSql.Data.FirebirdClient.FbDataReader
        Dim resp As Boolean
        FichaEmpresa = New StructEmpresa
        resp = Ler_RegistroSilent("Select * From EMPRESA", cn, dtr)
        If resp = True Then
            FichaEmpresa.Nome = dtr.Item("NOME")
            FichaEmpresa.Cidade = dtr.Item("CIDADE")
            FichaEmpresa.CNPJ = dtr.Item("CNPJ")
            FichaEmpresa.Chave = dtr.Item("CHAVE")
        Else
            FichaEmpresa.Nome = "DEMONSTRAÇÃO DO SISTEMA"
            FichaEmpresa.Cidade = "DEMONSTRAÇÃO"
            FichaEmpresa.CNPJ = "00000000000000"
            FichaEmpresa.Chave = "99991-99990"
        End If
        ' Reached on both paths, so the connection is closed whether or not a row was read.
        cn.Close()

    End Sub
    '''''' ROTINAS MATEMÁTICAS

    ''''''' Gerador de Números Randômicos

    Public Function subRandom(Optional where_to_start As Integer = 1, Optional upto As Integer = 999) As Integer
        ' Randomize reseeds from the timer on every call, so calls close together can return the
        ' same value.
        Randomize()
        ' CInt rounds half to even. With the defaults, Rnd() = 0.5 gives CInt(500.5) = 500.
        subRandom = CInt(where_to_start + (upto - where_to_start + 1) * Rnd())
    End Function
    ''' <summary>
    ''' Turns the assembly CodeBase URI into a Windows folder path that ends in a backslash. Callers
    ''' append file names directly to it.
    ''' </summary>
    Public Function AppPath() As String

        'Retorna o diretório do executável.

        AppPath = System.Reflection.Assembly.GetExecutingAssembly.GetName.CodeBase

        AppPath = System.Text.RegularExpressions.Regex.Replace(AppPath, "file:///", String.Empty)

        ' Removes the run of letters before "exe", e.g. "C:/Apps/BranoLio.exe" becomes "C:/Apps/".
        AppPath = System.Text.RegularExpressions.Regex.Replace(AppPath, "[a-zA-Z]+.exe", String.Empty)

        ' "C:/Apps/" becomes "C:\Apps\".
        AppPath = System.Text.RegularExpressions.Regex.Replace(AppPath, "/", "\")

    End Function

    ''''''' subChrTran
    ''''''' Substitui caracter por caracter
    Public Function subChrTran(ByVal vlrText As String, ByVal chrDe As String, ByVal chrPara As String) As String
        Dim lenText As Integer
        Dim resChar As Integer = 1

        ' Empty text, and Nothing, are returned unchanged without entering the loop.
        If Not vlrText = "" Then
            ' Repeats while a pass shortens the text, so removals cascade. Replacing "--" with "-"
            ' turns "----" into "--", then "-", then stops. A replacement of the same length as
            ' chrDe runs one pass.
            While resChar <> 0
                lenText = vlrText.Length
                vlrText = vlrText.Replace(chrDe, chrPara)
                resChar = lenText - vlrText.Length
            End While
        End If
        subChrTran = vlrText
    End Function
    ''''''' subValidaCNPJ
    ''''''' Checa dígitos veridificadores do CNPJ
    Public Function subValidaCNPJ(ByVal CNPJ As String) As Boolean
        ' The length check uses the digits only, but the loops below index CNPJ itself.
        Dim aCNPJ As String = SoNumeros(CNPJ)
        Dim lenCNPJ As Byte = aCNPJ.Length
        Dim bytDV1, bytDV2 As Int16
        Dim bytSoma As Integer
        Dim blnResp As Boolean
        Dim chrAtu As String
        Dim bytAtu, bytMult As Int16
        ' Check-digit weights: 5..2 then 9..2 for the first digit, and 6..2 then 9..2 for the
        ' second.
        Dim aDV1() As String = New String(11) {"5", "4", "3", "2", "9", "8", "7", "6", "5", "4", "3", "2"}
        Dim aDV2() As String = New String(12) {"6", "5", "4", "3", "2", "9", "8", "7", "6", "5", "4", "3", "2"}

        ' Any digit count other than 14 fails without computing.
        If lenCNPJ <> 14 Then
            CNPJ = ""
            blnResp = False
        Else
            'DV1
            While bytAtu < 12
                chrAtu = CNPJ.Substring(bytAtu, 1)
                bytMult = aDV1.GetValue(bytAtu)
                ' The one-character string is converted to its digit value by late binding before
                ' the multiply.
                bytSoma += chrAtu * bytMult
                bytAtu += 1
            End While
            ' Example "11222333000181": the first sum is 102, 102 mod 11 = 3, 11 - 3 = 8. The
            ' second sum is 120, remainder 10, digit 1, so "81" is valid.
            bytDV1 = 11 - subRestoModulo(bytSoma, 11)
            ' Remainders 0 and 1 give 11 and 10, and both map to 0.
            If bytDV1 >= 10 Then
                bytDV1 = 0
            End If
            '
            'DV2
            bytAtu = 0
            bytSoma = 0
            While bytAtu < 13
                chrAtu = CNPJ.Substring(bytAtu, 1)
                bytMult = aDV2.GetValue(bytAtu)
                bytSoma += chrAtu * bytMult
                bytAtu += 1
            End While
            bytDV2 = 11 - subRestoModulo(bytSoma, 11)
            If bytDV2 >= 10 Then
                bytDV2 = 0
            End If
            '
            blnResp = CInt(CNPJ.Substring(lenCNPJ - 2, 2)) = bytDV1 * 10 + bytDV2
        End If
        subValidaCNPJ = blnResp
    End Function

    ''''''' subSoNumeros
    ''''''' Função para retornar alfanumerico sem traços
    Public Function SoNumeros(ByVal aText As String) As String
        Dim aResp As String = ""
        Dim aSubs As String = "0123456789"
        Dim aUpper As String = aText.ToUpper
        Dim byAt As Byte = 1
        While byAt <= aText.Length
            Dim chrAtu As String = aText.Substring(byAt - 1, 1)
            If aSubs.IndexOf(chrAtu) >= 0 Then
                aResp += chrAtu
            End If
            byAt += 1
        End While
        SoNumeros = aResp
    End Function

    ''''''' subFinNumero
    ''''''' Conversão de numérico para string
    Public Function subFinNumero(ByVal strValor As String) As Decimal
        If CDec(strValor) < 0 Then
            subFinNumero = "(" + String.Format("R$ {0:#,##0.00}", Math.Abs(CDec(strValor))) + ")"
        Else
            subFinNumero = String.Format("R$ {0:#,##0.00}", Math.Abs(CDec(strValor)))
        End If
    End Function

    ''''''' subFinNumberFrom
    ''''''' Conversão de numérico para string
    Public Function subFinNumberFrom(ByVal lngVal As Int64) As Decimal
        Dim bytST As Int16 = 23
        If lngVal < 0 Then
            subFinNumberFrom = "(" + String.Format("R$ {0:#.##0,00}", Math.Abs(lngVal) / 100) + ")"
        Else
            subFinNumberFrom = String.Format("R$ {0:#.##0,00}", lngVal / 100)
        End If
    End Function
    ''''''' subFinNumberTo
    ''''''' Conversão de string para numerico
    Public Function subFinNumberTo(ByVal strText As String) As Decimal
        Dim strVal As String = strText
        Dim blnNegative As Boolean = False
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
        Dim lngTipo As Int16 = 0
        Dim strVal As String = ""
        Dim lngTam As Byte
        Dim lngPos As Int16
        Dim lngResto As Int16
        Dim lngTempo As Int16
        Dim iPos As Int32
        Dim limite As Int16
        Dim nTot As Int16
        If lngVal >= 100 Then
            strExtenso = " REAIS"
        Else
            strExtenso = " REAL"
        End If
        lngTam = 18
        ' Left-padded to 18 digits so the rightmost three-digit slice always exists, e.g. 1234
        ' becomes "000000000000001234".
        strVal = SoNumeros(lngVal.ToString).PadLeft(18, "0")
        For limite = 1 To 6
            For iPos = 1 To 65535
                nTot = Microsoft.VisualBasic.Val(strVal.Substring(lngTam - 3, 3))
                If nTot < 0 Then
                    nTot = 0 - nTot
                End If
                If nTot <> 0 Then
                    Dim nTamTot As Int16 = nTot.ToString.Length
                    If Not nTamTot = 3 Then
                        nTot = Mid$(strVal.PadLeft(18, "0"), lngTam - 2 + nTamTot, 3 - nTamTot)
                    End If
                    Select Case limite
                        Case 1
                            strExtenso = UCase(subExtensoTrinca(nTot)) + strExtenso
                        Case 2
                            strExtenso = UCase(subExtensoTrinca(nTot)) + " MILHA" + IIf(nTot > 1, "ES", "O") + strExtenso
                        Case 3
                            strExtenso = UCase(subExtensoTrinca(nTot)) + " MILHE" + IIf(nTot > 1, "S", "") + strExtenso
                        Case 4
                            strExtenso = UCase(subExtensoTrinca(nTot)) + " BILHE" + IIf(nTot > 1, "S", "O") + strExtenso
                        Case 5
                            strExtenso = UCase(subExtensoTrinca(nTot)) + " TRILHE" + IIf(nTot > 1, "S", "O") + strExtenso
                        Case 6
                            strExtenso = UCase(subExtensoTrinca(nTot)) + " QUATRILHE" + IIf(nTot > 1, "S", "O") + strExtenso
                    End Select
                    Exit For
                Else
                    lngTam = lngTam - 3
                    If lngTam <= 4 Then
                        Exit For
                    End If
                End If
            Next
        Next
        ' A zero input walks every group down to lngTam 3, so "ZERO" is prefixed.
        If lngTam <= 4 Then
            strExtenso = "ZERO" + strExtenso
        End If

        subFinNumberFromExt = strExtenso
    End Function


    ''''''' subExtensoTrinca
    ''''''' Conversão de numérico para string
    Public Function subExtensoTrinca(ByVal strVal As String) As String
        Dim strExtenso As String = ""
        Dim lngTipo As Int16 = 0
        Dim lngTam As Integer
        Dim lngPos As Integer
        Dim lngResto As Integer
        Dim lngTempo As Integer
        lngTam = strVal.Length
        ' lngResto accumulates right to left. For "23" it holds 3, then 23.
        For lngPos = 1 To lngTam

            Select Case lngPos
                Case 1
                    lngResto = CInt(Mid$(strVal, lngTam, 1))
                Case 2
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
                        ' A teen replaces the unit word already built, e.g. "15" turns "CINCO "
                        ' into "QUINZE ".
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
                            ' TRES ".
                            Select Case CInt(Mid$(strVal, lngTam - 1, 1))
                                Case 2
                                    strExtenso = "VINTE E " + strExtenso
                                Case 3
                                    strExtenso = "TRINTA E " + strExtenso
                                Case 4
                                    strExtenso = "QUARENTA E " + strExtenso
                                Case 5
                                    strExtenso = "CINQUENTA E " + strExtenso
                                Case 6
                                    strExtenso = "SESSENTA E " + strExtenso
                                Case 7
                                    strExtenso = "SETENTA E " + strExtenso
                                Case 8
                                    strExtenso = "OITENTA E " + strExtenso
                                Case 9
                                    strExtenso = "NOVENTA E " + strExtenso
                            End Select
                    End Select
                Case 3
                    Select Case lngResto
                        Case 1
                            strExtenso = "CEM "
                        Case 2
                            strExtenso = "DUZENTOS E "
                        Case 3
                            strExtenso = "TREZENTOS E "
                        Case 4
                            strExtenso = "QUATROCENTOS E "
                        Case 5
                            strExtenso = "QUINHENTOS E "
                        Case 6
                            strExtenso = "SEISCENTOS E "
                        Case 7
                            strExtenso = "SETECENTOS E "
                        Case 8
                            strExtenso = "OITOCENTOS E "
                        Case 9
                            strExtenso = "NOVECENTOS E "
                    End Select
            End Select
        Next
        subExtensoTrinca = strExtenso
    End Function

    ''''''' subFinStringFrom
    ''''''' Foramatação de PIS ou CNPJ
    Public Function subFinStringFrom(ByVal strVal As String, ByVal strTipo As String) As String
        Dim strResp As String
        strResp = strVal
        If strVal <> "" And strVal.Length <> 0 Then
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
    ''''''' Foramatação de PIS ou CNPJ
    Public Function subFinStringTo(ByVal strVal As String, ByVal strTipo As String) As String
        Dim strResp As String
        Select Case strTipo
            Case "PIS"
                strResp = SoNumeros(strVal)
                If strResp.Length = 11 Then
                    subFinStringTo = ""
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
        End Select
        subFinStringTo = strResp
    End Function

    ''''''' subRestoModulo
    ''''''' Retorna módulo 11 de uma string
    Public Function subRestoModulo(ByVal dblVal As Double, ByVal dblMod As Double) As Integer
        subRestoModulo = CInt(dblVal Mod dblMod)
    End Function

    ''' ROTINAS DE STRING
    ''''''' subStrLeft
    ''''''' Retorna substring do caracter inicial
    Public Function subStrLeft(ByVal strText As String, ByVal lngLen As Int16) As String
        subStrLeft = strText.Substring(0, lngLen - 1)
    End Function


    ''''''' subStrPad
    ''''''' Complementa uma string a caracter de acordo com o tamanho passado
    Public Function subStrPad(ByVal strText As String, ByVal lngLen As Int16, ByVal strPad As String) As String
        Dim strFin As String = ""
        Dim strAtu As String
        Dim lngAtu As Int16
        strAtu = Trim(CStr(strPad))
        For lngAtu = 1 To lngLen
            strFin = strFin + strAtu
        Next
        subStrPad = subStrRight(strFin + Trim(strText), lngLen)
    End Function

    ''''''' subStrRight
    ''''''' Retorna substring do último caracter
    Public Function subStrRight(ByVal strText As String, ByVal lngLen As Int16) As String
        Dim lngSize As Int16 = strText.Length
        ' Clamped, so text shorter than lngLen is returned whole.
        lngLen = Math.Min(lngSize, lngLen)
        subStrRight = strText.Substring(lngSize - lngLen, lngLen)
    End Function

    ''''''' subStrToLong
    ''''''' Conversão de String para Long
    Public Function subStrToLong(ByVal strText As String) As Int64
        subStrToLong = CLng(strText)
    End Function

    ''''''' AjustaDataAbreviada(ByVal strIdioma As String)
    ''''''' ACERTA DATAS DO SISTEMA PARA 2 DÍGITOS DO ANO PARA SQL
    ''''''' BUG PARA CONVERSÃO DE ANO 2029 PARA 2030 ENCONTRADO
    ''''''' USAR SEMPRE 2 DIGITOS PARA ANO DAQUI PARA FRENTE
    ''''''' CORRIGE PARA IDIOMA 1 | Brasil e 2 | Portugal
    Public Sub AjustaDataAbreviada()
        Dim sFO As System.Globalization.DateTimeFormatInfo
        Dim objCulture As System.Globalization.CultureInfo
        Dim appCulture As System.Globalization.CultureInfo

        sFO = Threading.Thread.CurrentThread.CurrentUICulture.DateTimeFormat
        ' The clone provides a writable copy to edit. Its format is then copied onto the live
        ' culture.
        objCulture = Threading.Thread.CurrentThread.CurrentCulture.Clone()

        objCulture.DateTimeFormat.ShortDatePattern = "dd/MM/yy"

        appCulture = Threading.Thread.CurrentThread.CurrentCulture
        appCulture.DateTimeFormat = objCulture.DateTimeFormat

        ' The UI culture becomes the same object as CurrentCulture, so any later format change
        ' shows in both.
        Threading.Thread.CurrentThread.CurrentUICulture = appCulture

    End Sub

    ''' <summary>
    ''' Returns True only if Open succeeds. Any exception gives False and the error message is
    ''' discarded.
    ''' </summary>
    Public Function Testa_Conexao() As Boolean

        Dim myconn As FirebirdSql.Data.FirebirdClient.FbConnection
        Dim resp As Boolean
        myconn = New FirebirdSql.Data.FirebirdClient.FbConnection
        myconn.ConnectionString = strConexao
        ' Tenta Conectar ao Banco
        Try
            myconn.Open()
            resp = True
        Catch ex As Exception
            myconn.Close()
            resp = False
        End Try
        Return resp

    End Function




End Module
