''' <summary>
''' Turns text into a shifted string and back, using a key derived from a password. Both functions
''' fold the password into one number. They then move each character's code by an amount set by that
''' number and by the character's place in a six-step cycle. DeCrypt undoes Crypt with the same
''' password because it applies the opposite shifts and removes the position offset Crypt added.
''' </summary>
Public Class WayCrypt
    Public Function Crypt(ByVal texti, ByVal salasana) As String
        ' crypt
        On Error Resume Next
        Dim Alldatatxt As String = ""
        Dim temp, j, i, Codigo As Long
        For i = 1 To Len(salasana)
            temp = Asc(Mid(salasana, i, 1))
            Codigo = Codigo + temp
        Next i
        ' The code sum is scaled to a small key: for "ab", 97+98=195 and 195*0.1/6=3.25, so the
        ' key is 3.
        Codigo = Int(Codigo * 0.1 / 6)
        salasana = Codigo
        j = 0
        For i = 1 To Len(texti)
            temp = Asc(Mid(texti, i, 1))
            ' The counter runs 1,2,3,4,5,0 and repeats, so the first character uses case 1.
            j = j + 1
            If j = 6 Then
                j = 0
            End If
            Codigo = 0
            ' With key 3 and "A" (65) in case 1, 65+(3-5)=63, and adding j gives 64, "@".
            If j = 0 Then Codigo = temp - (salasana - 2)
            If j = 1 Then Codigo = temp + (salasana - 5)
            If j = 2 Then Codigo = temp - (salasana - 4)
            If j = 3 Then Codigo = temp + (salasana - 2)
            If j = 4 Then Codigo = temp - (salasana - 3)
            If j = 5 Then Codigo = temp + (salasana - 5)
            Codigo = Codigo + j
            ' Chr has no character outside 0-255: such a code is kept as a Unicode code unit.
            Alldatatxt = Alldatatxt & If(Codigo < 0 Or Codigo > 255, ChrW(Codigo), Chr(Codigo))
        Next i
        Return Alldatatxt
    End Function
    Public Function DeCrypt(ByVal texti, ByVal salasana) As String
        Dim Alldatatxt As String = ""
        On Error Resume Next
        Dim temp, j, i, Codigo As Long
        For i = 1 To Len(salasana)
            temp = Asc(Mid(salasana, i, 1))
            Codigo = Codigo + temp
        Next i
        Codigo = Int(Codigo * 0.1 / 6)
        salasana = Codigo
        ' Starting the cycle as Crypt does keeps each character's case matched, so a text must be
        ' decrypted from its first character.
        j = 0
        For i = 1 To Len(texti)
            temp = Asc(Mid(texti, i, 1))
            ' A character that is no ANSI one was written by ChrW: its code comes back through AscW,
            ' and a code past 32767 stood for a negative one.
            If Chr(temp) <> Mid(texti, i, 1) Then temp = AscW(Mid(texti, i, 1))
            If temp > 32767 Then temp = temp - 65536
            j = j + 1
            If j = 6 Then
                j = 0
            End If
            Codigo = 0
            ' These cases invert Crypt's: with key 3, "@" (64) in case 1 gives 64-(3-5)=66, and
            ' subtracting j gives 65, "A" again.
            If j = 0 Then Codigo = temp + (salasana - 2)
            If j = 1 Then Codigo = temp - (salasana - 5)
            If j = 2 Then Codigo = temp + (salasana - 4)
            If j = 3 Then Codigo = temp - (salasana - 2)
            If j = 4 Then Codigo = temp + (salasana - 3)
            If j = 5 Then Codigo = temp - (salasana - 5)
            Codigo = Codigo - j
            Alldatatxt = Alldatatxt & If(Codigo < 0 Or Codigo > 255, ChrW(Codigo), Chr(Codigo))
        Next i
        Return Alldatatxt
    End Function

    Private Sub WayCrypt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
