Imports Newtonsoft.Json.Linq
''' <summary>
''' A KASIR opens the till with the opening cash (kas/buka) and goes on to the sale screen.
''' </summary>
Public Class Form_buka_kas
    ''' <summary>
    ''' Opens the till for the outlet, the logged-in employee and the kasir code kept in
    ''' My.Settings, with the typed amount as saldo_awal.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If Not IsNumeric(TextEdit1.Text) Then
            MsgBox("Saldo awal harus diisi angka.", MsgBoxStyle.Exclamation, "Informasi")
            TextEdit1.Select()
            Exit Sub
        End If
        Try
            ' saldo_awal is sent as typed, after the IsNumeric check above.
            Dim pdata As String = "id_outlet=" & base_api.id_outlet & "&id_pegawai=" & id_user & "&kode_kasir=" & My.Settings.kode_kasir & "&saldo_awal=" & TextEdit1.Text & "&token=" & token
            Dim hasil As JObject = baseUrlCRUD("kas/buka", pdata, "POST")
            If sukses Then
                token = hasil("token").ToString
                If hasil("sukses").ToString = "True" Then
                    Dim formdata As New Form_input_penjualan
                    ' The sale screen runs modally inside this handler, so this form only closes
                    ' with OK after the sale screen is closed.
                    formdata.ShowDialog()
                    Me.DialogResult = DialogResult.OK
                Else
                    ' A refusal keeps this form open and shows the server's gagal_detail text.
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
