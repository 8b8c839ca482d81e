' Extends the Windows Forms text box into an input field typed as free text, whole number, date or
' currency. While the box has focus the user edits bare digits. Focus entry strips separators, key
' presses filter characters by type, and Enter or focus exit applies the format string through
' Formatar. The TemFoco flag is shared by these handlers and the Text setter, which formats
' assigned text only while the box lacks focus.
Imports System.ComponentModel
Imports System.Windows.Forms

Public Class WayText : Inherits TextBox

    Enum TipoCampo
        Texto
        Inteiro
        Data
        Moeda
    End Enum
    Enum ETab
        Yes
        No
    End Enum

    Private Tag1 As String
    Private Formato As String
    Private TipoDeCampo As TipoCampo
    Private EnterTab As ETab
    ''' <summary>
    ''' True from GotFocus until the end of LostFocus; decides whether the Text setter stores text
    ''' raw or formatted.
    ''' </summary>
    Private TemFoco As Boolean
    Private Negativo As Boolean
    Private WsReadOnly As Boolean
    Private ValorDefault As String
    Private NameDs As String
    Private FieldDs As String

    Public WValue As VariantType

    Property KeyDisabled() As Boolean
        Set(InValue As Boolean)
            WsReadOnly = InValue
        End Set
        Get
            KeyDisabled = WsReadOnly
        End Get
    End Property
    ''' <summary>
    ''' Text assigned while the user is editing keeps its raw digits; any other assignment passes
    ''' through Formatar.
    ''' </summary>
    Overrides Property Text() As String
        Set(ByVal Texto As String)
            If TemFoco = False Then
                MyBase.Text = Formatar(Texto)
            Else
                MyBase.Text = Texto
            End If

        End Set
        Get
            Text = MyBase.Text
        End Get
    End Property
    ''' <summary>
    ''' The text as its type's value: a date, a whole number, an amount with its cents, or the text.
    ''' </summary>
    ReadOnly Property Value() As Object
        Get
            ' Conversions read the text as shown, so while the box has focus they see unformatted
            ' digits.
            If TipoDeCampo = TipoCampo.Data Then
                Value = CDate(Text)
            ElseIf TipoDeCampo = TipoCampo.Inteiro Then
                Value = CInt(Text)
            ElseIf TipoDeCampo = TipoCampo.Moeda Then
                Value = CDec(Text)
            ElseIf TipoDeCampo = TipoCampo.Texto Then
                Value = Text
            Else
                Value = TipoDeCampo
            End If
        End Get
    End Property
    Property DataType() As TipoCampo
        Get
            DataType = TipoDeCampo
        End Get
        Set(ByVal value As TipoCampo)
            TipoDeCampo = value
        End Set
    End Property

    Property EnterToTab() As ETab
        Get
            EnterToTab = EnterTab
        End Get
        Set(ByVal value As ETab)
            EnterTab = value
        End Set
    End Property
    Property WayTag1() As String
        Get
            WayTag1 = Tag1
        End Get
        Set(ByVal value As String)

            Tag1 = value
        End Set
    End Property

    Property TextFormat() As String
        Get
            TextFormat = Formato
        End Get
        Set(ByVal value As String)

            Formato = value
        End Set
    End Property
    Property WayDefaultValue() As String
        Get
            WayDefaultValue = ValorDefault
        End Get
        Set(ByVal value As String)
            ValorDefault = value
        End Set
    End Property

    Property WayNameDs() As String
        Get
            WayNameDs = NameDs
        End Get
        Set(ByVal value As String)

            NameDs = value
        End Set
    End Property
    Property WayFieldDs() As String
        Get
            WayFieldDs = FieldDs
        End Get
        Set(ByVal value As String)

            FieldDs = value
        End Set
    End Property

    Sub New()
        ' inicializando os componentes
        InitializeComponent()
    End Sub

    Private Sub WayText_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        If WsReadOnly Then
            Exit Sub
        End If
        ' Set before the replacements so the Text setter stores the stripped digits instead of
        ' reformatting them. A read-only box returns first and keeps its formatting.
        TemFoco = True
        ' retirando a formatacao se existir
        If TipoDeCampo = TipoCampo.Data Then
            Text = Replace(Text, "/", "")
            Text = Replace(Text, ":", "")
        ElseIf TipoDeCampo = TipoCampo.Inteiro Or TipoDeCampo = TipoCampo.Moeda Then
            Text = Replace(Text, ".", "")
        End If
    End Sub
    Private Sub WayText_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If WsReadOnly Then
            e.Handled = True
            SendKeys.Send("")
            Exit Sub
        End If
        ' tratando enter
        If e.KeyChar = vbCr And EnterTab = ETab.Yes Then
            e.Handled = True
            Text = Formatar(Text)
            SendKeys.Send("{tab}")
            Exit Sub
        End If


        ' tratando campo moeda
        If TipoDeCampo = TipoCampo.Moeda Then
            ' In a currency box a dot is swallowed and replaced by a comma keystroke unless a
            ' comma is already present. A second comma or minus is refused, and digits fall
            ' through unhandled.
            If e.KeyChar = "." Then
                e.Handled = True
                If InStr(Text, ",") > 0 Then
                    SendKeys.Send("")
                Else
                    SendKeys.Send("{,}")
                End If
                Exit Sub
            ElseIf e.KeyChar = "," Then
                If InStr(Text, ",") > 0 Then
                    e.Handled = True
                    SendKeys.Send("")
                End If
                Exit Sub
            ElseIf e.KeyChar = "-" Then
                If InStr(Text, "-") > 0 Then
                    e.Handled = True
                    SendKeys.Send("")
                End If
                Exit Sub
            ElseIf e.KeyChar <> vbBack And Not IsNumeric(e.KeyChar) Then
                e.Handled = True
                SendKeys.Send("")
                Exit Sub
            End If
        End If

        ' tratando inteiros
        If TipoDeCampo = TipoCampo.Inteiro Then
            If e.KeyChar = "-" Then
                If InStr(Text, "-") > 0 Then
                    e.Handled = True
                    SendKeys.Send("")
                End If
                Exit Sub
            ElseIf e.KeyChar <> vbBack And Not IsNumeric(e.KeyChar) Then
                e.Handled = True
                SendKeys.Send("")
                Exit Sub
            End If
        End If

        ' tratando data
        If TipoDeCampo = TipoCampo.Data Then
            If e.KeyChar <> vbBack And Not IsNumeric(e.KeyChar) Then
                e.Handled = True
                SendKeys.Send("")
                Exit Sub
            End If
        End If

    End Sub
    Private Function Formatar(ByVal Texto As String) As String
        Formatar = Texto
        ' Empty text or an empty format string returns the input unchanged.
        If Texto = "" Then
            Exit Function
        End If
        If Formato = "" Then
            Exit Function
        End If

        ' Free text is formatted only if it is numeric once slashes, hyphens and colons are
        ' removed; otherwise it stays as typed.
        If TipoDeCampo = TipoCampo.Texto Then
            Texto = Replace(Texto, "/", "")
            Texto = Replace(Texto, "-", "")
            Texto = Replace(Texto, ":", "")
            If Not IsNumeric(Texto) Then
                Exit Function
            End If

            Formatar = Format$(CDbl(Texto), Formato)
            Exit Function
        End If

        Negativo = False


        ' tratando data
        If TipoDeCampo = TipoCampo.Data Then
            If Texto = "00:00:00" Then
                Exit Function
            End If

            Texto = Replace(Texto, "/", "")
            Texto = Replace(Texto, ":", "")
            If Trim(Texto) = "0" Or Mid(Texto, 1, 2) = "00" Or Trim(Texto) = "" Then
                Texto = "00000000"
            End If

            ' A short entry gets the century inserted after its first four digits: 010524 becomes
            ' 0105 & 20 & 24 = 01052024, then formatted as a number with the mask.
            If Len(Texto) < 8 Then
                Texto = Mid(Texto, 1, 4) & "20" & Mid(Texto, 5, 2)
            End If

            Formatar = Format$(CDbl(Texto), Formato)

            ' tratando inteiros e moedas
        ElseIf TipoDeCampo = TipoCampo.Inteiro Or TipoDeCampo = TipoCampo.Moeda Then
            ' The sign is read before minus signs are stripped, then restored as one leading
            ' minus: -250 sets Negativo, becomes 250, then -250. CDbl raises an error on
            ' non-numeric text.
            If CDbl(Texto) < 0 Then Negativo = True
            Texto = Replace(Texto, ".", "")
            Texto = Replace(Texto, "-", "")
            If Negativo Then
                Texto = "-" & Texto
            End If
            Formatar = Format$(CDbl(Texto), Formato)
        End If

    End Function

    Private Sub WayText_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus
        ' An empty box falls back to WayDefaultValue when one is set.
        If Text = "" Then

            If ValorDefault <> "" Then
                Text = ValorDefault
            End If

        End If
        ' Formatted explicitly because TemFoco is still True, so the setter stores this result
        ' unchanged; clearing the flag afterwards avoids formatting twice.
        Text = Formatar(Text)

        TemFoco = False
    End Sub

End Class 'WayText
