Imports System.Reflection
Imports Newtonsoft.Json.Linq

' Purchases, payables, purchase returns and pre-orders, through the screens' own handlers.
Public Class PembelianTests
    ''' <summary>
    ''' Instance members of any visibility, so the screens' private event handlers and controls can
    ''' be reached by reflection.
    ''' </summary>
    Private Const Any As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    ''' <summary>
    ''' Appends the first 8 hex digits of a new GUID so that names, barcodes and invoice numbers
    ''' made by each run stay distinct on a shared server; Uniq("") yields just the 8 digits.
    ''' </summary>
    Private Shared Function Uniq(prefix As String) As String
        Return prefix & Guid.NewGuid.ToString("N").Substring(0, 8)
    End Function

    ''' <summary>
    ''' Signs in before every call so the token appended to the form-encoded data is current, then
    ''' returns the whole JSON reply.
    ''' </summary>
    Private Shared Function Post(path As String, pdata As String) As JObject
        TestEnv.SignIn()
        Return base_api.baseUrlCRUD(path, pdata & "&token=" & base_api.token, "POST")
    End Function

    ''' <summary>
    ''' Same as Post but with GET, and returns only the reply's "data" array.
    ''' </summary>
    Private Shared Function [Get](path As String, pdata As String) As JArray
        TestEnv.SignIn()
        Return base_api.baseUrlCRUD(path, pdata & "&token=" & base_api.token, "GET")("data")
    End Function

    ''' <summary>
    ''' Calls an event handler by name with a Nothing sender and empty event arguments, the way a
    ''' test triggers a grid event that has no button to click.
    ''' </summary>
    Private Shared Sub Run(o As Object, handler As String)
        o.GetType().GetMethod(handler, Any).Invoke(o, {Nothing, EventArgs.Empty})
    End Sub

    ' A supplier and a product sold in one new unit; returns (id_supplier, id_produk, id_satuan).
    Private Shared Function Data() As String()
        ' Each call's "data" carries the new record's id, which is threaded into the next request:
        ' city into supplier, unit into the product's price list.
        Dim kota = Post("kota/input", "nama=" & Uniq("Kota") & "&provinsi=Jawa Timur")("data").ToString
        Dim sup = Post("supplier/input", "nama=" & Uniq("Sup") & "&limit_jatuh_tempo=30&id_kota=" & kota & "&alamat=Jl. C&no_telp=0341")("data").ToString
        Dim sat = Post("produk/satuan/input", "nama=" & Uniq("DUS") & "&qty=&is_paten=0")("data").ToString
        ' The price list is a JSON array inside a form field: one entry for the new unit, qty 1 at
        ' 20000, in outlet 1; the product reply nests its id under data.id_produk.
        Dim prod = Post("produk/input", "nama=" & Uniq("Gula") & "&barcode=" & Uniq("") & "&jenis_produk=PRODUK&id_kategori=0&harga_pokok_produksi=0&is_available=1" &
                        "&harga_jual_grosir=[{""id_satuan"":""" & sat & """,""qty"":""1"",""harga_jual"":""20000"",""minimum_stok"":""0""}]&id_outlet=1")("data")("id_produk").ToString
        Return {sup, prod, sat}
    End Function

    ''' <summary>
    ''' Single throws unless exactly one purchase carries this invoice number, which Uniq makes true
    ''' for a fresh invoice.
    ''' </summary>
    Private Shared Function Beli(faktur As String) As JObject
        Return [Get]("pembelian/list", "nomor_faktur=" & faktur & "&id_produk=&utang_only=&start_date=&end_date=").Single
    End Function

    ''' <summary>
    ''' The received quantity of the product, taken from the first matching row of the
    ''' produk/list_need_ed list; it throws if the product is absent.
    ''' </summary>
    Private Shared Function Penerimaan(prod As String) As String
        Return base_api.dataMaster("produk/list_need_ed").Select("id_produk = '" & prod & "'")(0)("qty").ToString
    End Function

    ' form_in_produk as the purchase screens call it; a quantity that is no number is refused first.
    Private Shared Sub PickProduct(d As String(), qty As String, harga As String)
        ' The handler is registered before the purchase screen's button that opens form_in_produk,
        ' so it must be called inside that screen's own handler and ahead of the click.
        TestEnv.OnDialog(Of form_in_produk)(Sub(f)
                                                f.SearchLookUpEdit1.EditValue = d(1)
                                                ' The second lookup takes the unit, d(2), the only
                                                ' one the product is priced in.
                                                f.SearchLookUpEdit2.EditValue = d(2)
                                                f.TextEdit1.Text = "abc"
                                                f.TextEdit2.Text = harga
                                                f.Button2.PerformClick()
                                                f.TextEdit1.Text = qty
                                                f.Button2.PerformClick()
                                            End Sub)
    End Sub

    <Fact>
    Public Sub ManualPurchaseLeavesPayableAndStockThenPaymentClearsIt()
        ' The total is captured inside the dialog handler, because the form's fields are read
        ' while it is still open.
        Dim d = Data(), faktur = Uniq("INV"), total As Decimal
        ' Message boxes are answered OK and their texts are collected, so refusals can be asserted
        ' after the dialog closes.
        Dim texts = TestEnv.Answer(MsgBoxResult.Ok)
        TestEnv.OnDialog(Of form_tambah_pembelian_manual)(Sub(f)
                                                              f.searchsupplier.EditValue = d(0)
                                                              f.tbnomorfaktur.Text = faktur
                                                              ' A discount of 5000 against 10 pieces at 15000 =
                                                              ' 150000 gives the asserted total of 145000.
                                                              f.tbpotongannominalawal.Text = "5000"
                                                              PickProduct(d, "10", "15000")
                                                              ' Button3 opens form_in_produk, which the
                                                              ' PickProduct handler fills with 10 pieces at 15000.
                                                              f.Button3.PerformClick()
                                                              ' The total box shows a formatted amount, so it is
                                                              ' parsed with the Currency style rather than as a
                                                              ' plain number.
                                                              total = Decimal.Parse(f.tbtotalpenjualan.Text, Globalization.NumberStyles.Currency)
                                                              ' Cash of 45000 against 145000 leaves 100000 owed to
                                                              ' the supplier, the sisa_kredit checked below.
                                                              f.tbtunai.Text = "45000"
                                                              f.Button2.PerformClick()
                                                          End Sub)
        Assert.Equal(DialogResult.OK, New form_tambah_pembelian_manual().ShowDialog())
        Assert.Contains("Qty harus diatas 0", texts)
        ' The invoice discount typed before the product is taken off the total shown.
        Assert.Equal(145000D, total)
        Dim b = Beli(faktur)
        ' 145000 − 45000 = 100000 still on credit.
        Assert.Equal("100000", b("sisa_kredit").ToString)
        ' All 10 pieces bought show as received for the product.
        Assert.Equal("10", Penerimaan(d(1)))

        ' Daftar Pembelian › double-click: the detail shows the invoice discount.
        Dim potongan = ""
        ' Captures the discount from the detail dialog, then closes it so the double-click handler
        ' can return.
        TestEnv.OnDialog(Of form_detail_pembelian)(Sub(f)
                                                       potongan = f.tbpotongannominalawal.Text
                                                       f.Close()
                                                   End Sub)
        Using beranda As New form_beranda
            beranda.Show()
            beranda.btnbarangkeluar.PerformClick()
            ' The list may hold other tests' purchases, so the row is located by this invoice
            ' number before the double-click.
            beranda.GridView3.FocusedRowHandle = TestEnv.RowOf(beranda.GridView3, "nomor_faktur", faktur)
            Run(beranda, "GridView3_DoubleClick")
        End Using
        Assert.Equal("5000", potongan)

        ' Pays the whole 100000 so the payable reaches 0.
        TestEnv.OnDialog(Of form_bayar_utang_pembelian)(Sub(f)
                                                            f.tbnilaibayar.Text = "100000"
                                                            f.Button2.PerformClick()
                                                        End Sub)
        ' The dialog is given the purchase id and the amount still owed, as its caller would set
        ' them.
        Dim bayar As New form_bayar_utang_pembelian With {.id_pembelian = b("id_pembelian").ToString, .sisa_kredit = 100000}
        Assert.Equal(DialogResult.OK, bayar.ShowDialog())
        Assert.Equal("0", Beli(faktur)("sisa_kredit").ToString)
        ' With utang_only=1 the settled purchase no longer appears among those with debt.
        Assert.Empty([Get]("pembelian/list", "nomor_faktur=" & faktur & "&id_produk=&utang_only=1&start_date=&end_date="))

        Dim rows = 0, nilai As Object = Nothing
        ' The history dialog is read and closed from its own handler; one payment row of 100000 is
        ' expected.
        TestEnv.OnDialog(Of form_lihat_history_pembayaran)(Sub(f)
                                                               rows = f.GridView1.RowCount
                                                               nilai = f.GridView1.GetRowCellValue(0, "nilai_bayar")
                                                               f.Close()
                                                           End Sub)
        Dim history As New form_lihat_history_pembayaran With {.id_pembelian = b("id_pembelian").ToString}
        history.ShowDialog()
        Assert.Equal(1, rows)
        Assert.Equal(100000D, nilai)
    End Sub

    ' The return cuts 10000 off the payable and gives the supplier a deposit of 10000, which then pays
    ' part of the rest from the Hutang list.
    <Fact>
    Public Sub ReturnTakesGoodsFromDisplayAndCutsPayableThenDepositPaysIt()
        Dim d = Data(), faktur = Uniq("INV")
        ' Buys 5 pieces at 10000 straight through the API with no cash or deposit, so 50000 stays
        ' owed; the product list is JSON inside a form field.
        Post("pembelian/input", "id_supplier=" & d(0) & "&tanggal=" & Format(Now, "yyyy-MM-dd") & "&nomor_faktur=" & faktur & "&id_preorder=&limit_jatuh_tempo=30&potongan_nominal_nota_awal=0" &
             "&potongan_persen_nota=0&potongan_nominal_nota_akhir=0&penggunaan_deposit=0&pembayaran_tunai=0&keterangan=&id_pegawai=" & base_api.id_user &
             "&list_produk=[{""id_produk"":""" & d(1) & """,""id_satuan"":""" & d(2) & """,""qty"":""5"",""harga"":""10000"",""potongan_nominal_awal"":""0"",""potongan_persen_1"":""0"",""potongan_persen_2"":""0"",""potongan_persen_3"":""0"",""potongan_persen_4"":""0"",""potongan_persen_5"":""0"",""potongan_nominal_akhir"":""0"",""set_modal"":""False""}]")
        Dim display = Post("gudang/input_display", "nama=" & Uniq("Dsp") & "&id_outlet=1")("data").ToString
        ' Moves 3 of the 5 bought pieces onto a new display, so the return has to take goods from
        ' it.
        Post("etalase/produk_ke_display", "id_produk=" & d(1) & "&id_satuan=" & d(2) & "&id_display=" & display & "&expiry_date=&qty=3&id_outlet=1&id_pegawai=" & base_api.id_user)
        Dim texts = TestEnv.Answer(MsgBoxResult.Ok), refused As Object = Nothing
        ' When the return asks where the goods come from, the display row is picked by its
        ' double-click handler.
        TestEnv.OnDialog(Of form_pilih_produk_etalase_display)(Sub(f) Run(f, "GridView31_DoubleClick"))
        TestEnv.OnDialog(Of form_retur)(Sub(f)
                                            ' The double-click moves the bought line into the
                                            ' return grid, where the quantity is typed.
                                            Run(f, "GridView1_DoubleClick")
                                            ' More than the 5 bought is refused and the line keeps its quantity.
                                            TestEnv.TypeInto(f.GridControl2, "qty", "6")
                                            refused = f.GridView4.GetRowCellValue(0, "qty")
                                            TestEnv.TypeInto(f.GridControl2, "qty", "2")
                                            ' 10000 of the return's value comes off the payable
                                            ' and 10000 is kept as deposit with the supplier.
                                            f.tbdepositpotongutang.Text = "10000"
                                            f.tbterimadeposit.Text = "10000"
                                            f.Button2.PerformClick()
                                        End Sub)
        Assert.Equal(DialogResult.OK, New form_retur With {.id_pembelian = Beli(faktur)("id_pembelian").ToString}.ShowDialog())
        Assert.Contains("Maaf Quantity yang dimasukkan melebihi dari quantity yang dibeli", texts)
        ' The refused 6 leaves the line's quantity at 0.
        Assert.Equal(0D, CDec(refused))
        ' 50000 − 10000 = 40000.
        Assert.Equal("40000", Beli(faktur)("sisa_kredit").ToString)
        ' 3 on display − 2 returned = 1.
        Assert.Equal("1", base_api.dataMaster("etalase/list_produk_display?id_produk=" & d(1)).Rows(0)("qty").ToString)

        Dim saldo = ""
        TestEnv.OnDialog(Of form_bayar_utang_pembelian)(Sub(f)
                                                            ' The deposit balance is read first; it holds the
                                                            ' 10000 from the return.
                                                            saldo = f.tbsaldodeposit.Text
                                                            ' 10000 from deposit plus 5000 cash pay 15000 of the
                                                            ' 40000.
                                                            f.tbpenggunaandeposit.Text = "10000"
                                                            f.tbnilaibayar.Text = "5000"
                                                            f.Button2.PerformClick()
                                                            f.Close()
                                                        End Sub)
        Using beranda As New form_beranda
            beranda.Show()
            ' BarButtonItem2 fills GridView6, where this purchase is found by invoice number and
            ' its double-click opens the payment dialog.
            beranda.BarButtonItem2.PerformClick()
            beranda.GridView6.FocusedRowHandle = TestEnv.RowOf(beranda.GridView6, "nomor_faktur", faktur)
            Run(beranda, "GridView6_DoubleClick")
        End Using
        Assert.Equal("10000", saldo)
        ' 40000 − 15000 = 25000.
        Assert.Equal("25000", Beli(faktur)("sisa_kredit").ToString)
    End Sub

    <Fact>
    Public Sub PreorderGoesOpenAcceptedOrderedDoneByPurchase()
        Dim d = Data()
        ' The supplier is new, so Single finds exactly its one pre-order each time the status is
        ' read.
        Dim Status = Function() [Get]("pembelian/preorder/list", "no_preorder=&id_supplier=" & d(0) & "&id_pegawai=&id_produk=&ordered_only=&open_only=&acc_only=&start_date=&end_date=&id_outlet=").Single
        ' Message boxes are answered OK; their texts are not checked here.
        TestEnv.Answer(MsgBoxResult.Ok)
        TestEnv.OnDialog(Of form_tambah_preorder)(Sub(f)
                                                      f.searchsupplier.EditValue = d(0)
                                                      ' Pre-orders 5 pieces at 50000.
                                                      PickProduct(d, "5", "50000")
                                                      ' Button3 opens the product dialog handled by
                                                      ' PickProduct; Button2 saves the pre-order.
                                                      f.Button3.PerformClick()
                                                      f.Button2.PerformClick()
                                                  End Sub)
        Assert.Equal(DialogResult.OK, New form_tambah_preorder().ShowDialog())
        Dim po = Status()
        Assert.Equal("Open", po("status").ToString)
        Dim id = po("id_preorder").ToString

        ' Each step is a separate dialog given the pre-order id, and the status is read back after
        ' each one.
        TestEnv.OnDialog(Of form_acc_preorder)(Sub(f) f.Button2.PerformClick())
        Assert.Equal(DialogResult.OK, New form_acc_preorder With {.id_preorder = id}.ShowDialog())
        Assert.Equal("Accepted", Status()("status").ToString)
        TestEnv.OnDialog(Of form_order_preorder)(Sub(f) f.Button2.PerformClick())
        Assert.Equal(DialogResult.OK, New form_order_preorder With {.id_preorder = id}.ShowDialog())
        Assert.Equal("Ordered", Status()("status").ToString)

        ' As form_beranda fills it from the picked pre-order.
        Dim beli As New form_tambah_pembelian With {.id_preorder = id, .id_supplier = d(0)}
        ' Fields a caller would fill are set directly because the form is opened here without
        ' form_beranda.
        beli.tbdeposit.Text = "0"
        beli.dttgltransaksi.EditValue = Now
        Dim added As String() = Nothing
        TestEnv.OnDialog(Of form_tambah_pembelian)(Sub(f)
                                                       f.tbnomorfaktur.Text = Uniq("INV")
                                                       ' Row 0 is the pre-ordered line, bought as 5 pieces
                                                       ' at 10000.
                                                       f.GridView1.SetRowCellValue(0, "qty", 5D)
                                                       f.GridView1.SetRowCellValue(0, "harga", 10000D)
                                                       ' A further 2 pieces at 7000 are added outside the
                                                       ' pre-order as row 1.
                                                       PickProduct(d, "2", "7000")
                                                       Run(f, "Button3_Click")
                                                       ' Row 1's price and subtotal are read before saving:
                                                       ' 2 × 7000 = 14000.
                                                       added = {Convert.ToString(f.GridView1.GetRowCellValue(1, "harga")), Convert.ToString(f.GridView1.GetRowCellValue(1, "subtotal"))}
                                                       f.Button2.PerformClick()
                                                   End Sub)
        Assert.Equal(DialogResult.OK, beli.ShowDialog())
        Assert.Equal({"7000", "14000"}, added)
        Assert.Equal("DONE", Status()("status").ToString)
        ' The pre-ordered 5 plus the added 2 make 7 received.
        Assert.Equal("7", Penerimaan(d(1)))
    End Sub

    ' form_beranda's Tambah on Daftar Pembelian: an empty choice is refused; "manual" opens the manual purchase.
    <Fact>
    Public Sub ChoosingManualOpensManualPurchase()
        TestEnv.SignIn()
        Dim texts = TestEnv.Answer(MsgBoxResult.Ok)
        Dim opened = False
        TestEnv.OnDialog(Of form_pilih_tambah_pembelian)(Sub(f)
                                                             ' The first click, with no option chosen, raises the
                                                             ' message asserted below.
                                                             f.Button2.PerformClick()
                                                             f.rbmanual.Checked = True
                                                             f.Button2.PerformClick()
                                                         End Sub)
        ' Records that the manual screen was reached and closes it so the flow can return.
        TestEnv.OnDialog(Of form_tambah_pembelian_manual)(Sub(f)
                                                              opened = True
                                                              f.Close()
                                                          End Sub)
        Using b As New form_beranda
            ' The handler runs without form_beranda being shown.
            Run(b, "Button3_Click")
        End Using
        Assert.Contains("Pilihan belum dipilih", texts)
        Assert.True(opened)
    End Sub
End Class
