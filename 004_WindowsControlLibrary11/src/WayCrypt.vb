Public Class WayCrypt
    Public Function Crypt(ByVal texti, ByVal salasana) As String
        ' crypt
        On Error Resume Next
        Dim Alldatatxt As String = ""
        Dim indexchar As Long = 1
        Dim temp, j, i, matusalem As Long
        For i = indexchar To Len(salasana)
            temp = Asc(Mid(salasana, i, 1))
            matusalem = matusalem + temp
        Next i
        matusalem = Int(matusalem * 0.1 / 6)
        salasana = matusalem
        j = 0
        For i = 1 To Len(texti)
            temp = Asc(Mid(texti, i, 1))
            j = j + 1
            If j = 6 Then
                j = 0
            End If
            matusalem = 0
            If j = 0 Then matusalem = temp - (salasana - 2)
            If j = 1 Then matusalem = temp + (salasana - 5)
            If j = 2 Then matusalem = temp - (salasana - 4)
            If j = 3 Then matusalem = temp + (salasana - 2)
            If j = 4 Then matusalem = temp - (salasana - 3)
            If j = 5 Then matusalem = temp + (salasana - 5)
            matusalem = matusalem + j
            ' Chr has no character outside 0-255: such a code is kept as a Unicode code unit.
            Alldatatxt = Alldatatxt & If(matusalem < 0 Or matusalem > 255, ChrW(matusalem), Chr(matusalem))
        Next i
        Return Alldatatxt
    End Function
    Public Function DeCrypt(ByVal texti, ByVal salasana) As String
        Dim Alldatatxt As String = ""
        On Error Resume Next
        Dim indexchar As Long = 1
        Dim temp, j, i, matusalem As Long
        For i = indexchar To Len(salasana)
            temp = Asc(Mid(salasana, i, 1))
            matusalem = matusalem + temp
        Next i
        matusalem = Int(matusalem * 0.1 / 6)
        salasana = matusalem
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
            matusalem = 0
            If j = 0 Then matusalem = temp + (salasana - 2)
            If j = 1 Then matusalem = temp - (salasana - 5)
            If j = 2 Then matusalem = temp + (salasana - 4)
            If j = 3 Then matusalem = temp - (salasana - 2)
            If j = 4 Then matusalem = temp + (salasana - 3)
            If j = 5 Then matusalem = temp - (salasana - 5)
            matusalem = matusalem - j
            Alldatatxt = Alldatatxt & If(matusalem < 0 Or matusalem > 255, ChrW(matusalem), Chr(matusalem))
        Next i
        Return Alldatatxt
    End Function

    Private Sub UserControl1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
