Imports DevExpress.XtraReports.UI
Imports Newtonsoft.Json.Linq

' Reports: each laporan form's Preview as the user runs it, the receipt after a sale, barcode labels
' and the stock card (Closing Kasir: PenjualanTests). The rows are those the report preview shows.
Public Class ReportTests
    ''' <summary>
    ''' Appends the first 8 hex digits of a new GUID to the prefix, so names, units and barcodes
    ''' made by different tests and runs do not clash on the shared backend.
    ''' </summary>
    Private Shared Function Uniq(prefix As String) As String
        Return prefix & Guid.NewGuid.ToString("N").Substring(0, 8)
    End Function

    ''' <summary>
    ''' Signs in first so the session token, outlet and user id appended to every request are
    ''' filled; each POST then carries them after the caller's fields.
    ''' </summary>
    Private Shared Function Post(path As String, pdata As String) As JObject
        TestEnv.SignIn()
        Return base_api.baseUrlCRUD(path, pdata & "&token=" & base_api.token & "&id_outlet=" & base_api.id_outlet & "&id_pegawai=" & base_api.id_user, "POST")
    End Function

    ''' <summary>
    ''' Searches child controls recursively and takes the first match, so a misspelt name ends the
    ''' test with an index error; returning Object lets callers use late-bound members such as
    ''' PerformClick or Checked.
    ''' </summary>
    Private Shared Function Find(f As Form, name As String) As Object
        Return f.Controls.Find(name, True)(0)
    End Function

    ' A product (harga jual 3000, HPP 2000 a piece) whose 10 opening pieces are moved to a new display.
    Private Shared Function Produk() As (id As String, satuan As String, nama As String)
        TestEnv.Answer(MsgBoxResult.Ok)
        ' The unit's id is the whole data field of the response; it is used as both the
        ' opening-stock unit and the single price tier.
        Dim nama = Uniq("Prd"), satuan = Post("produk/satuan/input", "nama=" & Uniq("S"))("data").ToString
        ' One price tier of qty 1 at 3000 and an HPP of 2000, with 10 pieces of opening stock in
        ' that unit; the barcode is Uniq with an empty prefix, so it is 8 hex digits.
        Dim id = Post("produk/input", "nama=" & nama & "&barcode=" & Uniq("") & "&jenis_produk=PRODUK&id_kategori=0&harga_pokok_produksi=2000&is_available=1&stok_awal_id_satuan=" & satuan &
                      "&stok_awal_qty=10&harga_jual_grosir=[{""id_satuan"":""" & satuan & """,""qty"":""1"",""harga_jual"":""3000"",""minimum_stok"":""0""}]")("data")("id_produk").ToString
        Dim display = Post("gudang/input_display", "nama=" & Uniq("D"))("data").ToString
        ' Moving all 10 pieces leaves two PINDAH movements on the stock card (out to 0, then in to
        ' 10), which the stock card test expects.
        Post("etalase/produk_ke_display", "id_produk=" & id & "&id_satuan=" & satuan & "&qty=10&id_display=" & display)
        Return (id, satuan, nama)
    End Function

    Private Shared Function Supplier() As String
        ' The city's id is not taken from its input response; it is found again in the kota/list
        ' master table by its unique name, so the filter matches exactly one row.
        Dim kota = Uniq("Kota")
        Post("kota/input", "nama=" & kota)
        Dim id_kota = base_api.dataMaster("kota/list").Select("kota = '" & kota & "'")(0)("id").ToString
        Return Post("supplier/input", "nama=" & Uniq("Sup") & "&limit_jatuh_tempo=0&id_kota=" & id_kota & "&alamat=Jl. A&no_telp=081")("data").ToString
    End Function

    ' Shows form F, lets fill set its choices, clicks its Preview and returns the rows of the one report it opened.
    Private Shared Function Preview(Of F As {Form, New})(fill As Action(Of F), Optional button As String = "btnsimpan") As DataTable
        ' rows keeps the first opened report's rows; shown counts every report window the Preview
        ' click opens.
        Dim rows As DataTable = Nothing, shown = 0
        ' The preview handler is registered twice, so a second report opened by the same click is
        ' also caught and counted, and the check on shown fails instead of the test hanging on it.
        For i = 1 To 2
            TestEnv.OnDialog(Of ReportPreviewForm)(Sub(p)
                                                       shown += 1
                                                       If rows Is Nothing Then rows = p.Report.Rows
                                                       p.Close()
                                                   End Sub)
        Next
        ' The form's own dialog is driven from its handler: fill sets the choices, the button
        ' (btnsimpan unless another is given) opens the report, then the form is closed so
        ' ShowDialog returns.
        TestEnv.OnDialog(Of F)(Sub(form)
                                   fill?.Invoke(form)
                                   Find(form, button).PerformClick()
                                   form.Close()
                               End Sub)
        Using form As New F
            form.ShowDialog()
        End Using
        ' Drops the preview registration that stayed unused, so it cannot catch a report opened by
        ' a later test.
        TestEnv.Forget(Of ReportPreviewForm)()
        Assert.Equal(1, shown)
        Return rows
    End Function

    ' Sells 2 pieces for cash 10000 through the payment dialog; returns the receipt it printed.
    Private Shared Function Jual(id_produk As String) As DataTable
        ' A cart of one line, 2 pieces of the product, in the id_produk and qty columns.
        Dim cart As New DataTable
        cart.Columns.Add("id_produk")
        cart.Columns.Add("qty")
        cart.Rows.Add(id_produk, "2.00")
        Dim nota As DataTable = Nothing
        TestEnv.Answer(MsgBoxResult.Ok)
        TestEnv.OnDialog(Of ReportPreviewForm)(Sub(p)
                                                   nota = p.Report.Rows
                                                   p.Close()
                                               End Sub)
        TestEnv.OnDialog(Of FormBayar)(Sub(f)
                                           ' Paying 10000 against 6000 should give 4000 change, as
                                           ' the receipt test checks.
                                           Find(f, "Txtbayar").Text = "10000"
                                           Find(f, "btnsimpan").PerformClick()
                                       End Sub)
        Using f As New FormBayar(cart)
            ' The total is set before ShowDialog: 2 pieces at 3000 each make 6000.
            Find(f, "txtTotalBayar").Text = "6000"
            f.ShowDialog()
        End Using
        Return nota
    End Function

    <Fact>
    Public Sub ReceiptAfterSaleShowsLinesPaymentAndChange()
        ' The session name is taken before the sale, so the test can check that selling leaves it
        ' as it was.
        Dim p = Produk(), nama = base_api.nama
        Dim nota = Jual(p.id)
        Assert.Equal(nama, base_api.nama)
        Assert.Equal(1, nota.Rows.Count)
        Dim r = nota.Rows(0)
        Assert.Equal(p.nama, r("produk"))
        ' Traced through the sale: qty 2, subtotal 2 × 3000 = 6000, transaction total 6000, paid
        ' 10000, change 10000 − 6000 = 4000.
        Assert.Equal({2D, 6000D, 6000D, 10000D, 4000D}, {CDec(r("qty")), CDec(r("subtotal")), CDec(r("total_transaksi")), CDec(r("nilai_bayar")), CDec(r("kembalian"))})
    End Sub

    <Fact>
    Public Sub SalesDetailOfTodayShowsTodaysLinesOnly()
        Dim p = Produk()
        ' The receipt number links the sale to its line in the sales report.
        Dim nomor = Jual(p.id).Rows(0)("nomor_nota")
        ' Only the detail option is chosen and the date fields keep their defaults, so every row
        ' must be dated today.
        Dim rows = Preview(Of form_laporan_penjualan)(Sub(f) Find(f, "RadioDetail").Checked = True)
        Dim line = rows.Select("nomor_nota = '" & nomor & "'").Single()
        Assert.Equal({p.nama, "Lunas"}, {line("produk"), line("status")})
        Assert.All(rows.Rows.Cast(Of DataRow), Sub(r) Assert.Equal(Today, CDate(r("tanggal_transaksi")).Date))
    End Sub

    <Fact>
    Public Sub SalesRekapByStatusShowsThatStatusOnly()
        ' Sells through the payment dialog so the new receipt is paid in full and must appear
        ' under status Lunas.
        Dim nomor = Jual(Produk().id).Rows(0)("nomor_nota")
        Dim rows = Preview(Of form_laporan_penjualan)(Sub(f)
                                                          Find(f, "RadioStatus").Checked = True
                                                          Find(f, "ComboBoxStatus").Text = "Lunas"
                                                      End Sub)
        Assert.Single(rows.Select("nomor_nota = '" & nomor & "'"))
        Assert.All(rows.Rows.Cast(Of DataRow), Sub(r) Assert.Equal("Lunas", r("status")))
    End Sub

    <Fact>
    Public Sub PurchaseRekapOfTodayBySupplierShowsOnlyThatSuppliersPurchaseOfToday()
        Dim p = Produk(), sup = Supplier(), faktur = Uniq("F")
        ' The same purchase line, 5 pieces at 2000 from the new supplier, is used for two
        ' invoices: one today paid 10000 in cash and one dated 10 days back.
        Dim line = "&list_produk=[{""id_produk"":""" & p.id & """,""id_satuan"":""" & p.satuan & """,""qty"":""5"",""harga"":""2000""}]&id_supplier=" & sup
        Post("pembelian/input", "nomor_faktur=" & faktur & "&pembayaran_tunai=10000" & line)
        Post("pembelian/input", "nomor_faktur=" & Uniq("F") & "&tanggal=" & Format(Today.AddDays(-10), "yyyy-MM-dd") & line)
        Dim rows = Preview(Of form_laporan_pembelian)(Sub(f)
                                                          Find(f, "RadioSupplier").Checked = True
                                                          Find(f, "SearchSupplier").EditValue = sup
                                                      End Sub)
        ' Only today's invoice may appear; 5 × 2000 gives its total of 10000.
        Assert.Equal(faktur, rows.Rows.Cast(Of DataRow).Single()("nomor_faktur"))
        Assert.Equal(10000D, CDec(rows.Rows(0)("total")))
    End Sub

    <Fact>
    Public Sub PreorderRekapBySupplierShowsThatSuppliersPreorder()
        Dim p = Produk(), sup = Supplier()
        ' One preorder with a single product line, so the report row shows jumlah_produk 1.
        Post("pembelian/preorder/input", "id_supplier=" & sup & "&keterangan=x&list_produk=[{""id_produk"":""" & p.id & """,""id_satuan"":""" & p.satuan & """,""qty"":""4"",""harga_pokok_produksi"":""8000""}]")
        Dim rows = Preview(Of form_laporan_po_pembelian)(Sub(f)
                                                             Find(f, "RadioButton3").Checked = True
                                                             Find(f, "RadioSupplier").Checked = True
                                                             Find(f, "SearchSupplier").EditValue = sup
                                                         End Sub)
        Dim r = rows.Rows.Cast(Of DataRow).Single()
        Assert.Equal({"Open", "1", "8000"}, {r("status").ToString, r("jumlah_produk").ToString, r("total").ToString})
    End Sub

    <Fact>
    Public Sub ProductReportByProductShowsItsStock()
        Dim p = Produk()
        Dim rows = Preview(Of Form_laporan_produk)(Sub(f)
                                                       Find(f, "RadioButton1").Checked = True
                                                       Find(f, "searchproduk").EditValue = p.id
                                                   End Sub)
        Dim r = rows.Rows.Cast(Of DataRow).Single()
        ' The product's 10 opening pieces are still counted as its stock after they were moved to
        ' the display.
        Assert.Equal({p.nama, "10"}, {r("nama").ToString, CDec(r("stok")).ToString("0")})
    End Sub

    <Fact>
    Public Sub StockCardShowsMovementsWithRunningBalance()
        Dim p = Produk()
        Jual(p.id)
        Dim rows = Preview(Of form_laporan_kartu_stok)(Sub(f) Find(f, "searchproduk").EditValue = p.id)
        ' Order and balance trace the product's history: opening stock 10, moved out of the store
        ' to 0, moved onto the display to 10, and the sale of 2 leaves 10 − 2 = 8.
        Assert.Equal({"STOK_AWAL", "PINDAH", "PINDAH", "PENJUALAN"}, rows.Rows.Cast(Of DataRow).Select(Function(r) r("jenis").ToString).ToArray)
        Assert.Equal({10D, 0D, 10D, 8D}, rows.Rows.Cast(Of DataRow).Select(Function(r) CDec(r("saldo"))).ToArray)
    End Sub

    <Fact>
    Public Sub StockCardRefusesMissingDate()
        Dim p = Produk()
        ' texts collects the messages the form shows; the OK answer closes each one.
        Dim texts = TestEnv.Answer(MsgBoxResult.Ok)
        TestEnv.OnDialog(Of form_laporan_kartu_stok)(Sub(f)
                                                         Find(f, "searchproduk").EditValue = p.id
                                                         ' Clearing the date before Preview must stop the
                                                         ' report with exactly one message and open no
                                                         ' preview.
                                                         Find(f, "DateEdit1").EditValue = Nothing
                                                         Find(f, "btnsimpan").PerformClick()
                                                         f.Close()
                                                     End Sub)
        Using f As New form_laporan_kartu_stok
            f.ShowDialog()
        End Using
        Assert.Equal({"Silakan Pilih tanggal terlebih dahulu."}, texts)
    End Sub

    <Fact>
    Public Sub BarcodeLabelsPreviewTheProductWithTheCount()
        Dim p = Produk()
        Dim rows = Preview(Of form_cetak_barcode)(Sub(f)
                                                      Find(f, "searchproduk").EditValue = p.id
                                                      ' The count typed here is expected back as the
                                                      ' jumlah of the first label row.
                                                      Find(f, "tbjumlah").Text = "3"
                                                  End Sub)
        Assert.Equal({p.nama, "3"}, {rows.Rows(0)("nama").ToString, rows.Rows(0)("jumlah").ToString})
    End Sub
End Class
