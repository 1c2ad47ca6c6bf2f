' Loads sales and sales-return lists from the server into grids, opens report, transaction and
' product dialogs from ribbon and button clicks, deletes products, filters receivables, and
' defines the receivable table columns. Each server call builds a query string in the form-level
' pdata, adds the form-level token, and passes both to baseUrlCRUD. It then checks sukses for a
' connection failure and json("sukses") for a server refusal. On success it stores the returned
' token for the next call, turns the "data" array into rows of a form-level DataTable, and binds
' that table to a grid.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraSplashScreen
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Partial Public Class form_beranda
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm


    ''' <summary>
    ''' The customer filter comes from filter_penjualan.id_customer, not from a parameter. The tab
    ''' opener and Button21 pass empty nota, last-days and debt flags, so only the two yyyy-MM-dd
    ''' dates narrow the list.
    ''' </summary>
    Private Sub tampilDataPenjualan(ByVal nomor_nota As String, ByVal last_day As String, ByVal utang_only As String, ByVal start_date As String, ByVal end_date As String)
        Try
            ' Unbinding first means a connection failure, a server refusal or an exception leaves
            ' the grid empty instead of showing the previous list.
            GridControl10.DataSource = Nothing

            pdata = "id_customer=" & filter_penjualan.id_customer
            pdata &= "&nomor_nota=" & nomor_nota & "&utang_only=" & utang_only & "&last_n_days=" & last_day & "&start_date=" & start_date & "&end_date=" & end_date & "&token=" & token


            ' If sukses is False after this call, json is never read, so an unusable response
            ' object cannot cause an error here.
            Dim json As Newtonsoft.Json.Linq.JObject = baseUrlCRUD("penjualan/list", pdata, "GET")

            If sukses = True Then
                If json("sukses").ToString = "True" Then
                    ' The server returns a fresh token with each successful reply. Storing it here
                    ' keeps the next request, from any handler, authenticated.
                    token = json("token").ToString
                    ' Only the top-level "data" property is used and any other property is
                    ' skipped. A reply with no "data" property leaves the grid unbound.
                    Dim jsons As List(Of JToken) = json.Children.ToList
                    For Each jsn As JProperty In jsons
                        jsn.CreateReader()
                        Select Case jsn.Name
                            Case "data"
                                ' Clear removes the rows but keeps the columns defined elsewhere,
                                ' so the Rows.Add below still matches the schema.
                                tableDaftarPenjualan.Clear()
                                Dim dta As List(Of Penjualan) = JsonConvert.DeserializeObject(Of List(Of Penjualan))(jsn.Value.ToString)
                                For Each dtaja As Penjualan In dta
                                    ' Rows.Add fills columns by position, so this value order must
                                    ' match tableDaftarPenjualan's column order. If a
                                    ' tanggal_transaksi cannot be parsed, Convert.ToDateTime
                                    ' throws. The catch then leaves the grid unbound and the table
                                    ' partly filled.
                                    tableDaftarPenjualan.Rows.Add(dtaja.id_penjualan, dtaja.nomor_nota, Convert.ToDateTime(dtaja.tanggal_transaksi), dtaja.total_transaksi, dtaja.nama_pegawai_kasir, dtaja.nama_customer)
                                Next
                                ' The grid is bound again only after every row has been added.
                                GridControl10.DataSource = tableDaftarPenjualan
                        End Select
                    Next
                Else
                    ' gagal_detail carries the server's reason for refusing the request.
                    MsgBox(json("gagal_detail"), MsgBoxStyle.Information, "Pesan")
                End If
            Else
                MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information)

            End If

        Catch ex As Exception
            ' Every exception from the request, parsing or row filling ends up here.
            viewErrorCatch(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Unlike the sales loader, the customer id comes from the caller. Both callers pass it empty,
    ''' along with empty sale and return-date filters.
    ''' </summary>
    Private Sub tampilDataReturPenjualan(ByVal id_customer As String, ByVal id_penjualan As String, ByVal tanggal_retur As String, ByVal start_date As String, ByVal end_date As String)
        Try
            GridControl11.DataSource = Nothing

            pdata = "id_customer=" & id_customer
            pdata &= "&id_penjualan=" & id_penjualan & "&tanggal_retur=" & tanggal_retur & "&start_date=" & start_date & "&end_date=" & end_date & "&token=" & token


            Dim json As Newtonsoft.Json.Linq.JObject = baseUrlCRUD("penjualan/list_retur", pdata, "GET")

            If sukses = True Then
                If json("sukses").ToString = "True" Then
                    token = json("token").ToString
                    Dim jsons As List(Of JToken) = json.Children.ToList
                    For Each jsn As JProperty In jsons
                        jsn.CreateReader()
                        Select Case jsn.Name
                            Case "data"
                                tableReturPenjualan.Clear()
                                Dim dta As List(Of ReturPenjualan) = JsonConvert.DeserializeObject(Of List(Of ReturPenjualan))(jsn.Value.ToString)
                                For Each dtaja As ReturPenjualan In dta
                                    ' Five values by position, matching tableReturPenjualan's
                                    ' column order.
                                    tableReturPenjualan.Rows.Add(dtaja.id_retur, dtaja.nomor_transaksi, Convert.ToDateTime(dtaja.tanggal_retur), dtaja.nama_pegawai, dtaja.nama_customer)
                                Next
                                ' Rebinding after the loop shows the new rows, or an empty grid
                                ' when the data array is empty.
                                GridControl11.DataSource = tableReturPenjualan
                        End Select
                    Next
                Else
                    MsgBox(json("gagal_detail"), MsgBoxStyle.Information, "Pesan")
                End If
            Else
                MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information)

            End If

        Catch ex As Exception
            viewErrorCatch(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opening the sales tab resets both date pickers to today, so the first list shows only
    ''' today's sales.
    ''' </summary>
    Private Sub BarButtonItem15_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem15.ItemClick
        TampilTabPages(Tabpenjualan)

        DateEdit14.EditValue = Now
        DateEdit15.EditValue = Now

        ' Dates go to the server as yyyy-MM-dd strings. The time part of Now is dropped.
        tampilDataPenjualan("", "", "", Format(Convert.ToDateTime(DateEdit14.EditValue), "yyyy-MM-dd"), Format(Convert.ToDateTime(DateEdit15.EditValue), "yyyy-MM-dd"))
    End Sub

    Private Sub BarButtonItem17_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem17.ItemClick

        ' Same pattern as the sales tab: show the tab, set the range to today, load.
        TampilTabPages(Tabreturpenjualan)
        DateEdit16.EditValue = Now
        DateEdit17.EditValue = Now

        tampilDataReturPenjualan("", "", "", Format(Convert.ToDateTime(DateEdit16.EditValue), "yyyy-MM-dd"), Format(Convert.ToDateTime(DateEdit17.EditValue), "yyyy-MM-dd"))

    End Sub

    ''' <summary>
    ''' The same Form_in_transaksi dialog serves several purposes. The mode string set before
    ''' ShowDialog picks the purpose, here "retur".
    ''' </summary>
    Private Sub Button24_Click(sender As Object, e As EventArgs) Handles Button24.Click
        Dim form As New Form_in_transaksi
        form.mode = "retur"
        form.ShowDialog()

    End Sub
    Private Sub btnlapbarangmasuk_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnlapbarangmasuk.ItemClick
        Dim form As New form_laporan_po_pembelian
        form.ShowDialog()
    End Sub

    Private Sub btnlappiutangpelanggan_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnlappiutangpelanggan.ItemClick
        ' This uses the VB default instance instead of a new form, so the same instance is reused
        ' across opens, unlike the other report buttons.
        form_laporan_penjualan.ShowDialog()
    End Sub

    Private Sub btnlapkartustok_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnlapkartustok.ItemClick
        Dim form As New form_laporan_kartu_stok
        form.ShowDialog()
    End Sub

    Private Sub btnlapreturbarang_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnlapreturbarang.ItemClick
        Dim form As New form_laporan_pembelian
        form.ShowDialog()
    End Sub


    Private Sub BarButtonItem18_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem18.ItemClick
        ' Opening this tab loads only the customer lookup. No receivable list loads until Button29
        ' is clicked.
        TampilTabPages(tabPembayaranPiutang)
        DateEdit11.EditValue = Now
        DateEdit12.EditValue = Now

        InitLookUpDataCustomer(searchcustomerpiutang, dataMaster("customer/list"))
    End Sub

    Private Sub BarButtonItem19_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem19.ItemClick
        Dim form As New Form_closing
        form.ShowDialog()
    End Sub

    Private Sub Button21_Click(sender As Object, e As EventArgs) Handles Button21.Click
        ' Reloads with the user-chosen range from DateEdit14 and DateEdit15, keeping the empty
        ' nota and debt filters.
        tampilDataPenjualan("", "", "", Format(Convert.ToDateTime(DateEdit14.EditValue), "yyyy-MM-dd"), Format(Convert.ToDateTime(DateEdit15.EditValue), "yyyy-MM-dd"))
    End Sub

    Private Sub Button23_Click(sender As Object, e As EventArgs) Handles Button23.Click
        ' Return-list counterpart of Button21, using DateEdit16 and DateEdit17.
        tampilDataReturPenjualan("", "", "", Format(Convert.ToDateTime(DateEdit16.EditValue), "yyyy-MM-dd"), Format(Convert.ToDateTime(DateEdit17.EditValue), "yyyy-MM-dd"))
    End Sub


    ''' <summary>
    ''' There are two ways to add a purchase: from a preorder or manually. Either way, the purchase
    ''' list reloads only when the final dialog returns OK, using the range in DateEdit1 and
    ''' DateEdit2.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim form = New form_pilih_tambah_pembelian
        If form.ShowDialog = DialogResult.OK Then
            If form.pilihan = "preorder" Then
                Dim form_list As New form_list_preorder
                form_list.is_pembelian = True
                If form_list.ShowDialog = DialogResult.OK Then
                    Dim form_pembelian As New form_tambah_pembelian
                    ' The preorder values are read from form_list's focused row after its dialog
                    ' has closed. A cell value of Nothing becomes an empty string through
                    ' Convert.ToString.
                    form_pembelian.id_preorder = Convert.ToString(form_list.GridView4.GetRowCellValue(form_list.GridView4.FocusedRowHandle, "id_preorder"))
                    form_pembelian.tbnomorpreorder.Text = Convert.ToString(form_list.GridView4.GetRowCellValue(form_list.GridView4.FocusedRowHandle, "nomor_preorder"))
                    form_pembelian.id_supplier = Convert.ToString(form_list.GridView4.GetRowCellValue(form_list.GridView4.FocusedRowHandle, "id_supplier"))
                    form_pembelian.tbdeposit.Text = Convert.ToString(form_list.GridView4.GetRowCellValue(form_list.GridView4.FocusedRowHandle, "deposit_supplier"))
                    ' The transaction date defaults to now. The supplier and deposit come from the
                    ' chosen preorder.
                    form_pembelian.dttgltransaksi.EditValue = Now
                    If form_pembelian.ShowDialog = DialogResult.OK Then
                        tampilDataPembelian("", "", "", Format(Convert.ToDateTime(DateEdit1.EditValue), "yyyy-MM-dd"), Format(Convert.ToDateTime(DateEdit2.EditValue), "yyyy-MM-dd"))
                    End If
                End If
            ElseIf form.pilihan = "manual" Then
                Dim form_pembelian As New form_tambah_pembelian_manual
                If form_pembelian.ShowDialog = DialogResult.OK Then
                    tampilDataPembelian("", "", "", Format(Convert.ToDateTime(DateEdit1.EditValue), "yyyy-MM-dd"), Format(Convert.ToDateTime(DateEdit2.EditValue), "yyyy-MM-dd"))
                End If
            End If
        End If
    End Sub

    Private Sub GridView5_DoubleClick(sender As Object, e As EventArgs) Handles GridView5.DoubleClick
        Dim form As New form_detail_retur
        ' Every field comes from the focused row. A missing tanggal_retur value makes
        ' Convert.ToDateTime return DateTime.MinValue instead of throwing.
        Dim row As Integer = GridView5.FocusedRowHandle
        form.tbdepositpotongutang.Text = Convert.ToString(GridView5.GetRowCellValue(row, "deposit_potong_utang"))
        form.tbterimadeposit.Text = Convert.ToString(GridView5.GetRowCellValue(row, "terima_deposit"))
        form.dttglpembelian.EditValue = Convert.ToDateTime(GridView5.GetRowCellValue(row, "tanggal_retur"))
        form.tbnomorfaktur.Text = Convert.ToString(GridView5.GetRowCellValue(row, "nomor_transaksi"))
        form.tbsupplier.Text = Convert.ToString(GridView5.GetRowCellValue(row, "nama_supplier"))
        ' id_retur is set before ShowDialog, so the detail form has it when it opens.
        form.id_retur = Convert.ToString(GridView5.GetRowCellValue(row, "id_retur"))
        form.ShowDialog()
    End Sub

    Private Sub Button25_Click(sender As Object, e As EventArgs) Handles Button25.Click
        Dim form As New form_konversi_satuan
        form.ShowDialog()
    End Sub

    Private Sub Button28_Click(sender As Object, e As EventArgs) Handles Button28.Click
        Dim form As New Form_in_transaksi
        ' Same dialog as Button24, but with mode "piutang".
        form.mode = "piutang"
        form.ShowDialog()
    End Sub
    Private Sub GridView36_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView36.KeyDown
        ' Modifiers must equal Control exactly, so Ctrl+Shift+Delete or Delete alone does nothing.
        If e.KeyCode = Keys.Delete And e.Modifiers = Keys.Control Then
            If MessageBox.Show("Apakah anda yakin ingin hapus data ini?", "Konfirmasi", MessageBoxButtons.YesNo) <> DialogResult.Yes Then
                Exit Sub
            End If
            Try
                pdata = ""
                ' The product is identified by the focused row's id_produk. The user id and outlet
                ' id travel with it.
                pdata = "id=" & Convert.ToString(GridView36.GetRowCellValue(GridView36.FocusedRowHandle, "id_produk"))
                pdata &= "&id_pegawai=" & id_user
                pdata &= "&id_outlet=" & base_api.id_outlet
                pdata &= "&token=" & token

                Dim json As Newtonsoft.Json.Linq.JObject = baseUrlCRUD("produk/delete", pdata, "POST")

                If sukses = True Then
                    If json("sukses").ToString = "True" Then
                        token = json("token").ToString
                        ' The log entry drops everything from the last "&token=" onward. For
                        ' example, "id=5&id_pegawai=2&id_outlet=1&token=abc" is logged as
                        ' "id=5&id_pegawai=2&id_outlet=1". The token is always appended above, so
                        ' the marker is always found.
                        createXMLLog(nama & " MELAKUKAN PENGHAPUSAN Produk", pdata.Substring(0, pdata.LastIndexOf("&token=")))
                        ' With False, CloseForm does not throw when no splash screen is open.
                        SplashScreenManager.CloseForm(False)
                        MsgBox("Hapus data berhasil!", MsgBoxStyle.Information, "Pesan")
                        Dim view As GridView = CType(sender, GridView)
                        ' The row is removed only from the grid, and only after the server
                        ' confirms. The product list is not reloaded.
                        view.DeleteRow(view.FocusedRowHandle)
                    Else
                        SplashScreenManager.CloseForm(False)
                        MsgBox(json("gagal_detail"), MsgBoxStyle.Information, "Pesan")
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

    Private Sub GridView36_DoubleClick(sender As Object, e As EventArgs) Handles GridView36.DoubleClick
        Dim frm As New form_detail_produk
        frm.id_produk = Convert.ToString(GridView36.GetRowCellValue(GridView36.FocusedRowHandle, "id_produk"))
        If frm.ShowDialog = DialogResult.OK Then
            ' Index 0 of the category combo means no category filter, so an empty name is sent.
            Dim category_name = If(ComboBoxEdit1.SelectedIndex = 0, "", Convert.ToString(ComboBoxEdit1.SelectedItem))
            tampilDataProduk(TextBox1.Text, category_name, filter_produk.available_only, filter_produk.display_only, Convert.ToString(ComboBox6.SelectedItem))
        End If
    End Sub

    Private Sub BarButtonItem12_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem12.ItemClick
        Dim form As New form_produk_gudang_penerimaan
        form.ShowDialog()
    End Sub

    Private Sub Button29_Click(sender As Object, e As EventArgs) Handles Button29.Click
        ' Status mapping sent as (utang_only, status_lunas): all statuses gives ("0","0"), unpaid
        ' gives ("1","0"), paid gives ("0","1"). If no status radio is checked, status_lunas stays
        ' "", and utang_only keeps whatever an earlier click left in the field.
        Dim status_lunas = ""
        ' Customer mode uses the lookup's selected value. All-customers mode sends an empty id. If
        ' neither customer radio is checked, nothing is loaded.
        If rbpercustpiutang.Checked Then
            If rbsemuastatus.Checked Then
                utang_only = "0"
                status_lunas = "0"
            ElseIf rbblmlunaspiutang.Checked Then
                utang_only = "1"
                status_lunas = "0"

            ElseIf RadioLunas.Checked Then
                utang_only = "0"
                status_lunas = "1"

            End If
            ' EditValue is passed as is, so an empty lookup sends whatever value the lookup holds.
            tampilDataPiutang(utang_only, status_lunas, searchcustomerpiutang.EditValue, Format(Convert.ToDateTime(DateEdit11.EditValue), "yyyy-MM-dd"), Format(Convert.ToDateTime(DateEdit12.EditValue), "yyyy-MM-dd"))
        ElseIf rbsemuacustpiutang.Checked Then
            If rbsemuastatus.Checked Then
                utang_only = "0"
                status_lunas = "0"
            ElseIf rbblmlunaspiutang.Checked Then
                utang_only = "1"
                status_lunas = "0"
            ElseIf RadioLunas.Checked Then
                utang_only = "0"
                status_lunas = "1"
            End If
            tampilDataPiutang(utang_only, status_lunas, "", Format(Convert.ToDateTime(DateEdit11.EditValue), "yyyy-MM-dd"), Format(Convert.ToDateTime(DateEdit12.EditValue), "yyyy-MM-dd"))

        End If
    End Sub

    ''' <summary>
    ''' Defines the eight receivable columns and binds the table to GridControl7. Columns.Add
    ''' rejects duplicate names, so a second call would throw.
    ''' </summary>
    Sub createTablePiutang()
        tableDaftarPiutang.Columns.Add(New DataColumn("id_penjualan", GetType(System.String)))
        tableDaftarPiutang.Columns.Add(New DataColumn("nomor_nota", GetType(System.String)))
        tableDaftarPiutang.Columns.Add(New DataColumn("tanggal_transaksi", GetType(System.DateTime)))
        tableDaftarPiutang.Columns.Add(New DataColumn("nama_customer", GetType(System.String)))
        tableDaftarPiutang.Columns.Add(New DataColumn("total_kredit", GetType(System.Decimal)))
        tableDaftarPiutang.Columns.Add(New DataColumn("sisa_kredit", GetType(System.Decimal)))
        tableDaftarPiutang.Columns.Add(New DataColumn("jatuh_tempo", GetType(System.DateTime)))
        tableDaftarPiutang.Columns.Add(New DataColumn("id_customer", GetType(System.String)))
        GridControl7.DataSource = tableDaftarPiutang
    End Sub

    ''' <summary>
    ''' Same column set as tableDaftarPiutang, but this table is not bound to any grid here. The
    ''' same single-call rule applies.
    ''' </summary>
    Sub createtable_dump()
        table_dump.Columns.Add(New DataColumn("id_penjualan", GetType(System.String)))
        table_dump.Columns.Add(New DataColumn("nomor_nota", GetType(System.String)))
        table_dump.Columns.Add(New DataColumn("tanggal_transaksi", GetType(System.DateTime)))
        table_dump.Columns.Add(New DataColumn("nama_customer", GetType(System.String)))
        table_dump.Columns.Add(New DataColumn("total_kredit", GetType(System.Decimal)))
        table_dump.Columns.Add(New DataColumn("sisa_kredit", GetType(System.Decimal)))
        table_dump.Columns.Add(New DataColumn("jatuh_tempo", GetType(System.DateTime)))
        table_dump.Columns.Add(New DataColumn("id_customer", GetType(System.String)))
    End Sub


End Class
