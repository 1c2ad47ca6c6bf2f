' A dialog that moves a quantity of one product unit between a display and an etalase by posting a
' form-encoded request to the server API. Before showing it, the caller sets the public fields:
' the direction, product, unit, available stock and source location. Load chooses which lookup
' fills the destination picker. Button2 validates the input, sends the request and stores the
' token the server returns. A reported success sets DialogResult to OK.
Imports MySql.Data.MySqlClient
Imports Penjualanretail_lorvetor.Module_Function
Imports Newtonsoft.Json.Linq

Public Class form_display_ke_etalase
    Dim pdata As String = ""
    ''' <summary>
    ''' True sends stock from the display in id_display_etalase to the chosen etalase
    ''' (display_ke_etalase); False sends it the other way (etalase_ke_display).
    ''' </summary>
    Public is_display As Boolean = True
    Dim produk_temp As ProdukDetail
    Public id_produk As String
    Public id_satuan As String
    ''' <summary>
    ''' Upper bound for the entered quantity. If the caller leaves it at 0, every positive entry
    ''' fails the stock check.
    ''' </summary>
    Public qty As Decimal
    ''' <summary>
    ''' Source location id, sent as id_display_sumber or id_etalase_sumber depending on is_display.
    ''' </summary>
    Public id_display_etalase As String

    Private Sub form_display_ke_etalase_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If is_display Then
            Call InitLookUpEtalaseGudang(searchetalasedisplay)
            Label5.Text = "Etalase"
        Else
            Call InitLookUpEtalaseDisplay(searchetalasedisplay)
            Label5.Text = "Display"
        End If

        ' Starting at 0 means the user must type a positive quantity, and the expiry date defaults
        ' to today.
        tbqty.Text = "0"
        dtexpired_date.EditValue = Now()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim qtyValue As Decimal
        If Convert.ToString(searchetalasedisplay.EditValue) = "" Then
            MsgBox((If(is_display, "Display", "Etalase")) & " belum dipilih", vbExclamation, "Informasi")
            searchetalasedisplay.Select()
            Exit Sub
        End If

        If Not Decimal.TryParse(tbqty.Text, qtyValue) OrElse qtyValue <= 0 Then
            MsgBox("Qty harus diatas 0", vbExclamation, "Informasi")
            tbqty.Select()
            Exit Sub
        End If

        ' Example: with qty 5, an entry of 3 passes, while 0, 7 or non-numeric text is rejected
        ' before any request is made.
        If qtyValue > qty Then
            MsgBox("Qty yang diinput melebihi dari stok yang tersedia", vbExclamation, "Informasi")
            tbqty.Select()
            Exit Sub
        End If

        If is_display Then
            Try
                pdata = "id_produk=" & id_produk
                pdata &= "&id_satuan=" & id_satuan
                pdata &= "&id_etalase_tujuan=" & Convert.ToString(searchetalasedisplay.EditValue)
                pdata &= "&id_display_sumber=" & id_display_etalase
                pdata &= "&expiry_date=" & Format(Convert.ToDateTime(dtexpired_date.EditValue), "yyyy-MM-dd")
                ' The raw textbox text is sent, not the parsed qtyValue, so the server receives
                ' exactly what was typed.
                pdata &= "&qty=" & tbqty.Text
                pdata &= "&token=" & token
                pdata &= "&id_outlet=" & base_api.id_outlet
                pdata &= "&id_pegawai=" & id_user
                Dim json_object As JObject = baseUrlCRUD("etalase/display_ke_etalase", pdata, "POST")
                ' The response is read only when the shared sukses flag is set. The returned token
                ' replaces the shared token for later calls.
                If sukses Then
                    token = json_object("token").ToString()

                    If json_object("sukses").ToString() = "True" Then
                        createXMLLog(nama & "MELAKUKAN PERPINDAHAN PRODUK KE DISPLAY", pdata)
                        MsgBox("Input data berhasil!", vbInformation, "Pesan")
                        ' Setting DialogResult closes the modal form and tells the caller the move
                        ' succeeded.
                        DialogResult = DialogResult.OK
                    Else
                        ' On a server-side failure the dialog stays open with its inputs intact,
                        ' so the user can correct them and retry.
                        MsgBox(json_object("gagal_detail"), vbInformation, "Pesan")
                    End If
                Else
                    MsgBox("Tidak Tersambung Ke Server!", vbInformation)
                End If
            Catch ex As Exception
                viewErrorCatch(ex)
            End Try
        Else
            Try
                pdata = "id_produk=" & id_produk
                pdata &= "&id_satuan=" & id_satuan
                ' The source and destination parameter names are the reverse of the display
                ' branch.
                pdata &= "&id_etalase_sumber=" & id_display_etalase
                pdata &= "&id_display_tujuan=" & Convert.ToString(searchetalasedisplay.EditValue)
                pdata &= "&expiry_date=" & Format(Convert.ToDateTime(dtexpired_date.EditValue), "yyyy-MM-dd")
                pdata &= "&qty=" & tbqty.Text
                pdata &= "&token=" & token
                pdata &= "&id_outlet=" & base_api.id_outlet
                pdata &= "&id_pegawai=" & id_user
                Dim json_object As JObject = baseUrlCRUD("etalase/etalase_ke_display", pdata, "POST")
                If sukses Then
                    token = json_object("token").ToString()

                    If json_object("sukses").ToString() = "True" Then
                        createXMLLog(nama & "MELAKUKAN PERPINDAHAN PRODUK KE ETALASE", pdata)
                        MsgBox("Input data berhasil!", vbInformation, "Pesan")
                        DialogResult = DialogResult.OK
                    Else
                        MsgBox(json_object("gagal_detail"), vbInformation, "Pesan")
                    End If
                Else
                    MsgBox("Tidak Tersambung Ke Server!", vbInformation)
                End If
            Catch ex As Exception
                viewErrorCatch(ex)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Closes without setting DialogResult, so the caller does not see OK.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
