''' <summary>
''' Lets the user move a quantity of a chosen product and unit into either a display or an etalase
''' location, as chosen by is_display. On load, the form fills the product lookup, then fills the
''' location lookup and its label according to is_display. Choosing a product reloads the unit
''' lookup with that product's units. Saving checks the inputs and builds a form-encoded body. It
''' posts the body to one of two endpoints, stores the token the server returns, writes a log entry
''' with the token masked, and closes with OK on success.
''' </summary>
Public Class form_produk_ke_display
    ''' <summary>
    ''' Holds the last request body built by Button2_Click, reused for the log entry after a
    ''' successful post.
    ''' </summary>
    Dim pdata As String = ""
    ''' <summary>
    ''' Callers must set this before the form loads, since Load uses it to choose the location
    ''' lookup and label, and Button2_Click uses it to choose the endpoint and field name.
    ''' </summary>
    Public is_display As Boolean = True

    Private Sub form_produk_ke_display_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call InitLookUpProduk(SearchLookUpEdit1)
        If is_display Then
            Call InitLookUpEtalaseDisplay(searchetalasedisplay)
            Label5.Text = "Display"
        Else
            Call InitLookUpEtalaseGudang(searchetalasedisplay)
            Label5.Text = "Etalase"
        End If
        ' The quantity starts at "0", which the save check rejects, so the user must enter a
        ' positive quantity.
        tbqty.Text = "0"
        dtexpired_date.EditValue = Now
    End Sub

    Private Sub SearchLookUpEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles SearchLookUpEdit1.EditValueChanged
        ' Convert.ToString turns a Nothing selection into "", so clearing the product does not try
        ' to load units.
        If Convert.ToString(SearchLookUpEdit1.EditValue) <> "" Then
            Dim prod = dataDetailProduk(SearchLookUpEdit1.EditValue.ToString)
            Call InitLookUpSatuanByProduk(SearchLookUpEdit2, dataSatuanByProduk(prod))
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim qtyValue As Decimal
        ' The checks run in form order, and the first empty field gets focus and stops the save.
        If Convert.ToString(SearchLookUpEdit1.EditValue) = "" Then
            MsgBox("Produk belum dipilih", MsgBoxStyle.Exclamation, "Informasi")
            SearchLookUpEdit1.Select()
            Exit Sub
        End If
        If Convert.ToString(SearchLookUpEdit2.EditValue) = "" Then
            MsgBox("Satuan belum dipilih", MsgBoxStyle.Exclamation, "Informasi")
            SearchLookUpEdit2.Select()
            Exit Sub
        End If
        If Convert.ToString(searchetalasedisplay.EditValue) = "" Then
            MsgBox((If(is_display, "Display", "Etalase") + " belum dipilih"), MsgBoxStyle.Exclamation, "Informasi")
            searchetalasedisplay.Select()
            Exit Sub
        End If
        ' This rejects text that is not a number, along with "0" and negative values such as "-1",
        ' but the body still sends the raw tbqty.Text rather than qtyValue.
        If Not Decimal.TryParse(tbqty.Text, qtyValue) OrElse qtyValue <= 0 Then
            MsgBox("Qty harus diatas 0", MsgBoxStyle.Exclamation, "Informasi")
            tbqty.Select()
            Exit Sub
        End If
        If is_display Then
            Try
                pdata = "id_produk=" & Convert.ToString(SearchLookUpEdit1.EditValue)
                pdata &= "&id_satuan=" & Convert.ToString(SearchLookUpEdit2.EditValue)
                pdata &= "&id_display=" & Convert.ToString(searchetalasedisplay.EditValue)
                ' Convert.ToDateTime throws if the date is empty, and the Catch below reports it.
                pdata &= "&expiry_date=" & Format(Convert.ToDateTime(dtexpired_date.EditValue), "yyyy-MM-dd")
                pdata &= "&qty=" & tbqty.Text
                pdata &= "&token=" & token
                pdata &= "&id_outlet=" & base_api.id_outlet
                pdata &= "&id_pegawai=" & id_user
                Dim postjson = baseUrlCRUD("etalase/produk_ke_display", pdata, "POST")
                ' The global sukses flag is read after the call, and when it is False the dialog
                ' reports no server connection.
                If sukses Then
                    ' The stored token is replaced before the result is checked, so later requests
                    ' use the new token even when this one fails.
                    token = postjson("token").ToString
                    If postjson("sukses").ToString = "True" Then
                        ' The regex masks the token value, so "...&token=abc&id_outlet=5" is
                        ' logged as "...&token=***&id_outlet=5".
                        Call createXMLLog(nama + "MELAKUKAN PERPINDAHAN PRODUK KE DISPLAY", System.Text.RegularExpressions.Regex.Replace(pdata, "token=[^&]*", "token=***"))
                        MsgBox("Input data berhasil!", MsgBoxStyle.Information, "Pesan")
                        ' Setting DialogResult to OK closes a modally shown form and tells the
                        ' caller that the move succeeded.
                        Me.DialogResult = DialogResult.OK
                    Else
                        ' The server's failure detail is shown and the form stays open, so the
                        ' user can correct the input and retry.
                        MsgBox(postjson("gagal_detail"), MsgBoxStyle.Information, "Pesan")
                    End If
                Else
                    MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information)
                End If
            Catch ex As Exception
                Call viewErrorCatch(ex)
            End Try
        Else
            Try
                ' This branch matches the display branch, but it sends id_etalase instead of
                ' id_display and posts to the etalase endpoint.
                pdata = "id_produk=" & Convert.ToString(SearchLookUpEdit1.EditValue)
                pdata &= "&id_satuan=" & Convert.ToString(SearchLookUpEdit2.EditValue)
                pdata &= "&id_etalase=" & Convert.ToString(searchetalasedisplay.EditValue)
                pdata &= "&expiry_date=" & Format(Convert.ToDateTime(dtexpired_date.EditValue), "yyyy-MM-dd")
                pdata &= "&qty=" & tbqty.Text
                pdata &= "&token=" & token
                pdata &= "&id_outlet=" & base_api.id_outlet
                pdata &= "&id_pegawai=" & id_user
                Dim postjson = baseUrlCRUD("etalase/produk_ke_etalase", pdata, "POST")
                If sukses Then
                    token = postjson("token").ToString
                    If postjson("sukses").ToString = "True" Then
                        Call createXMLLog(nama + "MELAKUKAN PERPINDAHAN PRODUK KE ETALASE", System.Text.RegularExpressions.Regex.Replace(pdata, "token=[^&]*", "token=***"))
                        MsgBox("Input data berhasil!", MsgBoxStyle.Information, "Pesan")
                        Me.DialogResult = DialogResult.OK
                    Else
                        MsgBox(postjson("gagal_detail"), MsgBoxStyle.Information, "Pesan")
                    End If
                Else
                    MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information)
                End If
            Catch ex As Exception
                Call viewErrorCatch(ex)
            End Try
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Closing here leaves DialogResult at Cancel, so the caller can tell that nothing was
        ' saved.
        Me.Close()
    End Sub
End Class
