' Stand-in for the maker's updater, WayDnld.exe, which BranoLio's menu Atualizar starts as
' "WayDnld.exe #BRANOLIO" before it ends. The maker's download server cannot be had, so this only
' says which system it was asked to update and that no download server is reachable.
Module WayDnld

    Sub Main(ByVal Args() As String)
        Dim Sistema As String = String.Join(" ", Args).TrimStart("#"c)
        MsgBox("Atualização do sistema " & Sistema & ":" & vbCrLf & "nenhum servidor de download está acessível.", MsgBoxStyle.Information, "WayDnld")
    End Sub

End Module
