' A dialog that records a payment against a purchase's remaining credit, split between deposit use
' and a direct payment. The caller sets id_pembelian, saldo_deposit and sisa_kredit before showing
' it. The submit handler checks both amounts against those values, posts them to the API, stores
' the returned token and sets DialogResult to OK on success.
Imports Newtonsoft.Json.Linq

Public Class form_bayar_utang_pembelian
    Public id_pembelian As String = ""
    Dim pdata As String = ""
    Public saldo_deposit As Decimal = 0.0
    Public sisa_kredit As Decimal = 0.0

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Currency style accepts symbols and separators. Non-numeric text throws here, outside the
        ' Try, so viewErrorCatch does not handle it.
        Dim pemakaian_deposit = Decimal.Parse(tbpenggunaandeposit.Text, Globalization.NumberStyles.Currency)
        Dim nilai_bayar = Decimal.Parse(tbnilaibayar.Text, Globalization.NumberStyles.Currency)

        If pemakaian_deposit > saldo_deposit Then
            tbpenggunaandeposit.ErrorText = "Saldo deposit tidak mencukupi untuk digunakan"
            Exit Sub
        End If

        ' A total below 1 is rejected, so 0 deposit plus 0.5 payment counts as no input.
        If (pemakaian_deposit + nilai_bayar) < 1 Then
            MsgBox("Tidak ada penggunaan deposit / nilai bayar yang diinput", vbOKOnly + vbExclamation, "Informasi")
            Exit Sub
        End If

        ' The sum must fit, not each part: with sisa_kredit 100, a deposit of 60 plus a payment of
        ' 50 fails.
        If (pemakaian_deposit + nilai_bayar) > sisa_kredit Then
            MsgBox("Total nilai yang diinput melebihi dari sisa kredit yang ada", vbOKOnly + vbExclamation, "Informasi")
            Exit Sub
        End If

        Try
            pdata = "id_pembelian=" & id_pembelian
            ' Convert.ToInt64 rounds to the nearest even integer, so 10.5 is sent as 10.
            pdata += "&pemakaian_deposit=" & Convert.ToInt64(pemakaian_deposit)
            pdata += "&nilai_bayar=" & Convert.ToInt64(nilai_bayar)
            pdata += "&keterangan=" & Uri.EscapeDataString(tbketerangan.Text)
            pdata += "&token=" & base_api.token
            pdata += "&id_pegawai=" & base_api.id_user

            Dim res As JObject = base_api.baseUrlCRUD("pembelian/pembayaran_utang", pdata, "POST")
            If base_api.sukses Then
                If res.Item("sukses").ToString = "True" Then
                    ' The shared token is replaced so the next API call uses the new one.
                    base_api.token = res.Item("token").ToString()
                    createXMLLog(base_api.nama & "MELAKUKAN PEMBAYARAN UTANG PEMBELIAN", pdata)

                    MsgBox("Input data berhasil!", vbOKOnly + vbInformation, "Pesan")
                    Me.DialogResult = DialogResult.OK
                Else
                    MsgBox(res.Item("gagal_detail"), vbOKOnly + vbInformation, "Pesan")
                End If
            Else
                MsgBox("Tidak Tersambung Ke Server!", vbOKOnly + vbInformation)
            End If

        Catch ex As Exception
            viewErrorCatch(ex)
        End Try
    End Sub

    Private Sub form_bayar_utang_pembelian_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Starting at zero lets the Parse calls succeed if the user leaves the fields untouched.
        tbnilaibayar.Text = "0"
        tbpenggunaandeposit.Text = "0"
        tbketerangan.Text = ""
    End Sub
End Class
