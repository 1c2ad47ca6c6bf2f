''' <summary>
''' Dialog that moves a quantity of one product from a display or a showcase into the receiving
''' warehouse by posting a form-encoded request to the server. The caller sets is_display, the
''' product and unit ids, the available qty and the source id before showing it. Load picks the
''' title and shows the expiry date only for showcase moves. Saving checks the typed quantity, sends
''' the request, stores the returned token and ends the dialog with OK on success.
''' </summary>
Public Class form_produk_display_ke_gudang_penerimaan
    Dim pdata As String = ""

    Public is_display As Boolean = True

    Public id_produk As String
    Public id_satuan As String
    ''' <summary>
    ''' Available stock, used as the upper bound for the input; with qty 5, typing 6 is rejected.
    ''' </summary>
    Public qty As Decimal
    Public id_display_etalase As String

    Private Sub form_produk_display_ke_gudang_penerimaan_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If is_display Then
            Me.Text = "Perpindahan Produk Display ke Gudang Penerimaan"
            Label4.Visible = False
            dtexpired_date.Visible = False
        Else
            Me.Text = "Perpindahan Produk Etalase ke Gudang Penerimaan"
            Label4.Visible = True
            dtexpired_date.Visible = True
        End If
        tbqty.Text = "0"
        dtexpired_date.EditValue = Now
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim qtyValue As Decimal
        ' Non-numeric text and values of zero or below both stop here.
        If Not Decimal.TryParse(tbqty.Text, qtyValue) OrElse qtyValue <= 0 Then
            MsgBox("Qty harus diatas 0", vbExclamation, "Informasi")
            tbqty.Select()
            Exit Sub
        End If
        If qtyValue > qty Then
            MsgBox("Qty yang diinput melebihi dari stok yang tersedia", vbExclamation, "Informasi")
            tbqty.Select()
            Exit Sub
        End If
        Try
            pdata = "id_produk=" & id_produk
            pdata = pdata & "&id_satuan=" & id_satuan
            pdata = pdata & "&jenis_sumber=" & If(is_display, "DISPLAY", "ETALASE")
            pdata = pdata & "&id_etalase_display=" & id_display_etalase
            ' Display moves send an empty expiry_date, while showcase moves send the picker date
            ' formatted as yyyy-MM-dd.
            pdata = pdata & "&expiry_date=" & If(is_display, "", Format(Convert.ToDateTime(dtexpired_date.EditValue), "yyyy-MM-dd"))
            ' Sends the raw textbox text rather than the parsed qtyValue.
            pdata = pdata & "&qty=" & tbqty.Text
            pdata = pdata & "&token=" & token
            pdata = pdata & "&id_outlet=" & base_api.id_outlet
            pdata = pdata & "&id_pegawai=" & id_user

            Dim jO As Newtonsoft.Json.Linq.JObject = baseUrlCRUD("etalase/etalase_atau_display_ke_gudang_penerimaan", pdata, "POST")
            If sukses Then
                ' The token is replaced before the result is checked, so it is updated even when
                ' the move fails.
                token = jO("token").ToString
                If jO("sukses").ToString = "True" Then
                    createXMLLog(nama & "MELAKUKAN PERPINDAHAN PRODUK DISPLAY/ETALASE KE GUDANG PENERIMAAN", pdata)
                    MsgBox("Input data berhasil!", vbInformation, "Pesan")
                    ' Setting DialogResult closes a modally shown form and returns OK to the
                    ' caller.
                    DialogResult = DialogResult.OK
                Else
                    MsgBox(jO("gagal_detail"), vbInformation, "Pesan")
                End If
            Else
                MsgBox("Tidak Tersambung Ke Server!", vbInformation)
            End If
        Catch ex As Exception
            viewErrorCatch(ex)
        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
