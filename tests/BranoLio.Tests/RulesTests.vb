''' <summary>The rules in ModBranoLio that the registers rest on, and WayCrypt.</summary>
Public Class RulesTests

    ''' <summary>
    ''' The valid punctuated CPF passes. Changing its last digit fails. Adding a twelfth digit to
    ''' the valid eleven also fails, so length is checked as well as the check digits.
    ''' </summary>
    <Theory>
    <InlineData("529.982.247-25", True)>
    <InlineData("52998224726", False)>
    <InlineData("529982247250", False)>
    Public Sub TestaCPFChecksBothDigits(ByVal Cpf As String, ByVal Valido As Boolean)
        Assert.Equal(Valido, ModBranoLio.TestaCPF(Cpf))
    End Sub

    ''' <summary>
    ''' The second row changes only the last check digit and the third only the first, so each check
    ''' digit is tested on its own. The last row adds a fifteenth digit.
    ''' </summary>
    <Theory>
    <InlineData("11.222.333/0001-81", True)>
    <InlineData("11222333000182", False)>
    <InlineData("11222333000191", False)>
    <InlineData("112223330001810", False)>
    Public Sub TestaCGCChecksBothDigits(ByVal Cnpj As String, ByVal Valido As Boolean)
        Assert.Equal(Valido, ModBranoLio.TestaCGC(Cnpj))
    End Sub

    ''' <summary>
    ''' Fourteen digits get the CNPJ layout and eleven the CPF layout, whatever punctuation the
    ''' input has. Input with no digits gives an empty string.
    ''' </summary>
    <Fact>
    Public Sub FormataDocumentoTellsCnpjFromCpfByLength()
        Assert.Equal("11-222-333/0001-81", ModBranoLio.FormataDocumento("11.222.333/0001-81"))
        Assert.Equal("529-982-247/25", ModBranoLio.FormataDocumento("52998224725"))
        Assert.Equal("", ModBranoLio.FormataDocumento("--"))
    End Sub

    <Fact>
    Public Sub DataSQLAndValorSQLWriteWhatFirebirdReads()
        ' Day/month/year becomes a quoted year/month/day literal. The amount loses its thousands
        ' dot and turns its decimal comma into a point.
        Assert.Equal("'2026/12/14'", ModBranoLio.DataSQL("14/12/2026"))
        Assert.Equal("1234.56", ModBranoLio.ValorSQL("1.234,56"))
        Assert.Equal("123456", ModBranoLio.SoNumeros("12.345-6"))
        Assert.Equal("", ModBranoLio.SoNumeros(Nothing))
    End Sub

    <Fact>
    Public Sub WayCryptRoundTrip()
        Dim C As New WindowsControlLibrary11.WayCrypt
        Dim Cifrado As String = C.Crypt("masterkey", "MASTERKEY")
        Assert.NotEqual("masterkey", Cifrado)
        Assert.Equal("masterkey", C.DeCrypt(Cifrado, "MASTERKEY"))
        ' An accented letter whose shifted code passes 255 is kept too.
        Assert.Equal("açúcar", C.DeCrypt(C.Crypt("açúcar", "MASTERKEY"), "MASTERKEY"))
    End Sub

    <Fact>
    Public Sub CnpjCheckReadsTheDigitsOfPunctuatedInput()
        ' The check works on the digits alone, so only the changed last digit makes it fail.
        Assert.True(ModBranoLio.subValidaCNPJ("11.222.333/0001-81"))
        Assert.False(ModBranoLio.subValidaCNPJ("11.222.333/0001-82"))
        Assert.Equal("11222333000181", ModBranoLio.subFinStringTo("11.222.333/0001-81", "CNPJ"))
        Assert.Equal("11.222", ModBranoLio.subFinStringTo("11.222", "CNPJ"))
        Assert.Equal("abc", ModBranoLio.subFinStringTo("abc", "RG"))
    End Sub

    <Fact>
    Public Sub AmountsAreWrittenAsMoneyAndInWords()
        Assert.Equal(String.Format("R$ {0:#,##0.00}", 1234.5D), ModBranoLio.subFinNumero(1234.5D.ToString))
        ' The integer is read as cents, so -123456 is 1234.56, and a negative amount is shown in
        ' parentheses instead of with a minus sign.
        Assert.Equal("(" & String.Format("R$ {0:#,##0.00}", 1234.56D) & ")", ModBranoLio.subFinNumberFrom(-123456))
        Assert.Equal("UM MIL DUZENTOS E TRINTA E QUATRO REAIS", ModBranoLio.subFinNumberFromExt(1234))
        Assert.Equal("DOIS MILHOES CENTO E DEZ REAIS", ModBranoLio.subFinNumberFromExt(2000110))
        Assert.Equal("CEM REAIS", ModBranoLio.subFinNumberFromExt(100))
        Assert.Equal("CENTO E VINTE REAIS", ModBranoLio.subFinNumberFromExt(120))
    End Sub

    <Fact>
    Public Sub StringHelpersKeepTheirLengths()
        Assert.Equal("O''BRIEN", ModBranoLio.subChrTran("O'BRIEN", "'", "''"))
        ' Doubling a quote must not rematch the quotes it adds, yet '----' must end as '-', not
        ' the '--' that one pass of String.Replace would leave.
        Assert.Equal("-", ModBranoLio.subChrTran("----", "--", "-"))
        Assert.Equal("ABC", ModBranoLio.subStrLeft("ABCDEF", 3))
        Assert.Equal("", ModBranoLio.subStrLeft("ABCDEF", 0))
    End Sub
End Class
