' Main ribbon form that opens the master-data dialogs, confirms exit and returns to the login
' form, and lists suppliers fetched from the server. On load it sets the thread culture, then
' gives each shared DataTable its columns and binds it to its grid. tampilDataSupplier builds a
' query string in pdata, calls baseUrlCRUD with GET and, on success, replaces token and refills
' tableSupplier. The table schemas must exist before any refill, because rows are added by
' position and must match the columns created in Load.
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Partial Public Class form_beranda
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Each ribbon handler here creates a new dialog instance per click, so no field values carry
    ''' over from an earlier opening. ShowDialog blocks until the dialog closes, and its result is
    ''' ignored, so nothing on this form is refreshed afterwards.
    ''' </summary>
    Private Sub BarButtonItem7_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem7.ItemClick
        Dim fb As New form_kota
        fb.ShowDialog()
    End Sub
    Private Sub btngroupbarang_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btngroupbarang.ItemClick
        Dim FK As New form_kategori
        FK.ShowDialog()
    End Sub
    Private Sub BarButtonItem8_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem8.ItemClick
        Dim FO As New form_outlet
        FO.ShowDialog()
    End Sub
    Private Sub BarButtonItem9_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem9.ItemClick
        Dim FG As New form_gudang
        FG.ShowDialog()
    End Sub
    Private Sub BarButtonItem10_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem10.ItemClick
        Dim FE As New form_etalase
        FE.ShowDialog()
    End Sub
    ''' <summary>
    ''' Any answer other than Yes cancels the close and keeps the application open. On Yes the close
    ''' goes ahead and the login form is shown again.
    ''' </summary>
    Private Sub form_beranda_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If MessageBox.Show("Apakah anda yakin ini keluar dari aplikasi?", "Konfirmasi", MessageBoxButtons.YesNo) <> System.Windows.Forms.DialogResult.Yes Then
            e.Cancel = True
        Else
            ' form_login is used through its Visual Basic default instance. Clearing both boxes
            ' keeps the previous user's credentials from showing. Select puts the cursor back in
            ' the username box.
            form_login.tbusername.Text = ""
            form_login.tbpassword.Text = ""
            form_login.tbusername.Select()
            form_login.Show()
        End If
    End Sub

    ''' <summary>
    ''' The supplier grid is reloaded only when the add dialog returns OK. A cancelled dialog leaves
    ''' the current rows untouched.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim F As New form_tambah_supplier
        If F.ShowDialog() = DialogResult.OK Then
            Me.tampilDataSupplier("", "", "", "")
        End If
    End Sub

    ''' <summary>
    ''' Shows the supplier tab first, then loads the list with every filter empty.
    ''' </summary>
    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        TampilTabPages(tabSupplier)
        Me.tampilDataSupplier("", "", "", "")
    End Sub
    ''' <summary>
    ''' Sends katakunci, the outlet id, id_kota and the current token to supplier/list. It then
    ''' copies the returned "data" array into tableSupplier and rebinds GridControl1.
    ''' </summary>
    Private Sub tampilDataSupplier(ByVal katakunci As String, ByVal saldo_kurang_dari As String, ByVal saldo_lebih_dari As String, ByVal id_kota As String)


        Try
            ' Unbinding first means that if the request fails or throws, the grid stays empty
            ' instead of showing a stale list.
            GridControl1.DataSource = Nothing
            ' Values are joined as they are. With every argument empty the string is
            ' "katakunci=&id_outlet=<outlet>&id_kota=&token=<token>".
            pdata = "katakunci=" & katakunci
            pdata = pdata & "&id_outlet=" & base_api.id_outlet
            pdata = pdata & "&id_kota=" & id_kota
            pdata = pdata & "&token=" & token

            Dim json As JObject = baseUrlCRUD("supplier/list", pdata, "GET")
            ' The outer check on sukses chooses between handling json and the not-connected
            ' message. The inner check compares the response's sukses value as text with "True",
            ' which is how Json.NET renders a JSON true through ToString.
            If sukses Then
                If json("sukses").ToString = "True" Then
                    ' The server returns a new token on each successful call, and later requests
                    ' send this value. Losing this assignment would make the next request carry
                    ' the old token.
                    token = json("token").ToString
                    ' Walks the top-level properties of the response. Only the one named "data" is
                    ' acted on, and the others are skipped by the Select Case.
                    Dim rows As List(Of JToken) = json.Children().ToList

                    For Each item As JProperty In rows
                        item.CreateReader()

                        Select Case item.Name
                            Case "data"
                                ' Clear removes the rows but keeps the seven columns from
                                ' createTableSupplier. Rows.Add depends on those columns existing.
                                tableSupplier.Clear()

                                ' Json.NET maps each array element onto a Supplier by property
                                ' name. An empty array gives an empty list, leaving the table with
                                ' no rows.
                                Dim rowa As List(Of Supplier) = JsonConvert.DeserializeObject(Of List(Of Supplier))(item.Value.ToString)


                                For Each point As Supplier In rowa

                                    ' Values are matched to columns by position, so this order
                                    ' must follow the column order in createTableSupplier exactly.
                                    ' Adding or reordering a column there needs the same change
                                    ' here.
                                    tableSupplier.Rows.Add(point.id_supplier, point.nama_supplier, point.deposit, point.alamat, point.no_telp, point.kota, point.id_kota)
                                Next
                                GridControl1.DataSource = tableSupplier

                        End Select
                    Next

                Else
                    ' Shows the server's failure text. The token is not replaced on this path.
                    MsgBox(json("gagal_detail"), vbInformation, "Pesan")
                End If

            Else
                MsgBox("Tidak Tersambung Ke Server!", vbInformation)
            End If


        Catch ex As Exception
            ' Any exception, such as a missing "token" key or JSON that will not deserialize into
            ' Supplier, is passed to viewErrorCatch.
            viewErrorCatch(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Setting id-ID on the UI thread makes the grids format Date and Decimal columns with
    ''' Indonesian separators and date order. Each createTable method adds its columns by name.
    ''' Running them a second time on the same tables would throw DuplicateNameException, so they
    ''' belong here, where Load runs once per form instance.
    ''' </summary>
    Private Sub form_beranda_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("id-ID")
        Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo("id-ID")

        createTableSupplier()
        createTableCustomer()
        createTablePoPembelian()
        createTablePembelian()
        createTableReturPembelian()
        createTableCariProdukDisplay()
        createTableCariProdukEtalase()
        createTableProduk()
        createTablePromo()
        createTableHutang()
        createTableHistoryPembayaran()
        createTableDaftarPenjualan()
        createTableReturPenjualan()
        createTablePiutang()
        createtable_dump()

        ' For nama "A" and jabatan "B" the status caption reads "A (B)".
        barnamauser.Caption = nama & " (" & jabatan & ")"
    End Sub

    ''' <summary>
    ''' Schema for the sales list. tanggal_transaksi and total_transaksi are typed, so any value
    ''' added to them must convert to Date and Decimal.
    ''' </summary>
    Sub createTableDaftarPenjualan()
        tableDaftarPenjualan.Columns.Add(New DataColumn("id_penjualan", GetType(String)))
        tableDaftarPenjualan.Columns.Add(New DataColumn("nomor_nota", GetType(String)))
        tableDaftarPenjualan.Columns.Add(New DataColumn("tanggal_transaksi", GetType(Date)))
        tableDaftarPenjualan.Columns.Add(New DataColumn("total_transaksi", GetType(Decimal)))
        tableDaftarPenjualan.Columns.Add(New DataColumn("nama_pegawai_kasir", GetType(String)))
        tableDaftarPenjualan.Columns.Add(New DataColumn("nama_customer", GetType(String)))
        GridControl10.DataSource = tableDaftarPenjualan
    End Sub

    ''' <summary>
    ''' Schema for sales returns bound to GridControl11. tanggal_retur is a Date column.
    ''' </summary>
    Sub createTableReturPenjualan()
        tableReturPenjualan.Columns.Add(New DataColumn("id_retur", GetType(String)))
        tableReturPenjualan.Columns.Add(New DataColumn("nomor_transaksi", GetType(String)))
        tableReturPenjualan.Columns.Add(New DataColumn("tanggal_retur", GetType(Date)))
        tableReturPenjualan.Columns.Add(New DataColumn("nama_pegawai", GetType(String)))
        tableReturPenjualan.Columns.Add(New DataColumn("nama_customer", GetType(String)))
        GridControl11.DataSource = tableReturPenjualan
    End Sub

    ''' <summary>
    ''' Every supplier column, deposit included, is a String. The grid therefore sorts deposit as
    ''' text, so "100" comes before "20".
    ''' </summary>
    Sub createTableSupplier()
        tableSupplier.Columns.Add(New DataColumn("id_supplier", GetType(String)))
        tableSupplier.Columns.Add(New DataColumn("nama_supplier", GetType(String)))
        tableSupplier.Columns.Add(New DataColumn("deposit", GetType(String)))
        tableSupplier.Columns.Add(New DataColumn("alamat", GetType(String)))
        tableSupplier.Columns.Add(New DataColumn("no_telp", GetType(String)))
        tableSupplier.Columns.Add(New DataColumn("kota", GetType(String)))
        tableSupplier.Columns.Add(New DataColumn("id_kota", GetType(String)))
        GridControl1.DataSource = tableSupplier
    End Sub

    ''' <summary>
    ''' Unlike the supplier table, deposit and poin here are Decimal. They sort numerically and are
    ''' formatted under the id-ID culture.
    ''' </summary>
    Sub createTableCustomer()
        tableCustomer.Columns.Add(New DataColumn("id_customer", GetType(String)))
        tableCustomer.Columns.Add(New DataColumn("no_customer", GetType(String)))
        tableCustomer.Columns.Add(New DataColumn("nama_customer", GetType(String)))
        tableCustomer.Columns.Add(New DataColumn("deposit", GetType(Decimal)))
        tableCustomer.Columns.Add(New DataColumn("alamat", GetType(String)))
        tableCustomer.Columns.Add(New DataColumn("no_telp", GetType(String)))
        tableCustomer.Columns.Add(New DataColumn("poin", GetType(Decimal)))
        tableCustomer.Columns.Add(New DataColumn("kota", GetType(String)))
        tableCustomer.Columns.Add(New DataColumn("provinsi", GetType(String)))
        tableCustomer.Columns.Add(New DataColumn("id_kota", GetType(String)))

        GridControl2.DataSource = tableCustomer
    End Sub

    ''' <summary>
    ''' ordered_datetime is kept as a String, so it is shown exactly as received, without culture
    ''' date formatting.
    ''' </summary>
    Sub createTablePoPembelian()
        tablePOPembelian.Columns.Add(New DataColumn("id_preorder", GetType(String)))
        tablePOPembelian.Columns.Add(New DataColumn("nomor_preorder", GetType(String)))
        tablePOPembelian.Columns.Add(New DataColumn("status", GetType(String)))
        tablePOPembelian.Columns.Add(New DataColumn("ordered_datetime", GetType(String)))
        tablePOPembelian.Columns.Add(New DataColumn("keterangan", GetType(String)))
        tablePOPembelian.Columns.Add(New DataColumn("nama_supplier", GetType(String)))
        tablePOPembelian.Columns.Add(New DataColumn("nama_pegawai_acc", GetType(String)))

        GridControl4.DataSource = tablePOPembelian
    End Sub
    ''' <summary>
    ''' The amount columns are Decimal and the two date columns are Date. Rows added here must
    ''' supply values that convert to those types.
    ''' </summary>
    Sub createTablePembelian()
        tablePembelian.Columns.Add(New DataColumn("id_pembelian", GetType(String)))
        tablePembelian.Columns.Add(New DataColumn("nomor_faktur", GetType(String)))
        tablePembelian.Columns.Add(New DataColumn("tanggal_faktur", GetType(Date)))
        tablePembelian.Columns.Add(New DataColumn("jatuh_tempo", GetType(Date)))
        tablePembelian.Columns.Add(New DataColumn("keterangan", GetType(String)))
        tablePembelian.Columns.Add(New DataColumn("penggunaan_deposit", GetType(Decimal)))
        tablePembelian.Columns.Add(New DataColumn("tunai", GetType(Decimal)))
        tablePembelian.Columns.Add(New DataColumn("total_kredit", GetType(Decimal)))
        tablePembelian.Columns.Add(New DataColumn("sisa_kredit", GetType(Decimal)))
        tablePembelian.Columns.Add(New DataColumn("nama_supplier", GetType(String)))
        tablePembelian.Columns.Add(New DataColumn("nama_admin", GetType(String)))
        tablePembelian.Columns.Add(New DataColumn("potongan_nominal_nota_awal", GetType(Decimal)))
        tablePembelian.Columns.Add(New DataColumn("potongan_nominal_nota_akhir", GetType(Decimal)))
        tablePembelian.Columns.Add(New DataColumn("persentase_potongan_nota", GetType(Decimal)))
        GridControl3.DataSource = tablePembelian
    End Sub
    ''' <summary>
    ''' id_pembelian ties each return to a purchase row. terima_deposit and deposit_potong_utang
    ''' hold Decimal amounts.
    ''' </summary>
    Sub createTableReturPembelian()
        tableReturPembelian.Columns.Add(New DataColumn("id_retur", GetType(String)))
        tableReturPembelian.Columns.Add(New DataColumn("nomor_transaksi", GetType(String)))
        tableReturPembelian.Columns.Add(New DataColumn("id_pembelian", GetType(String)))
        tableReturPembelian.Columns.Add(New DataColumn("tanggal_retur", GetType(Date)))
        tableReturPembelian.Columns.Add(New DataColumn("terima_deposit", GetType(Decimal)))
        tableReturPembelian.Columns.Add(New DataColumn("deposit_potong_utang", GetType(Decimal)))
        tableReturPembelian.Columns.Add(New DataColumn("nama_supplier", GetType(String)))
        tableReturPembelian.Columns.Add(New DataColumn("nama_pegawai", GetType(String)))
        GridControl5.DataSource = tableReturPembelian
    End Sub
    ''' <summary>
    ''' Result table for product searches in a display, bound to GridControl22. Only qty is numeric.
    ''' </summary>
    Sub createTableCariProdukDisplay()
        tableCariProdukDisplay.Columns.Add(New DataColumn("id_produk", GetType(String)))
        tableCariProdukDisplay.Columns.Add(New DataColumn("nama_produk", GetType(String)))
        tableCariProdukDisplay.Columns.Add(New DataColumn("barcode_produk", GetType(String)))
        tableCariProdukDisplay.Columns.Add(New DataColumn("id_satuan", GetType(String)))
        tableCariProdukDisplay.Columns.Add(New DataColumn("nama_satuan", GetType(String)))
        tableCariProdukDisplay.Columns.Add(New DataColumn("qty", GetType(Decimal)))
        tableCariProdukDisplay.Columns.Add(New DataColumn("id_display", GetType(String)))
        tableCariProdukDisplay.Columns.Add(New DataColumn("nama_display", GetType(String)))
        GridControl22.DataSource = tableCariProdukDisplay
    End Sub
    ''' <summary>
    ''' qty_kemasan is a String while qty is Decimal, so only qty sorts numerically. expiry_date is
    ''' a Date column.
    ''' </summary>
    Sub createTableCariProdukEtalase()
        tableCariProdukEtalase.Columns.Add(New DataColumn("id_produk", GetType(String)))
        tableCariProdukEtalase.Columns.Add(New DataColumn("nama_produk", GetType(String)))
        tableCariProdukEtalase.Columns.Add(New DataColumn("barcode_produk", GetType(String)))
        tableCariProdukEtalase.Columns.Add(New DataColumn("id_satuan", GetType(String)))
        tableCariProdukEtalase.Columns.Add(New DataColumn("nama_kemasan", GetType(String)))
        tableCariProdukEtalase.Columns.Add(New DataColumn("qty_kemasan", GetType(String)))
        tableCariProdukEtalase.Columns.Add(New DataColumn("expiry_date", GetType(Date)))
        tableCariProdukEtalase.Columns.Add(New DataColumn("qty", GetType(Decimal)))
        tableCariProdukEtalase.Columns.Add(New DataColumn("id_etalase", GetType(String)))
        tableCariProdukEtalase.Columns.Add(New DataColumn("nama_etalase", GetType(String)))
        GridControl23.DataSource = tableCariProdukEtalase
    End Sub
End Class
