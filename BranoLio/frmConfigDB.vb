Imports System.IO

''' <summary>
''' Edits the database connection settings. Load fills the boxes from the ModBranoLio values, and OK
''' copies them back into ModBranoLio and rewrites the configuration file. The form's Tag tells the
''' caller whether the save finished.
''' </summary>
Public Class frmConfigDB

    Private Sub frmConfigDB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Tag 0 tells frmMenu that nothing was saved.
        Me.Tag = 0
        Me.txtServidor.Text = ModBranoLio.Data_Source
        Me.txtPorta.Text = ModBranoLio.PORTA
        Me.txtUsuario.Text = ModBranoLio.UID
        Me.txtSenha.Text = ModBranoLio.PWD
        Me.txtBanco.Text = ModBranoLio.CAMINHOBANCO
    End Sub

    ''' <summary>
    ''' Stores the access in ModBranoLio and writes BranoLio.cfg in the layout frmMenu_Load reads:
    ''' UTF-16, one value per line, the password through WayCrypt.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim sw As StreamWriter
        ' The module values change before the file write is tried, so they stay changed even when
        ' writing fails and the form stays open with Tag 0.
        ModBranoLio.Data_Source = Me.txtServidor.Text
        ModBranoLio.PORTA = Me.txtPorta.Text
        ModBranoLio.UID = Me.txtUsuario.Text
        ModBranoLio.PWD = Me.txtSenha.Text
        ModBranoLio.CAMINHOBANCO = Me.txtBanco.Text
        Try
            ' Passing False overwrites the whole file, so adding a value needs the same line order
            ' in the reader.
            sw = New StreamWriter(ModBranoLio.AppPath() + "BranoLio.cfg", False, System.Text.Encoding.Unicode)
            sw.WriteLine(ModBranoLio.Data_Source)
            sw.WriteLine(ModBranoLio.PORTA)
            sw.WriteLine(ModBranoLio.UID)
            ' Only the password goes through Crypt; every other line is plain text.
            sw.WriteLine(Me.Crypt.Crypt(ModBranoLio.PWD, "MASTERKEY"))
            sw.WriteLine(ModBranoLio.CAMINHOBANCO)
            sw.Close()
        Catch ex As Exception
            MsgBox("Falha na gravação do arquivo de configuração!" & vbCrLf & ex.Message)
            Exit Sub
        End Try
        Me.Tag = 1
        Me.Close()
    End Sub

    ''' <summary>
    ''' Cancelling leaves ModBranoLio as loaded, because only cmdOK_Click copies the boxes back.
    ''' </summary>
    Private Sub cmdCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancelar.Click
        Me.Tag = 0
        Me.Close()
    End Sub

End Class
