' Loads product, display and shelf search, and promo lists from the server API into DevExpress
' grids, and wires ribbon buttons to open tabs and dialogs. Each loader writes its query into the
' shared pdata field along with the current token, and most also add the outlet id. It then calls
' baseUrlCRUD with GET and checks the shared sukses flag before the response's own "sukses" field.
' On success it stores the returned token and rebuilds a DataTable from the "data" property before
' binding it. Ribbon handlers show a tab, set their date pickers to today and run a first load,
' and search buttons reload with the user's filters. Product paging depends on total_page_produk,
' which tampilDataProduk sets, and on the mengisiHalaman flag, which stops the page combo from
' loading while it is being filled.
Imports Newtonsoft.Json.Linq

Imports MySql.Data.MySqlClient
Imports Newtonsoft.Json

Partial Public Class form_beranda
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region "Kode Pencarian produk didisplay produk"
    Private Sub tampilDataCariProdukDisplay(ByVal id_produk As String, ByVal id_display As String)
        ' Unbinding first means the grid is left empty, not showing the previous result, when the
        ' request or the server fails.
        GridControl22.DataSource = Nothing

        ' pdata is a shared field that every loader overwrites. The ids are appended as given, so
        ' an empty string sends the key with an empty value, which is what the tab's first load
        ' does.
        pdata = "id_produk=" & id_produk
        pdata &= "&id_display=" & id_display
        pdata &= "&token=" & token
        pdata &= "&id_outlet=" & base_api.id_outlet

        Dim obj As JObject = baseUrlCRUD("etalase/list_produk_display", pdata, "GET")

        ' sukses is read after baseUrlCRUD returns to tell a failed connection apart from a
        ' server-side rejection, which is handled below.
        If sukses = True Then
            If obj("sukses").ToString = "True" Then
                ' The token is replaced on every successful reply, and the next request reads it
                ' from the same field. On the rejection branch it is left unchanged.
                token = obj("token").ToString
                ' Every top-level property of the reply is visited, but only "data" is handled, so
                ' other keys are ignored.
                Dim datakeys As List(Of JToken) = obj.Children().ToList()
                For Each item As JProperty In datakeys
                    item.CreateReader()
                    Select Case item.Name
                        Case "data"
                            ' The shared table is cleared so rows from an earlier search do not
                            ' pile up under the new ones.
                            tableCariProdukDisplay.Clear()
                            Dim jsonProdukDisplay As List(Of CariProdukDisplay) = JsonConvert.DeserializeObject(Of List(Of CariProdukDisplay))(item.Value.ToString)
                            For Each itemReturn As CariProdukDisplay In jsonProdukDisplay
                                ' qty arrives as text with a dot, and Convert.ToDecimal parses
                                ' with the current culture, so the dot is swapped for a comma. For
                                ' example, "12.5" becomes "12,5", which reads as 12.5 where the
                                ' comma is the decimal separator.
                                tableCariProdukDisplay.Rows.Add(itemReturn.id_produk, itemReturn.nama_produk, itemReturn.barcode_produk, itemReturn.id_satuan, itemReturn.nama_satuan, Convert.ToDecimal(itemReturn.qty.Replace(".", ",")), itemReturn.id_display, itemReturn.nama_display)
                            Next
                            GridControl22.DataSource = tableCariProdukDisplay
                    End Select
                Next
            Else
                MsgBox(obj("gagal_detail"), MsgBoxStyle.Information, "Pesan")
            End If
        Else
            MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information)
        End If
    End Sub
