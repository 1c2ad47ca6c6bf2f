' Fills and drives several tabs of the main ribbon form: the receivables list, the stock opname
' list, promos, sales and sales returns. Each loader builds a query string in the shared field
' pdata, ending with the current token, and sends it through baseUrlCRUD. It reads the reply only
' when the connection flag sukses is set and the reply's own "sukses" value is "True". It then
' stores the token from the reply, which the next request sends, and binds the "data" property to
' a grid. The click handlers copy values from the focused grid row into a child dialog, and
' several of them reload their list when that dialog returns OK.
Imports System.Security.Cryptography
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base.ViewInfo
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraSplashScreen
Imports MySql.Data.MySqlClient
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Partial Class form_beranda
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Loads credit sales for the receivables grid (GridControl7). utang_only, id_customer and the
    ''' dates are sent to the server, but status_lunas is never sent; it only filters rows locally
    ''' after the reply arrives. Values are joined into pdata as they are, without URL encoding. The
    ''' method has no Try block, so a conversion error propagates to the caller.
    ''' </summary>
    Private Sub tampilDataPiutang(ByVal utang_only As String, ByVal status_lunas As String, ByVal id_customer As String, ByVal start_date As String, ByVal end_date As String)

        ' The grid is unbound first, so it stays empty if the request fails or the reply has no
        ' "data" property.
        GridControl7.DataSource = Nothing

        ' Plain assignment rather than += resets the shared pdata left over from any earlier
        ' request.
        pdata = "utang_only=" & utang_only
        pdata += "&id_customer=" & id_customer
        pdata += "&start_date=" & start_date
        pdata += "&end_date=" & end_date
        pdata += "&token=" & token

        ' Two checks guard the reply: the sukses field for the connection, and the reply's own
        ' "sukses" property for the server result.
        Dim hasil As JObject = baseUrlCRUD("penjualan/list", pdata, "GET")

        If (sukses) Then
            ' The token is stored as soon as the connection succeeds, even when the reply's
            ' "sukses" value is not "True".
            token = Convert.ToString(hasil.GetValue("token"))

            'get status dari hasil
            If (Convert.ToString(hasil.GetValue("sukses")) = "True") Then
                ' Every child of a JObject is a JProperty, so the cast in the loop holds; only the
                ' property named "data" is used and the rest are ignored.
                Dim jObjects As List(Of JToken) = hasil.Children().ToList

                For Each jobject As JProperty In jObjects
                    jobject.CreateReader()

                    'get data dari result
                    Select Case jobject.Name

                        Case "data"
                            ' Both form-level tables are emptied before refilling, so rows from an
                            ' earlier load never mix with the new ones.
                            table_dump.Clear()
                            tableDaftarPiutang.Clear()
                            ' Rows are added by position, so tableDaftarPiutang's column order
                            ' must be id_penjualan, nomor_nota, tanggal_transaksi, nama_customer,
                            ' total_kredit, sisa_kredit, jatuh_tempo, id_customer; the filter
                            ' below reads columns 0 to 7 in that order. A date string that cannot
                            ' be parsed throws here.
                            Dim list As List(Of Penjualan) = JsonConvert.DeserializeObject(Of List(Of Penjualan))(jobject.Value.ToString)
                            For Each row In list
                                tableDaftarPiutang.Rows.Add(row.id_penjualan, row.nomor_nota, Convert.ToDateTime(row.tanggal_transaksi), row.nama_customer, row.total_kredit, row.sisa_kredit, Convert.ToDateTime(row.jatuh_tempo), row.id_customer)
                            Next
                            table_dump.Clear()
                            For x As Integer = 0 To tableDaftarPiutang.Rows.Count - 1
                                ' Worked text comparisons: total_kredit "150000" > "0" passes, and
                                ' "0" does not; "0.00" also passes because a longer string that
                                ' starts with "0" sorts after "0". A sisa_kredit of "0.00" is not
                                ' equal to "0", so that row fails the paid-off test.
                                If status_lunas = "1" Then
                                    ' status_lunas "1" keeps only sales that were on credit and have
                                    ' nothing left to pay. Both values are compared as text, not
                                    ' as numbers.
                                    If Convert.ToString(tableDaftarPiutang.Rows(x)(4)) > "0" And Convert.ToString(tableDaftarPiutang.Rows(x)(5)) = "0" Then
                                        ' The row is copied by column name into table_dump, so
                                        ' table_dump must define these eight columns; the dates
                                        ' are converted back to DateTime.
                                        Dim row As DataRow = table_dump.NewRow
                                        row("id_penjualan") = Convert.ToString(tableDaftarPiutang.Rows(x)(0))
                                        row("nomor_nota") = Convert.ToString(tableDaftarPiutang.Rows(x)(1))
                                        row("tanggal_transaksi") = Convert.ToDateTime(tableDaftarPiutang.Rows(x)(2))
                                        row("nama_customer") = Convert.ToString(tableDaftarPiutang.Rows(x)(3))
                                        row("total_kredit") = Convert.ToString(tableDaftarPiutang.Rows(x)(4))
                                        row("sisa_kredit") = Convert.ToString(tableDaftarPiutang.Rows(x)(5))
                                        row("jatuh_tempo") = Convert.ToDateTime(tableDaftarPiutang.Rows(x)(6))
                                        row("id_customer") = Convert.ToString(tableDaftarPiutang.Rows(x)(7))
                                        table_dump.Rows.Add(row)
                                    End If
                                Else
                                    ' Any other status_lunas keeps every sale with a total_kredit above
                                    ' "0", whether or not it is paid off.
                                    If Convert.ToString(tableDaftarPiutang.Rows(x)(4)) > "0" Then
                                        Dim row As DataRow = table_dump.NewRow
                                        row("id_penjualan") = Convert.ToString(tableDaftarPiutang.Rows(x)(0))
                                        row("nomor_nota") = Convert.ToString(tableDaftarPiutang.Rows(x)(1))
                                        row("tanggal_transaksi") = Convert.ToDateTime(tableDaftarPiutang.Rows(x)(2))
                                        row("nama_customer") = Convert.ToString(tableDaftarPiutang.Rows(x)(3))
                                        row("total_kredit") = Convert.ToString(tableDaftarPiutang.Rows(x)(4))
                                        row("sisa_kredit") = Convert.ToString(tableDaftarPiutang.Rows(x)(5))
                                        row("jatuh_tempo") = Convert.ToDateTime(tableDaftarPiutang.Rows(x)(6))
                                        row("id_customer") = Convert.ToString(tableDaftarPiutang.Rows(x)(7))
                                        table_dump.Rows.Add(row)
                                    End If
                                End If
                            Next
                            ' The grid shows the filtered copy, table_dump, not the raw
                            ' tableDaftarPiutang.
                            GridControl7.DataSource = table_dump
                    End Select
                Next
            Else
                MsgBox(hasil.GetValue("gagal_detail"), MsgBoxStyle.Information, "Pesan")
            End If
        Else
            MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information)
        End If

    End Sub

    ''' <summary>
    ''' Loads stock opname records into GridControl12 using the same request and token pattern as
    ''' the receivables loader. Here the token is read only after the reply reports success. Any
    ''' exception goes to viewErrorCatch instead of leaving the method.
    ''' </summary>
    Private Sub tampilDataStokOpname(ByVal id_produk As String, ByVal id_satuan As String, ByVal jenis_sumber As String, ByVal id_pegawai As String, ByVal jenis_opname As String)
        Try

            GridControl12.DataSource = Nothing

            pdata = "id_produk=" & id_produk
            pdata += "&id_satuan=" & id_satuan
            pdata += "&jenis_sumber=" & jenis_sumber
            pdata += "&id_pegawai=" & id_pegawai
            pdata += "&jenis_opname=" & jenis_opname
            pdata += "&token=" & token

            Dim hasil As JObject = baseUrlCRUD("produk/list_stok_opname", pdata, "GET")

            If (sukses) Then
                If hasil.Item("sukses").ToString = "True" Then

                    token = hasil.Item("token").ToString
                    Dim jObjects As List(Of JToken) = hasil.Children().ToList

                    For Each jobject As JProperty In jObjects
                        jobject.CreateReader()

                        'get data dari result
                        Select Case jobject.Name
                            Case "data"
                                ' The "data" array is turned straight into a DataTable, so the
                                ' grid's columns come from the field names in the reply.
                                GridControl12.DataSource = JsonConvert.DeserializeObject(Of DataTable)(jobject.Value.ToString)
                        End Select
                    Next
                Else
                    MsgBox(hasil.GetValue("gagal_detail"), MsgBoxStyle.Information, "Pesan")
                End If
            Else
                MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            viewErrorCatch(ex)
        End Try
    End Sub

    Private Sub Button26_Click(sender As Object, e As EventArgs) Handles Button26.Click
        ' Index 0 of ComboBoxEdit1 is treated as "all types" and sent as an empty string; any
        ' other choice is sent as its text.
        Dim jenis_produk As String = If(ComboBoxEdit1.SelectedIndex = 0, "", Convert.ToString(ComboBoxEdit1.SelectedItem))
        ' The page to load is the item currently selected in ComboBox6.
        tampilDataProduk(TextBox1.Text, jenis_produk, filter_produk.available_only, filter_produk.display_only, Convert.ToString(ComboBox6.SelectedItem))
        ' The page list is refilled after the load, using whatever value total_page_produk holds
        ' at that point.
        isicomboboxhalaman(ComboBox6, total_page_produk, 1)
    End Sub

    ''' <summary>
    ''' Opens the payment dialog for the payable in the focused GridView6 row. The deposit and
    ''' remaining credit are passed twice, as decimals for calculation and as text for display.
    ''' </summary>
    Private Sub GridView6_DoubleClick(sender As Object, e As EventArgs) Handles GridView6.DoubleClick
        Dim index As Integer = GridView6.FocusedRowHandle

        Dim formdata As New form_bayar_utang_pembelian()
        formdata.id_pembelian = Convert.ToString(GridView6.GetRowCellValue(index, "id_pembelian"))
        formdata.saldo_deposit = Convert.ToDecimal(GridView6.GetRowCellValue(index, "deposit"))
        formdata.tbnamasupplier.Text = Convert.ToString(GridView6.GetRowCellValue(index, "nama_supplier"))
        formdata.tbsaldodeposit.Text = Convert.ToString(GridView6.GetRowCellValue(index, "deposit"))
        formdata.sisa_kredit = Convert.ToDecimal(GridView6.GetRowCellValue(index, "sisa_kredit"))
        formdata.tbsisakredit.Text = Convert.ToString(GridView6.GetRowCellValue(index, "sisa_kredit"))
        If formdata.ShowDialog = DialogResult.OK Then
            ' After a payment, the payables list is reloaded with the two filters left empty and
            ' the DateEdit9–DateEdit10 range formatted as yyyy-MM-dd.
            tampilDataHutang("", "", Format(Convert.ToDateTime(DateEdit9.EditValue), "yyyy-MM-dd"), Format(Convert.ToDateTime(DateEdit10.EditValue), "yyyy-MM-dd"))
        End If
    End Sub

    Private Sub btntransferproduk_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btntransferproduk.ItemClick
        Dim formdata As New form_transfer_produk

        formdata.ShowDialog()
    End Sub

    Private Sub Button27_Click(sender As Object, e As EventArgs) Handles Button27.Click
        Dim formdata As New form_konversi_produksi
        formdata.ShowDialog()
    End Sub

    Private Sub BarButtonItem11_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem11.ItemClick
        Dim formdata As New form_akun
        formdata.ShowDialog()
    End Sub

    Private Sub BarButtonItem16_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem16.ItemClick
        ' The tab is shown first, then the list is loaded with every filter empty.
        TampilTabPages(tabStokOpname)
        tampilDataStokOpname("", "", "", "", "")
    End Sub

    Private Sub Button30_Click(sender As Object, e As EventArgs) Handles Button30.Click
        ' The picker dialog decides which grid supplies the product. When jenis_sumber is
        ' "DISPLAY", values come from GridView31 and its display columns. Any other value reads
        ' GridView33 and its etalase columns. In either case the chosen location id goes into
        ' id_etalase_display.
        Dim formdata As New form_pilih_produk_etalase_display
        If formdata.ShowDialog = DialogResult.OK Then
            Dim form_input As New form_stok_opname
            form_input.jenis_sumber = formdata.jenis_sumber
            If formdata.jenis_sumber = "DISPLAY" Then
                form_input.id_produk = Convert.ToString(formdata.GridView31.GetRowCellValue(formdata.GridView31.FocusedRowHandle, "id_produk"))
                form_input.id_satuan = Convert.ToString(formdata.GridView31.GetRowCellValue(formdata.GridView31.FocusedRowHandle, "id_satuan"))
                form_input.id_etalase_display = Convert.ToString(formdata.GridView31.GetRowCellValue(formdata.GridView31.FocusedRowHandle, "id_display"))
                form_input.tbnamaproduk.Text = Convert.ToString(formdata.GridView31.GetRowCellValue(formdata.GridView31.FocusedRowHandle, "nama_produk"))
                form_input.tbsatuan.Text = Convert.ToString(formdata.GridView31.GetRowCellValue(formdata.GridView31.FocusedRowHandle, "nama_satuan"))
                form_input.tbsumber.Text = Convert.ToString(formdata.GridView31.GetRowCellValue(formdata.GridView31.FocusedRowHandle, "nama_display"))
            Else
                form_input.id_produk = Convert.ToString(formdata.GridView33.GetRowCellValue(formdata.GridView33.FocusedRowHandle, "id_produk"))
                form_input.id_satuan = Convert.ToString(formdata.GridView33.GetRowCellValue(formdata.GridView33.FocusedRowHandle, "id_satuan"))
                form_input.id_etalase_display = Convert.ToString(formdata.GridView33.GetRowCellValue(formdata.GridView33.FocusedRowHandle, "id_etalase"))
                form_input.tbnamaproduk.Text = Convert.ToString(formdata.GridView33.GetRowCellValue(formdata.GridView33.FocusedRowHandle, "nama_produk"))
                form_input.tbsatuan.Text = Convert.ToString(formdata.GridView33.GetRowCellValue(formdata.GridView33.FocusedRowHandle, "nama_kemasan"))
                form_input.tbsumber.Text = Convert.ToString(formdata.GridView33.GetRowCellValue(formdata.GridView33.FocusedRowHandle, "nama_etalase"))
                ' Only the etalase branch fills in an expiry date; a display item leaves DateEdit1
                ' unchanged.
                form_input.DateEdit1.EditValue = Convert.ToDateTime(formdata.GridView33.GetRowCellValue(formdata.GridView33.FocusedRowHandle, "expiry_date"))
            End If
            ' The stock opname list is reloaded, with no filters, only when the input form returns
            ' OK.
            If form_input.ShowDialog = DialogResult.OK Then
                tampilDataStokOpname("", "", "", "", "")
            End If
        End If
    End Sub

    Private Sub Button31_Click(sender As Object, e As EventArgs) Handles Button31.Click
        Dim jenis_opname As String = ""
        ' A single-line nested If: rbhilang gives "HILANG", otherwise rbrusak gives "RUSAK", and
        ' with neither checked the empty string is sent, so no type is filtered.
        If rbhilang.Checked Then jenis_opname = "HILANG" Else If rbrusak.Checked Then jenis_opname = "RUSAK"
        tampilDataStokOpname("", "", "", "", jenis_opname)
    End Sub

    Private Sub GridView8_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView8.KeyDown
        'delete row
        Dim hasil As JObject
        ' Deletion needs Ctrl+Delete with exactly the Control modifier; plain Delete and
        ' Ctrl+Shift+Delete both do nothing.
        If e.KeyCode = Keys.Delete And e.Modifiers = Keys.Control Then
            If MessageBox.Show("Apakah anda yakin ingin hapus data ini?", "Konfirmasi", MessageBoxButtons.YesNo) <> DialogResult.Yes Then
                Return
            End If

            Try

                pdata = ""
                ' The promo id comes from the focused row's "id" cell.
                pdata = "id=" & Convert.ToString(GridView8.GetRowCellValue(GridView8.FocusedRowHandle, "id"))
                pdata += "&token=" & token

                ' The delete is sent as POST and carries the current token like the list requests.
                hasil = baseUrlCRUD("promo/delete/promo", pdata, "POST")

                If sukses Then
                    'get status dari hasil
                    If (hasil("sukses").ToString = "True") Then
                        'token baru
                        token = hasil("token").ToString


                        ' A log entry is written only after the server confirms the delete, and it
                        ' records the request data sent.
                        createXMLLog(nama & " MELAKUKAN PENGHAPUSAN PROMO", pdata)

                        SplashScreenManager.CloseForm(False)
                        MsgBox("Hapus data berhasil!", MsgBoxStyle.Information, "Pesan")
                        Dim view As GridView = CType(sender, GridView)
                        ' The row is removed from the grid locally instead of reloading the list.
                        ' The sender is GridView8, the only view this handler is attached to.
                        view.DeleteRow(view.FocusedRowHandle)
                        Return
                    Else
                        SplashScreenManager.CloseForm(False)
                        'get gagal_detail dari hasil
                        MsgBox(hasil("gagal_detail"), MsgBoxStyle.Information, "Pesan")
                        Exit Sub
                    End If
                Else
                    MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information)
                End If

            Catch ex As Exception
                viewErrorCatch(ex)
            End Try
        End If
    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        Dim formdata As New form_promo
        If formdata.ShowDialog = DialogResult.OK Then
            ' The promo list is refreshed only when the promo form returns OK.
            tampilDataPromo()
        End If

    End Sub
    Private Sub rbpercustpiutang_CheckedChanged(sender As Object, e As EventArgs) Handles rbpercustpiutang.CheckedChanged
        ' The customer search is enabled only while the per-customer option is chosen;
        ' rbsemuacustpiutang turns it off again.
        searchcustomerpiutang.Enabled = True
    End Sub

    Private Sub GridControl7_DoubleClick(sender As Object, e As EventArgs) Handles GridControl7.DoubleClick
        ' A row counts as having no receivable when its customer name is empty or total_kredit
        ' reads exactly "0" as text; "0.00" would pass this check.
        If (Convert.ToString(GridView7.GetRowCellValue(GridView7.FocusedRowHandle, "nama_customer")) = "") Or Convert.ToString(GridView7.GetRowCellValue(GridView7.FocusedRowHandle, "total_kredit")) = "0" Then
            MsgBox("Transaksi ini tidak ada piutang.", MsgBoxStyle.Information, "Pesan")
            Return
        End If
        ' The receivable dialog is filled from the focused row; the list is not reloaded after it
        ' closes.
        Dim formdata As New form_input_piutang()
        formdata.TxtTransaksi.Text = GridView7.GetRowCellValue(GridView7.FocusedRowHandle, "nomor_nota").ToString
        formdata.id = GridView7.GetRowCellValue(GridView7.FocusedRowHandle, "id_penjualan").ToString
        formdata.id_customer = GridView7.GetRowCellValue(GridView7.FocusedRowHandle, "id_customer").ToString
        formdata.TxtCustomer.Text = GridView7.GetRowCellValue(GridView7.FocusedRowHandle, "nama_customer").ToString
        formdata.Txttgl.Text = GridView7.GetRowCellValue(GridView7.FocusedRowHandle, "tanggal_transaksi").ToString
        formdata.TxtJatuh.Text = GridView7.GetRowCellValue(GridView7.FocusedRowHandle, "jatuh_tempo").ToString
        formdata.TxtSisa.Text = GridView7.GetRowCellValue(GridView7.FocusedRowHandle, "sisa_kredit").ToString
        formdata.ShowDialog()
    End Sub

    Private Sub rbsemuacustpiutang_CheckedChanged(sender As Object, e As EventArgs) Handles rbsemuacustpiutang.CheckedChanged
        searchcustomerpiutang.Enabled = False
    End Sub

    Private Sub GridView8_DoubleClick(sender As Object, e As EventArgs) Handles GridView8.DoubleClick
        Dim formdata As New form_detail_promo()
        ' The promo id and fields from the focused row seed the detail form; the promo list
        ' reloads after an OK result.
        formdata.id_promo = Convert.ToString(GridView8.GetRowCellValue(GridView8.FocusedRowHandle, "id"))
        formdata.tbkodeproduk.Text = Convert.ToString(GridView8.GetRowCellValue(GridView8.FocusedRowHandle, "kode_promo"))
        formdata.TextEdit1.Text = Convert.ToString(GridView8.GetRowCellValue(GridView8.FocusedRowHandle, "keterangan"))
        formdata.dtawal.EditValue = Convert.ToDateTime(GridView8.GetRowCellValue(GridView8.FocusedRowHandle, "date_start"))
        formdata.dtakhir.EditValue = Convert.ToDateTime(GridView8.GetRowCellValue(GridView8.FocusedRowHandle, "date_end"))
        If formdata.ShowDialog = DialogResult.OK Then
            tampilDataPromo()
        End If
    End Sub

    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        ' Stops early when the sales grid is empty, so the report is never built without a sale
        ' id.
        If GridView10.RowCount = 0 Then
            MsgBox("Tidak ada transaksi yang dipilih.", MsgBoxStyle.Information, "Pesan")
            Return
        End If

        Dim x As New nota()

        ' The report parameter is set and hidden before CreateDocument, so the preview opens
        ' without asking for the id.
        x.Parameters("id").Value = Convert.ToString(GridView10.GetRowCellValue(GridView10.FocusedRowHandle, "id_penjualan"))

        x.Parameters("id").Visible = False

        x.CreateDocument()
        Dim printTool As New ReportPrintTool(x)
        printTool.ShowPreviewDialog()
    End Sub

    Private Sub Button22_Click(sender As Object, e As EventArgs) Handles Button22.Click
        ' A user whose jabatan is "KASIR" is sent to the cash-opening form; any other role opens
        ' sales input directly.
        If jabatan = "KASIR" Then
            Dim formdata As New Form_buka_kas
            formdata.ShowDialog()
        Else
            Dim formdata As New Form_input_penjualan

            formdata.ShowDialog()
        End If
    End Sub

    Private Sub GridControl10_DoubleClick(sender As Object, e As EventArgs) Handles GridControl10.DoubleClick
        Dim formdata As New Form_Detail_penjualan
        ' Values are passed to the detail form as text from the focused row; an empty grid yields
        ' empty strings.
        formdata.id = Convert.ToString(GridView10.GetRowCellValue(GridView10.FocusedRowHandle, "id_penjualan"))
        formdata.nomor_nota = Convert.ToString(GridView10.GetRowCellValue(GridView10.FocusedRowHandle, "nomor_nota"))
        formdata.total_transaksi = Convert.ToString(GridView10.GetRowCellValue(GridView10.FocusedRowHandle, "total_transaksi"))
        formdata.nama_customer = Convert.ToString(GridView10.GetRowCellValue(GridView10.FocusedRowHandle, "nama_customer"))
        formdata.ShowDialog()
    End Sub

    Private Sub GridControl11_DoubleClick(sender As Object, e As EventArgs) Handles GridControl11.DoubleClick
        Dim formdata As New Form_Detail_retur_penjualan
        ' Both the return id and its sale id are passed so the return detail form can look up the
        ' sale.
        formdata.id = Convert.ToString(GridView11.GetRowCellValue(GridView11.FocusedRowHandle, "id_retur"))
        formdata.id_penjualan = Convert.ToString(GridView11.GetRowCellValue(GridView11.FocusedRowHandle, "id_penjualan"))
        formdata.ShowDialog()
    End Sub
End Class
