' Loads lists from the server API into in-memory DataTables that back the form's grids. The
' create* methods define each table's typed columns once and bind the table to its grid. The
' tampilData* methods rebuild the shared pdata query string and send it to base_api.baseUrlCRUD as
' a GET request. On a good reply they store the returned token back in base_api.token, then
' deserialize the "data" property and add rows by position. Column order in a create* method must
' therefore match the argument order of the matching Rows.Add call. Each successful call replaces
' the token that the next call sends.
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Partial Public Class form_beranda
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Adding a column whose name already exists throws DuplicateNameException, so this must run
    ''' only once per table. Later Rows.Add calls fill these columns by position, in this order.
    ''' </summary>
    Sub createTableProduk()
        tableProduk.Columns.Add(New DataColumn("id_produk", GetType(String)))
        tableProduk.Columns.Add(New DataColumn("barcode", GetType(String)))
        tableProduk.Columns.Add(New DataColumn("nama_produk", GetType(String)))
        ' Cost and quantity columns are typed Decimal, so the grid sorts and sums them as numbers
        ' rather than as text.
        tableProduk.Columns.Add(New DataColumn("harga_pokok_produksi", GetType(Decimal)))
        tableProduk.Columns.Add(New DataColumn("jenis_produk", GetType(String)))
        tableProduk.Columns.Add(New DataColumn("nama_kategori", GetType(String)))
        tableProduk.Columns.Add(New DataColumn("stok_awal_nama_satuan", GetType(String)))
        tableProduk.Columns.Add(New DataColumn("stok_awal_qty", GetType(Decimal)))
        tableProduk.Columns.Add(New DataColumn("stok_keseluruhan", GetType(Decimal)))
        ' The grid is bound to the table object itself, so rows added or cleared later show up
        ' without binding again.
        GridControl24.DataSource = tableProduk
    End Sub
    ''' <summary>
    ''' The start and end dates are typed Date, so any loader must supply DateTime values or strings
    ''' that parse as dates. aktif stays a string and is shown as received.
    ''' </summary>
    Sub createTablePromo()
        tablePromo.Columns.Add(New DataColumn("id", GetType(String)))
        tablePromo.Columns.Add(New DataColumn("kode_promo", GetType(String)))
        tablePromo.Columns.Add(New DataColumn("keterangan", GetType(String)))
        tablePromo.Columns.Add(New DataColumn("date_start", GetType(Date)))
        tablePromo.Columns.Add(New DataColumn("date_end", GetType(Date)))
        tablePromo.Columns.Add(New DataColumn("aktif", GetType(String)))
        GridControl8.DataSource = tablePromo
    End Sub

    ''' <summary>
    ''' Opens the customer dialog modally and reloads the customer grid only when it returns OK. A
    ''' cancelled dialog leaves the current rows as they are.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim form_customer As New form_customer
        If form_customer.ShowDialog() = DialogResult.OK Then
            ' All four filters are empty strings, so every filter parameter goes to the server
            ' with an empty value.
            tampilDataCustomer("", "", "", "")
        End If
    End Sub
    ''' <summary>
    ''' Shows the customer tab first, then fetches the full unfiltered list into it.
    ''' </summary>
    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        TampilTabPages(tabCustomer)
        tampilDataCustomer("", "", "", "")
    End Sub

    ''' <summary>
    ''' Twelve columns. tampilDataHutang adds exactly twelve values in this order, ending with
    ''' deposit, so reordering a column here needs the same change in that Rows.Add call.
    ''' </summary>
    Sub createTableHutang()
        tableHutang.Columns.Add(New DataColumn("id_pembelian", GetType(String)))
        tableHutang.Columns.Add(New DataColumn("nomor_faktur", GetType(String)))
        tableHutang.Columns.Add(New DataColumn("tanggal_faktur", GetType(Date)))
        tableHutang.Columns.Add(New DataColumn("jatuh_tempo", GetType(Date)))
        tableHutang.Columns.Add(New DataColumn("keterangan", GetType(String)))
        tableHutang.Columns.Add(New DataColumn("penggunaan_deposit", GetType(Decimal)))
        tableHutang.Columns.Add(New DataColumn("tunai", GetType(Decimal)))
        tableHutang.Columns.Add(New DataColumn("total_kredit", GetType(Decimal)))
        tableHutang.Columns.Add(New DataColumn("sisa_kredit", GetType(Decimal)))
        tableHutang.Columns.Add(New DataColumn("nama_supplier", GetType(String)))
        tableHutang.Columns.Add(New DataColumn("nama_admin", GetType(String)))
        ' Only the debt table carries the supplier's deposit. The payment-history table below
        ' stops at nama_admin.
        tableHutang.Columns.Add(New DataColumn("deposit", GetType(Decimal)))
        GridControl6.DataSource = tableHutang
    End Sub
    ''' <summary>
    ''' Same layout as the debt table without deposit. tampilDataHistoryPembayaran adds eleven
    ''' values in this order.
    ''' </summary>
    Sub createTableHistoryPembayaran()
        tableHistoryPembayaran.Columns.Add(New DataColumn("id_pembelian", GetType(String)))
        tableHistoryPembayaran.Columns.Add(New DataColumn("nomor_faktur", GetType(String)))
        tableHistoryPembayaran.Columns.Add(New DataColumn("tanggal_faktur", GetType(Date)))
        tableHistoryPembayaran.Columns.Add(New DataColumn("jatuh_tempo", GetType(Date)))
        tableHistoryPembayaran.Columns.Add(New DataColumn("keterangan", GetType(String)))
        tableHistoryPembayaran.Columns.Add(New DataColumn("penggunaan_deposit", GetType(Decimal)))
        tableHistoryPembayaran.Columns.Add(New DataColumn("tunai", GetType(Decimal)))
        tableHistoryPembayaran.Columns.Add(New DataColumn("total_kredit", GetType(Decimal)))
        tableHistoryPembayaran.Columns.Add(New DataColumn("sisa_kredit", GetType(Decimal)))
        tableHistoryPembayaran.Columns.Add(New DataColumn("nama_supplier", GetType(String)))
        tableHistoryPembayaran.Columns.Add(New DataColumn("nama_admin", GetType(String)))
        GridControl9.DataSource = tableHistoryPembayaran
    End Sub
    ''' <summary>
    ''' Requests customer/list and refills tableCustomer. Control passes through a transport check
    ''' (base_api.sukses), then the API's own sukses flag, then the token refresh, and finally row
    ''' loading.
    ''' </summary>
    Private Sub tampilDataCustomer(ByVal katakunci As String, ByVal no_customer As String, ByVal id_customer As String, ByVal id_kota As String)
        Try
            ' The grid is unbound before the request, so after any failure or exception it stays
            ' empty rather than showing stale rows.
            GridControl2.DataSource = Nothing

            ' Values are appended as they are, with no encoding.
            pdata = "katakunci=" + katakunci
            pdata = pdata + "&no_customer=" + no_customer
            pdata = pdata + "&id_customer=" + id_customer

            ' The outlet id and the current token are appended last. The token is the one saved
            ' from the previous successful reply.
            pdata = pdata + "&id_outlet=" + base_api.id_outlet
            pdata = pdata + "&token=" + base_api.token
            Dim data As JObject = base_api.baseUrlCRUD("customer/list", pdata, "GET")
            ' base_api.sukses tells whether the server was reached. data("sukses") is the API's
            ' own result flag. A JSON true gives "True" from ToString, which is why the check
            ' compares against that text.
            If base_api.sukses = True Then
                If data("sukses").ToString = "True" Then
                    ' The token is replaced only on a successful reply. On the failure branches
                    ' the old token is kept for the next request.
                    base_api.token = data("token").ToString

                    ' Walks every top-level property but acts only on "data". Other properties
                    ' such as token are skipped. If "data" is absent, the table is not cleared and
                    ' the grid stays unbound.
                    Dim result As List(Of JToken) = data.Children().ToList
                    For Each item As JProperty In result
                        item.CreateReader()
                        Select Case item.Name
                            Case "data"
                                ' Clearing before refilling keeps repeated searches from piling up
                                ' rows.
                                tableCustomer.Clear()
                                Dim itemData As List(Of Customer) = JsonConvert.DeserializeObject(Of List(Of Customer))(item.Value.ToString)
                                For Each itm As Customer In itemData
                                    ' Values are added by position into tableCustomer's columns.
                                    ' If any conversion throws, the rows added so far remain in
                                    ' the table, the grid stays unbound and the catch block
                                    ' handles the error.
                                    tableCustomer.Rows.Add(itm.id_customer, itm.no_customer, itm.nama_customer, itm.deposit, itm.alamat, itm.no_telp, Convert.ToDecimal(itm.poin), itm.kota, itm.provinsi, itm.id_kota)
                                Next
                                GridControl2.DataSource = tableCustomer
                        End Select
                    Next
                Else
                    ' The server's failure text is shown in an information box titled "Pesan". The
                    ' grid stays unbound.
                    MsgBox(data("gagal_detail"), MsgBoxStyle.Information, "Pesan")
                End If
            Else
                ' Shown when baseUrlCRUD could not complete the call, before any field of data is
                ' read.
                MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information)
            End If

        Catch ex As Exception
            ' This also catches a reply with no "sukses" key. The JObject indexer then returns
            ' Nothing, so calling ToString on it throws.
            viewErrorCatch(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Sends all nine preorder filters, including the three *_only flags, as raw strings to
    ''' pembelian/preorder/list. The outlet is added from base_api.
    ''' </summary>
    Private Sub tampilDataPoPembelian(ByVal no_preorder As String, ByVal id_supplier As String, ByVal id_pegawai As String, ByVal id_produk As String, ByVal ordered_only As String, ByVal open_only As String, ByVal acc_only As String, ByVal start_date As String, ByVal end_date As String)
        Try
            GridControl4.DataSource = Nothing

            pdata = "no_preorder=" + no_preorder
            pdata = pdata + "&id_supplier=" + id_supplier
            pdata = pdata + "&id_pegawai=" + id_pegawai
            pdata = pdata + "&id_produk=" + id_produk
            pdata = pdata + "&ordered_only=" + ordered_only
            pdata = pdata + "&open_only=" + open_only
            pdata = pdata + "&acc_only=" + acc_only
            pdata = pdata + "&start_date=" + start_date
            pdata = pdata + "&end_date=" + end_date

            pdata = pdata + "&id_outlet=" + base_api.id_outlet
            pdata = pdata + "&token=" + base_api.token
            Dim data As JObject = base_api.baseUrlCRUD("pembelian/preorder/list", pdata, "GET")
            If base_api.sukses = True Then
                If data("sukses").ToString = "True" Then
                    base_api.token = data("token").ToString

                    Dim result As List(Of JToken) = data.Children().ToList
                    For Each item As JProperty In result
                        item.CreateReader()
                        Select Case item.Name
                            Case "data"
                                tablePOPembelian.Clear()
                                Dim itemData As List(Of Preorder) = JsonConvert.DeserializeObject(Of List(Of Preorder))(item.Value.ToString)
                                For Each itm As Preorder In itemData
                                    ' ordered_datetime is added without conversion, unlike the
                                    ' purchase loaders, which convert their dates with
                                    ' Convert.ToDateTime.
                                    tablePOPembelian.Rows.Add(itm.id_preorder, itm.nomor_preorder, itm.status, itm.ordered_datetime, itm.keterangan, itm.nama_supplier, itm.nama_pegawai_acc)
                                Next
                                GridControl4.DataSource = tablePOPembelian
                        End Select
                    Next
                Else
                    MsgBox(data("gagal_detail"), MsgBoxStyle.Information, "Pesan")
                End If
            Else
                MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information)
            End If

        Catch ex As Exception
            viewErrorCatch(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Fills tablePembelian from pembelian/list. Unlike the customer and preorder lists, no
    ''' id_outlet is appended, only the token. utang_only comes from the caller.
    ''' </summary>
    Private Sub tampilDataPembelian(ByVal nomor_faktur As String, ByVal id_produk As String, ByVal utang_only As String, ByVal start_date As String, ByVal end_date As String)
        Try
            GridControl3.DataSource = Nothing

            pdata = "nomor_faktur=" + nomor_faktur
            pdata = pdata + "&id_produk=" + id_produk
            ' Sends the same parameter that tampilDataHutang fixes to "1" and
            ' tampilDataHistoryPembayaran sends empty.
            pdata = pdata + "&utang_only=" + utang_only
            pdata = pdata + "&start_date=" + start_date
            pdata = pdata + "&end_date=" + end_date

            pdata = pdata + "&token=" + base_api.token
            Dim data As JObject = base_api.baseUrlCRUD("pembelian/list", pdata, "GET")
            If base_api.sukses = True Then
                If data("sukses").ToString = "True" Then
                    base_api.token = data("token").ToString

                    Dim result As List(Of JToken) = data.Children().ToList
                    For Each item As JProperty In result
                        item.CreateReader()
                        Select Case item.Name
                            Case "data"
                                tablePembelian.Clear()
                                Dim itemData As List(Of Pembelian) = JsonConvert.DeserializeObject(Of List(Of Pembelian))(item.Value.ToString)
                                For Each itm As Pembelian In itemData
                                    ' Fourteen values in all, the last three being discount
                                    ' fields. Convert.ToDateTime parses the date strings with the
                                    ' current culture, so a format it cannot read throws and goes
                                    ' to the catch block.
                                    tablePembelian.Rows.Add(itm.id_pembelian, itm.nomor_faktur, Convert.ToDateTime(itm.tanggal_faktur), Convert.ToDateTime(itm.jatuh_tempo), itm.keterangan, Convert.ToDecimal(itm.penggunaan_deposit), Convert.ToDecimal(itm.tunai), Convert.ToDecimal(itm.total_kredit), Convert.ToDecimal(itm.sisa_kredit), itm.nama_supplier, itm.nama_admin, Convert.ToDecimal(itm.potongan_nominal_nota_awal), Convert.ToDecimal(itm.potongan_nominal_nota_akhir), Convert.ToDecimal(itm.persentase_potongan_nota))
                                Next
                                GridControl3.DataSource = tablePembelian
                        End Select
                    Next
                Else
                    MsgBox(data("gagal_detail"), MsgBoxStyle.Information, "Pesan")
                End If
            Else
                MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information)
            End If

        Catch ex As Exception
            viewErrorCatch(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Calls the same pembelian/list endpoint as tampilDataPembelian, but with utang_only fixed,
    ''' and loads into tableHutang on GridControl6.
    ''' </summary>
    Private Sub tampilDataHutang(ByVal nomor_faktur As String, ByVal id_produk As String, ByVal start_date As String, ByVal end_date As String)
        Try
            GridControl6.DataSource = Nothing

            pdata = "nomor_faktur=" + nomor_faktur
            pdata = pdata + "&id_produk=" + id_produk
            ' For example, with an invoice number "F1" and other filters empty, the string begins
            ' "nomor_faktur=F1&id_produk=&utang_only=1&start_date=".
            pdata = pdata + "&utang_only=1"
            pdata = pdata + "&start_date=" + start_date
            pdata = pdata + "&end_date=" + end_date

            pdata = pdata + "&token=" + base_api.token
            Dim data As JObject = base_api.baseUrlCRUD("pembelian/list", pdata, "GET")
            If base_api.sukses = True Then
                If data("sukses").ToString = "True" Then
                    base_api.token = data("token").ToString

                    Dim result As List(Of JToken) = data.Children().ToList
                    For Each item As JProperty In result
                        item.CreateReader()
                        Select Case item.Name
                            Case "data"
                                tableHutang.Clear()
                                Dim itemData As List(Of Pembelian) = JsonConvert.DeserializeObject(Of List(Of Pembelian))(item.Value.ToString)
                                For Each itm As Pembelian In itemData
                                    ' These twelve values line up one-to-one with the columns from
                                    ' createTableHutang, and deposit is converted to Decimal to
                                    ' match that column's type.
                                    tableHutang.Rows.Add(itm.id_pembelian, itm.nomor_faktur, Convert.ToDateTime(itm.tanggal_faktur), Convert.ToDateTime(itm.jatuh_tempo), itm.keterangan, Convert.ToDecimal(itm.penggunaan_deposit), Convert.ToDecimal(itm.tunai), Convert.ToDecimal(itm.total_kredit), Convert.ToDecimal(itm.sisa_kredit), itm.nama_supplier, itm.nama_admin, Convert.ToDecimal(itm.deposit))
                                Next
                                GridControl6.DataSource = tableHutang
                        End Select
                    Next
                Else
                    MsgBox(data("gagal_detail"), MsgBoxStyle.Information, "Pesan")
                End If
            Else
                MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information)
            End If

        Catch ex As Exception
            viewErrorCatch(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Also uses pembelian/list, but sends utang_only with an empty value, and loads the reply into
    ''' tableHistoryPembayaran on GridControl9.
    ''' </summary>
    Private Sub tampilDataHistoryPembayaran(ByVal nomor_faktur As String, ByVal id_produk As String, ByVal start_date As String, ByVal end_date As String)
        Try
            GridControl9.DataSource = Nothing

            pdata = "nomor_faktur=" + nomor_faktur
            pdata = pdata + "&id_produk=" + id_produk
            ' The key is kept but given no value. This differs from tampilDataHutang only in this
            ' parameter.
            pdata = pdata + "&utang_only="
            pdata = pdata + "&start_date=" + start_date
            pdata = pdata + "&end_date=" + end_date

            pdata = pdata + "&token=" + base_api.token
            Dim data As JObject = base_api.baseUrlCRUD("pembelian/list", pdata, "GET")
            If base_api.sukses = True Then
                If data("sukses").ToString = "True" Then
                    base_api.token = data("token").ToString

                    Dim result As List(Of JToken) = data.Children().ToList
                    For Each item As JProperty In result
                        item.CreateReader()
                        Select Case item.Name
                            Case "data"
                                tableHistoryPembayaran.Clear()
                                Dim itemData As List(Of Pembelian) = JsonConvert.DeserializeObject(Of List(Of Pembelian))(item.Value.ToString)
                                For Each itm As Pembelian In itemData
                                    ' Eleven values, matching createTableHistoryPembayaran.
                                    ' deposit is left out even though the same Pembelian objects
                                    ' are read.
                                    tableHistoryPembayaran.Rows.Add(itm.id_pembelian, itm.nomor_faktur, Convert.ToDateTime(itm.tanggal_faktur), Convert.ToDateTime(itm.jatuh_tempo), itm.keterangan, Convert.ToDecimal(itm.penggunaan_deposit), Convert.ToDecimal(itm.tunai), Convert.ToDecimal(itm.total_kredit), Convert.ToDecimal(itm.sisa_kredit), itm.nama_supplier, itm.nama_admin)
                                Next
                                GridControl9.DataSource = tableHistoryPembayaran
                        End Select
                    Next
                Else
                    MsgBox(data("gagal_detail"), MsgBoxStyle.Information, "Pesan")
                End If
            Else
                MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information)
            End If

        Catch ex As Exception
            viewErrorCatch(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Lists purchase returns from pembelian/list_retur into tableReturPembelian on GridControl5.
    ''' The tgl_retur argument is sent under the key tanggal_retur.
    ''' </summary>
    Private Sub tampilDataReturPembelian(ByVal id_supplier As String, ByVal id_pembelian As String, ByVal tgl_retur As String, ByVal start_date As String, ByVal end_date As String)
        Try
            GridControl5.DataSource = Nothing

            pdata = "id_supplier=" + id_supplier
            pdata = pdata + "&id_pembelian=" + id_pembelian
            pdata = pdata + "&tanggal_retur=" + tgl_retur
            pdata = pdata + "&start_date=" + start_date
            pdata = pdata + "&end_date=" + end_date

            pdata = pdata + "&token=" + base_api.token
            Dim data As JObject = base_api.baseUrlCRUD("pembelian/list_retur", pdata, "GET")
            If base_api.sukses = True Then
                If data("sukses").ToString = "True" Then
                    base_api.token = data("token").ToString

                    Dim result As List(Of JToken) = data.Children().ToList
                    For Each item As JProperty In result
                        item.CreateReader()
                        Select Case item.Name
                            Case "data"
                                tableReturPembelian.Clear()
                                Dim itemData As List(Of ReturPembelian) = JsonConvert.DeserializeObject(Of List(Of ReturPembelian))(item.Value.ToString)
                                For Each itm As ReturPembelian In itemData
                                    ' Eight values per return. The return date goes through
                                    ' Convert.ToDateTime, and both deposit amounts go through
                                    ' Convert.ToDecimal before they are added.
                                    tableReturPembelian.Rows.Add(itm.id_retur, itm.nomor_transaksi, itm.id_pembelian, Convert.ToDateTime(itm.tanggal_retur), Convert.ToDecimal(itm.terima_deposit), Convert.ToDecimal(itm.deposit_potong_utang), itm.nama_supplier, itm.nama_pegawai)
                                Next
                                GridControl5.DataSource = tableReturPembelian
                        End Select
                    Next
                Else
                    MsgBox(data("gagal_detail"), MsgBoxStyle.Information, "Pesan")
                End If
            Else
                MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information)
            End If

        Catch ex As Exception
            viewErrorCatch(ex)
        End Try
    End Sub

End Class
