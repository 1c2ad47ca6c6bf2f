Imports Newtonsoft.Json.Linq
''' <summary>
''' Closes the KASIR's till with the cash counted in it (kas/tutup); OK lets the sale screen close.
''' </summary>
Public Class Form_Tutup_kas
    ''' <summary>
    ''' Closes the till for the logged-in id_user with the typed amount as saldo_akhir.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' The amount must pass IsNumeric, because it then goes into the request exactly as typed.
        If Not IsNumeric(TextEdit1.Text) Then
            MsgBox("Uang di kas harus diisi angka.", MsgBoxStyle.Exclamation, "Informasi")
            TextEdit1.Select()
            Exit Sub
        End If
        Try
            Dim pdata As String = "id_pegawai=" & id_user & "&saldo_akhir=" & TextEdit1.Text & "&token=" & token
            Dim hasil As JObject = baseUrlCRUD("kas/tutup", pdata, "POST")
            If sukses Then
                ' The token is taken from every reply that arrives, whether the server accepts the
                ' closing or not.
                token = hasil("token").ToString
                If hasil("sukses").ToString = "True" Then
                    ' OK closes this modal form and tells the caller the till is closed; on
                    ' refusal the form stays open for another try.
                    Me.DialogResult = DialogResult.OK
                Else
                    MsgBox(hasil("gagal_detail"), MsgBoxStyle.Information, "Pesan")
                End If
            Else
                MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            viewErrorCatch(ex)
        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