#End Region
#Region "Kode Pencarian produk didisplay etalase"
    Private Sub tampilDataCariProdukEtalase(ByVal id_produk As String, ByVal id_etalase As String, ByVal expiry_date As String)
        ' Parse or conversion errors in this loader go to viewErrorCatch instead of escaping the
        ' click handler.
        Try
            GridControl23.DataSource = Nothing

            pdata = "id_produk=" & id_produk
            pdata &= "&id_etalase=" & id_etalase
            ' expiry_date is either empty or a yyyy-MM-dd string built by Button5_Click.
            pdata &= "&expiry_date=" & expiry_date
            pdata &= "&token=" & token
            pdata &= "&id_outlet=" & base_api.id_outlet

            Dim obj As JObject = baseUrlCRUD("etalase/list_produk", pdata, "GET")

            If sukses = True Then
                If obj("sukses").ToString = "True" Then
                    token = obj("token").ToString
                    Dim datakeys As List(Of JToken) = obj.Children().ToList()
                    For Each item As JProperty In datakeys
                        item.CreateReader()
                        Select Case item.Name
                            Case "data"
                                tableCariProdukEtalase.Clear()
                                Dim jsonProdukEtalase As List(Of CariProdukEtalase) = JsonConvert.DeserializeObject(Of List(Of CariProdukEtalase))(item.Value.ToString)
                                For Each itemReturn As CariProdukEtalase In jsonProdukEtalase
                                    ' A null expiry_date converts to DateTime.MinValue, while an
                                    ' empty string throws a FormatException, which ends up in
                                    ' viewErrorCatch.
                                    tableCariProdukEtalase.Rows.Add(itemReturn.id_produk, itemReturn.nama_produk, itemReturn.barcode_produk, itemReturn.id_satuan, itemReturn.nama_kemasan, itemReturn.qty_kemasan, Convert.ToDateTime(itemReturn.expiry_date), Convert.ToDecimal(itemReturn.qty.Replace(".", ",")), itemReturn.id_etalase, itemReturn.nama_etalase)
                                Next
                                GridControl23.DataSource = tableCariProdukEtalase
                        End Select
                    Next
                Else
                    MsgBox(obj("gagal_detail"), MsgBoxStyle.Information, "Pesan")
                End If
            Else
                MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            viewErrorCatch(ex)
        End Try
    End Sub
#End Region
#Region "Kode Produk"
    Private Sub tampilDataProduk(ByVal kata_kunci As String, ByVal jenis_produk As String, ByVal available_only As String, ByVal display_only As String, ByVal pagination_number As String)
        Try
            GridControl24.DataSource = Nothing
            ' Only the free-text keyword is escaped. The other values come from combos, filter
            ' fields or page numbers.
            pdata = "katakunci=" & Uri.EscapeDataString(kata_kunci)
            pdata &= "&jenis_produk=" & jenis_produk
            pdata &= "&available_only=" & available_only
            ' total_data is taken from class state rather than from a parameter, so every page
            ' request uses the same value.
            pdata &= "&total_data=" & total_data
            pdata &= "&pagination_number=" & pagination_number
            pdata &= "&display_only=" & display_only
            pdata &= "&token=" & token
            pdata &= "&id_outlet=" & base_api.id_outlet

            Dim obj As JObject = baseUrlCRUD("produk/list", pdata, "GET")

            If sukses = True Then
                If obj("sukses").ToString = "True" Then
                    token = obj("token").ToString
                    Dim datakeys As List(Of JToken) = obj.Children().ToList()
                    For Each item As JProperty In datakeys
                        item.CreateReader()
                        Select Case item.Name
                            Case "data"
                                tableProduk.Clear()
                                Dim listProduk As List(Of Produk) = JsonConvert.DeserializeObject(Of List(Of Produk))(item.Value.ToString)
                                For Each itemProduk As Produk In listProduk
                                    tableProduk.Rows.Add(itemProduk.id_produk, itemProduk.barcode, itemProduk.nama_produk, Convert.ToDecimal(itemProduk.harga_pokok_produksi), itemProduk.jenis_produk, itemProduk.nama_kategori, itemProduk.stok_awal_nama_satuan, Convert.ToDecimal(itemProduk.stok_awal_qty.Replace(".", ",")), Convert.ToDecimal(itemProduk.stok_keseluruhan.Replace(".", ",")))
                                Next
                                GridControl24.DataSource = tableProduk
                            ' number_of_page sets total_page_produk and the "dari N" label.
                            ' btnbarang_ItemClick reads that field right after this call to build
                            ' the page list.
                            Case "number_of_page"
                                total_page_produk = JsonConvert.DeserializeObject(Of Integer)(item.Value.ToString)
                                Label32.Text = "dari " & total_page_produk.ToString
                        End Select
                    Next
                Else
                    MsgBox(obj("gagal_detail"), MsgBoxStyle.Information, "Pesan")
                End If
            Else
                MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            viewErrorCatch(ex)
        End Try
    End Sub
#End Region
#Region "Kode Promo"
    Private Sub tampilDataPromo()
        Try
            GridControl8.DataSource = Nothing

            ' An empty kode_promo is sent, and this request carries no outlet id, unlike the other
            ' loaders.
            pdata = "kode_promo="
            pdata &= "&token=" & token

            Dim obj As JObject = baseUrlCRUD("promo/list/promo", pdata, "GET")

            If sukses = True Then
                If obj("sukses").ToString = "True" Then
                    token = obj("token").ToString
                    Dim datakeys As List(Of JToken) = obj.Children().ToList()
                    For Each item As JProperty In datakeys
                        item.CreateReader()
                        Select Case item.Name
                            Case "data"
                                tablePromo.Clear()
                                Dim jsonPromo As List(Of Promo) = JsonConvert.DeserializeObject(Of List(Of Promo))(item.Value.ToString)
                                For Each itemReturn As Promo In jsonPromo
                                    ' date_start and date_end are converted to DateTime so the
                                    ' grid can treat them as dates. A value that will not convert
                                    ' throws into the Catch below.
                                    tablePromo.Rows.Add(itemReturn.id, itemReturn.kode_promo, itemReturn.keterangan, Convert.ToDateTime(itemReturn.date_start), Convert.ToDateTime(itemReturn.date_end), itemReturn.aktif)
                                Next
                                GridControl8.DataSource = tablePromo
                        End Select
                    Next
                Else
                    MsgBox(obj("gagal_detail"), MsgBoxStyle.Information, "Pesan")
                End If
            Else
                MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            viewErrorCatch(ex)
        End Try
    End Sub
#End Region
    Private Sub BarButtonItem5_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        Dim form As form_pegawai = New form_pegawai
        form.ShowDialog()
    End Sub

    Private Sub BarButtonItem6_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        Dim form As form_satuan = New form_satuan
        form.ShowDialog()
    End Sub

    Private Sub btnbarangmasuk_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnbarangmasuk.ItemClick
        ' The tab opens on today's purchase orders. Both pickers are set first because the call
        ' below reads its date range back from them.
        TampilTabPages(tabPoPembelian)
        DateEdit5.EditValue = Now
        DateEdit6.EditValue = Now

        ' The seven leading empty strings leave every other filter unset, so only the date range
        ' narrows the list.
        tampilDataPoPembelian("", "", "", "", "", "", "", Format(Convert.ToDateTime(DateEdit5.EditValue), "yyyy-MM-dd"), Format(Convert.ToDateTime(DateEdit6.EditValue), "yyyy-MM-dd"))
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        ' A start date later than the end date is refused with a message, and nothing is loaded.
        If Convert.ToDateTime(DateEdit5.EditValue) > Convert.ToDateTime(DateEdit6.EditValue) Then
            MsgBox("Tanggal yang dimasukkan keliru", MsgBoxStyle.Information, "Infromasi")
        Else
            tampilDataPoPembelian("", "", "", "", "", "", "", Format(Convert.ToDateTime(DateEdit5.EditValue), "yyyy-MM-dd"), Format(Convert.ToDateTime(DateEdit6.EditValue), "yyyy-MM-dd"))
        End If
    End Sub

    Private Sub btnbarangkeluar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnbarangkeluar.ItemClick
        TampilTabPages(tabPembelian)
        DateEdit1.EditValue = Now
        DateEdit2.EditValue = Now

        ' Same pattern as the purchase order tab: today's date in both pickers, with the other
        ' three filters empty.
        tampilDataPembelian("", "", "", Format(Convert.ToDateTime(DateEdit1.EditValue), "yyyy-MM-dd"), Format(Convert.ToDateTime(DateEdit2.EditValue), "yyyy-MM-dd"))
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If Convert.ToDateTime(DateEdit1.EditValue) > Convert.ToDateTime(DateEdit2.EditValue) Then
            MsgBox("Tanggal yang dimasukkan keliru", MsgBoxStyle.Information, "Infromasi")
        Else
            tampilDataPembelian("", "", "", Format(Convert.ToDateTime(DateEdit1.EditValue), "yyyy-MM-dd"), Format(Convert.ToDateTime(DateEdit2.EditValue), "yyyy-MM-dd"))
        End If
    End Sub

    Private Sub btnreturbarang_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnreturbarang.ItemClick
        TampilTabPages(tabreturpembelian)
        DateEdit7.EditValue = Now
        DateEdit8.EditValue = Now

        ' The return list starts on today. Button8_Click later reloads it using whatever range
        ' these pickers hold then.
        tampilDataReturPembelian("", "", "", Format(Convert.ToDateTime(DateEdit7.EditValue), "yyyy-MM-dd"), Format(Convert.ToDateTime(DateEdit8.EditValue), "yyyy-MM-dd"))
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        If Convert.ToDateTime(DateEdit7.EditValue) > Convert.ToDateTime(DateEdit8.EditValue) Then
            MsgBox("Tanggal yang dimasukkan keliru", MsgBoxStyle.Information, "Infromasi")
        Else
            tampilDataReturPembelian("", "", "", Format(Convert.ToDateTime(DateEdit7.EditValue), "yyyy-MM-dd"), Format(Convert.ToDateTime(DateEdit8.EditValue), "yyyy-MM-dd"))
        End If
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Dim form As form_atur_expired = New form_atur_expired
        form.ShowDialog()
    End Sub
    Private Sub v_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles v.ItemClick
        TampilTabPages(tabpencarianprodukdidisplay)

        ' The lookups are filled before the first search so the user can refine it right away. The
        ' first search sends both ids empty.
        InitLookUpEtalaseDisplay(SearchLookUpEdit4)
        InitLookUpProduk(SearchLookUpEdit3)

        tampilDataCariProdukDisplay("", "")
    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        tampilDataCariProdukDisplay(Convert.ToString(SearchLookUpEdit3.EditValue), Convert.ToString(SearchLookUpEdit4.EditValue))
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim expiry_date As String
        ' Convert.ToString turns an unset picker (Nothing) into "", which maps to no expiry
        ' filter. Any set value is sent as yyyy-MM-dd.
        If Convert.ToString(DateEdit3.EditValue) = "" Then
            expiry_date = ""
        Else
            expiry_date = Format(Convert.ToDateTime(DateEdit3.EditValue), "yyyy-MM-dd")
        End If
        tampilDataCariProdukEtalase(Convert.ToString(SearchLookUpEdit5.EditValue), Convert.ToString(SearchLookUpEdit6.EditValue), expiry_date)
    End Sub

    Private Sub btnbarang_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnbarang.ItemClick
        TampilTabPages(tabProduk)
        TextBox1.Text = ""
        ComboBoxEdit1.SelectedIndex = 0
        ' Page 1 loads first. The page combo is built only afterwards because it needs the
        ' total_page_produk value that this call sets. If the call fails, the field keeps whatever
        ' value it had before.
        tampilDataProduk("", "", "", "", "1")
        isicomboboxhalaman(ComboBox6, total_page_produk, 1)
    End Sub

    ''' <summary>
    ''' True only while isicomboboxhalaman is rebuilding a page combo, so the selection handler can
    ''' tell its own changes from the user's.
    ''' </summary>
    Private mengisiHalaman As Boolean = False

    ''' <summary>
    ''' Adds the integers 1 to totaldata and then selects page by value. A totaldata of 0 or less
    ''' leaves the combo empty. For example, totaldata 3 and page 1 give the items 1, 2, 3 with 1
    ''' selected.
    ''' </summary>
    Sub isicomboboxhalaman(ByRef combo As ComboBox, ByVal totaldata As Integer, ByVal page As Integer)
        mengisiHalaman = True
        combo.Items.Clear()
        For i As Integer = 1 To totaldata
            combo.Items.Add(i)
        Next
        combo.SelectedItem = page
        mengisiHalaman = False
    End Sub

    Private Sub ComboBox6_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox6.SelectedIndexChanged
        ' Selecting the first page while the combo is being filled does not trigger a load from
        ' this handler. A user selecting page 1 reloads it.
        If ComboBox6.SelectedIndex <> 0 OrElse Not mengisiHalaman Then
            Dim jenis_produk As String
            ' Index 0 of ComboBoxEdit1 means no product type filter, so an empty jenis_produk is
            ' sent. Otherwise the item text is sent as the type.
            If ComboBoxEdit1.SelectedIndex = 0 Then
                jenis_produk = ""
            Else
                jenis_produk = Convert.ToString(ComboBoxEdit1.SelectedItem)
            End If
            ' The keyword, type and page come from the tab's controls, and the availability and
            ' display filters come from filter_produk.
            tampilDataProduk(TextBox1.Text, jenis_produk, filter_produk.available_only, filter_produk.display_only, Convert.ToString(ComboBox6.SelectedItem))
        End If
    End Sub

    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click
        Dim jenis_produk As String
        Dim form As form_produk = New form_produk
        ' The list reloads only when the product form closes with OK. The reload keeps the
        ' keyword, type and page but sends empty availability and display filters.
        If form.ShowDialog = DialogResult.OK Then
            If ComboBoxEdit1.SelectedIndex = 0 Then
                jenis_produk = ""
            Else
                jenis_produk = Convert.ToString(ComboBoxEdit1.SelectedItem)
            End If
            tampilDataProduk(TextBox1.Text, jenis_produk, "", "", Convert.ToString(ComboBox6.SelectedItem))
        End If
        ' The dialog is disposed explicitly because ShowDialog does not dispose the form when it
        ' closes.
        form.Dispose()
    End Sub

    Private Sub btnsales_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnsales.ItemClick
        TampilTabPages(tabPromo)

        tampilDataPromo()
    End Sub

    Private Sub BarButtonItem14_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem14.ItemClick
        TampilTabPages(tabPencarianProdukdiEtalase)

        InitLookUpEtalaseGudang(SearchLookUpEdit6)
        InitLookUpProduk(SearchLookUpEdit5)

        tampilDataCariProdukEtalase("", "", "")
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        TampilTabPages(tabhutang)
        DateEdit9.EditValue = Now
        DateEdit10.EditValue = Now
        ' The first load reads Now directly instead of the pickers, although both give today's
        ' range.
        tampilDataHutang("", "", Format(Now, "yyyy-MM-dd"), Format(Now, "yyyy-MM-dd"))
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        If Convert.ToDateTime(DateEdit9.EditValue) > Convert.ToDateTime(DateEdit10.EditValue) Then
            MsgBox("Tanggal yang dimasukkan keliru...", MsgBoxStyle.Exclamation, "Informasi")
        Else
            tampilDataHutang("", "", Format(Convert.ToDateTime(DateEdit9.EditValue), "yyyy-MM-dd"), Format(Convert.ToDateTime(DateEdit10.EditValue), "yyyy-MM-dd"))
        End If
    End Sub

    Private Sub XtraTabControl1_CloseButtonClick(sender As Object, e As EventArgs) Handles XtraTabControl1.CloseButtonClick
        ' The page is hidden rather than removed, so its controls and bound data stay on the tab
        ' control.
        Dim ClosePageButtonEventArgs As DevExpress.XtraTab.ViewInfo.ClosePageButtonEventArgs = TryCast(e, DevExpress.XtraTab.ViewInfo.ClosePageButtonEventArgs)
        TryCast(ClosePageButtonEventArgs.Page, DevExpress.XtraTab.XtraTabPage).PageVisible = False
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        ' The return form is prefilled from the purchase row that was focused in the list form's
        ' GridView4 when it closed with OK.
        Dim form As form_list_pembelian = New form_list_pembelian

        If form.ShowDialog = DialogResult.OK Then
            Dim formRetur As form_retur = New form_retur
            formRetur.id_pembelian = Convert.ToString(form.GridView4.GetRowCellValue(form.GridView4.FocusedRowHandle, "id_pembelian"))
            formRetur.dttglpembelian.EditValue = Convert.ToDateTime(form.GridView4.GetRowCellValue(form.GridView4.FocusedRowHandle, "tanggal_faktur"))
            formRetur.tbnomorfaktur.Text = Convert.ToString(form.GridView4.GetRowCellValue(form.GridView4.FocusedRowHandle, "nomor_faktur"))
            formRetur.tbsupplier.Text = Convert.ToString(form.GridView4.GetRowCellValue(form.GridView4.FocusedRowHandle, "nama_supplier"))

            If formRetur.ShowDialog = DialogResult.OK Then
                ' After a saved return, the list reloads using the range currently in DateEdit7
                ' and DateEdit8, not today's date.
                tampilDataReturPembelian("", "", "", Format(Convert.ToDateTime(DateEdit7.EditValue), "yyyy-MM-dd"), Format(Convert.ToDateTime(DateEdit8.EditValue), "yyyy-MM-dd"))
            End If
        End If
    End Sub
End Class
