Imports System.Reflection
Imports DevExpress.XtraReports.UI
Imports Newtonsoft.Json.Linq

' Sales at the till, sales list and detail, sales returns, receivable payments, promos and the KASIR's till,
' through the screens' own handlers.
Public Class PenjualanTests
    ''' <summary>
    ''' Instance members of any visibility, so private handlers, fields and members can be reached
    ''' by reflection.
    ''' </summary>
    Private Const Any As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    ''' <summary>
    ''' Appends 8 hex digits from a new GUID so names and barcodes from each run stay distinct.
    ''' </summary>
    Private Shared Function Uniq(prefix As String) As String
        Return prefix & Guid.NewGuid.ToString("N").Substring(0, 8)
    End Function

    ''' <summary>
    ''' Signs in, then adds the token, outlet and employee id to every request, so callers pass only
    ''' their own fields.
    ''' </summary>
    Private Shared Function Post(path As String, pdata As String) As JObject
        TestEnv.SignIn()
        Return base_api.baseUrlCRUD(path, pdata & "&token=" & base_api.token & "&id_outlet=" & base_api.id_outlet & "&id_pegawai=" & base_api.id_user, "POST")
    End Function

    ''' <summary>
    ''' Searches nested controls too and takes the first match; it throws if no control has that
    ''' name.
    ''' </summary>
    Private Shared Function Find(f As Form, name As String) As Object
        Return f.Controls.Find(name, True)(0)
    End Function

    ' A form's Friend member (grid views are no controls).
    Private Shared Function M(o As Object, name As String) As Object
        ' Read by reflection as a property and returned as Object, so later calls such as
        ' SetRowCellValue on it are late-bound.
        Return o.GetType().GetProperty(name, Any).GetValue(o)
    End Function

    ''' <summary>
    ''' A missing event argument becomes EventArgs.Empty; a sender can be passed for handlers that
    ''' read it, such as the KeyDown below.
    ''' </summary>
    Private Shared Sub Run(o As Object, handler As String, Optional sender As Object = Nothing, Optional e As EventArgs = Nothing)
        o.GetType().GetMethod(handler, Any).Invoke(o, {sender, If(e, EventArgs.Empty)})
    End Sub

    ' A product sold at 3000 a piece whose 10 opening pieces stand on a new display; returns (id_produk, id_satuan).
    Private Shared Function Produk() As String()
        ' The new unit both prices the product and holds its opening stock of 10.
        Dim satuan = Post("produk/satuan/input", "nama=" & Uniq("S"))("data").ToString
        ' Cost 2000, one price entry of 3000 for qty 1 in the new unit.
        Dim id = Post("produk/input", "nama=" & Uniq("Prd") & "&barcode=" & Uniq("") & "&jenis_produk=PRODUK&id_kategori=0&harga_pokok_produksi=2000&is_available=1&stok_awal_id_satuan=" & satuan &
                      "&stok_awal_qty=10&harga_jual_grosir=[{""id_satuan"":""" & satuan & """,""qty"":""1"",""harga_jual"":""3000"",""minimum_stok"":""0""}]")("data")("id_produk").ToString
        ' All 10 opening pieces move to a display created inline in the same call, so display
        ' quantity tracks every sale and return.
        Post("etalase/produk_ke_display", "id_produk=" & id & "&id_satuan=" & satuan & "&qty=10&id_display=" & Post("gudang/input_display", "nama=" & Uniq("D"))("data").ToString)
        Return {id, satuan}
    End Function

    ' A member with a deposit of 2000.
    Private Shared Function Member() As String
        ' The member needs a city, created first.
        Dim kota = Post("kota/input", "nama=" & Uniq("Kota") & "&provinsi=Jawa Timur")("data").ToString
        Return Post("customer/input", "nama=" & Uniq("Budi") & "&deposit=2000&id_kota=" & kota & "&alamat=Jl. A&no_telp=0812")("data").ToString
    End Function

    ' The main window as it stands after loading (its tables get their columns then), not shown.
    Private Shared Function Beranda() As form_beranda
        ' Runs the Load handler without showing the form so the tables have their columns before a
        ' test fills or reads them.
        Dim b As New form_beranda
        Run(b, "form_beranda_Load")
        Return b
    End Function

    Private Shared Function Display(id_produk As String) As String
        ' The quantity on the first display row listed for the product.
        Return base_api.dataMaster("etalase/list_produk_display?id_produk=" & id_produk).Rows(0)("qty").ToString
    End Function

    Private Shared Function Sale(id_customer As String) As JObject
        ' The customer is new in each test, so the first sale listed is the one just made.
        Return base_api.baseUrlCRUD("penjualan/list", "id_customer=" & id_customer & "&token=" & base_api.token, "GET")("data")(0)
    End Function

    ' At the till: a member buys 2 pieces (after "abc" is refused as a quantity), changes it to 3 in the cart and
    ' pays 5000 cash of 9000.
    Private Shared Function Jual(p As String(), id_customer As String) As List(Of String)
        ' Message box texts are collected while the till runs and returned to the caller.
        Dim texts = TestEnv.Answer(MsgBoxResult.Ok)
        TestEnv.OnDialog(Of Form_input_penjualan)(Sub(f)
            ' Registered inside the till's handler so it applies to the product dialog that
            ' Button3_Click opens.
            TestEnv.OnDialog(Of Form_in_produk_penjualan)(Sub(d)
                Find(d, "SearchLookUpEdit1").EditValue = p(0)
                Find(d, "TextEdit2").Text = "abc"
                Find(d, "Button2").PerformClick()
                ' The refused "abc" leaves the dialog open, not OK.
                Assert.NotEqual(DialogResult.OK, d.DialogResult)
                Find(d, "TextEdit2").Text = "2"
                Find(d, "Button2").PerformClick()
            End Sub)
            Run(f, "Button3_Click")
            ' Raising the line to 3 pieces at 3000 makes 9000; UpdateCurrentRow commits the edit
            ' before payment.
            M(f, "GridView1").SetRowCellValue(0, "qty", 3D)
            M(f, "GridView1").UpdateCurrentRow()
            Find(f, "SearchMember").EditValue = id_customer
            ' The receipt preview that follows payment is closed straight away.
            TestEnv.OnDialog(Of ReportPreviewForm)(Sub(r) r.Close())
            TestEnv.OnDialog(Of FormBayar)(Sub(b)
                Find(b, "Txtbayar").Text = "5000"
                ' A due period of 14 days, checked as today plus 14 in the sale record.
                Find(b, "txtjatuhtempo").Text = "14"
                Find(b, "btnsimpan").PerformClick()
            End Sub)
            ' ButtonBayar_Click opens FormBayar, handled above, then the till is closed.
            Run(f, "ButtonBayar_Click")
            f.Close()
        End Sub)
        Using f As New Form_input_penjualan
            f.ShowDialog()
        End Using
        Return texts
    End Function

    <Fact>
    Public Sub SaleAtTillTakesStockAndLeavesReceivable()
        Dim p = Produk(), c = Member()
        Dim texts = Jual(p, c)
        Assert.Contains("Qty harus diatas 0", texts)
        ' 10 on display − 3 sold = 7.
        Assert.Equal("7", Display(p(0)))
        Dim s = Sale(c)
        ' 9000 total, 5000 paid, 9000 − 5000 = 4000 on credit.
        Assert.Equal({"9000", "5000", "4000", Format(Today.AddDays(14), "yyyy-MM-dd")}, {s("total_transaksi").ToString, s("bayar").ToString, s("sisa_kredit").ToString, s("jatuh_tempo").ToString})
    End Sub

    ' A line of 1000 pieces reaches payment as "1000.00", with no thousands separator.
    <Fact>
    Public Sub ThousandPiecesReachPaymentAsOneNumber()
        Dim p = Produk()
        Dim qty As String = Nothing
        TestEnv.Answer(MsgBoxResult.Ok)
        TestEnv.OnDialog(Of Form_input_penjualan)(Sub(f)
            TestEnv.OnDialog(Of Form_in_produk_penjualan)(Sub(d)
                Find(d, "SearchLookUpEdit1").EditValue = p(0)
                Find(d, "TextEdit2").Text = "1000"
                Find(d, "Button2").PerformClick()
            End Sub)
            Run(f, "Button3_Click")
            TestEnv.OnDialog(Of FormBayar)(Sub(b)
                ' The cart handed to payment sits in FormBayar's private tb_temp field, read by
                ' reflection before the dialog is closed.
                qty = DirectCast(b.GetType().GetField("tb_temp", Any).GetValue(b), DataTable).Rows(0)("qty").ToString
                b.Close()
            End Sub)
            Run(f, "ButtonBayar_Click")
            f.Close()
        End Sub)
        Using f As New Form_input_penjualan
            f.ShowDialog()
        End Using
        Assert.Equal("1000.00", qty)
    End Sub

    ' FormBayar's own check: a walk-in buyer must pay the whole total.
    <Fact>
    Public Sub NonMemberPayingLessThanTotalIsRefused()
        Dim p = Produk()
        ' A cart shaped like the one the till passes, with the quantity in the same "2.00" form.
        Dim cart As New DataTable
        cart.Columns.Add("id_produk")
        cart.Columns.Add("qty")
        cart.Rows.Add(p(0), "2.00")
        Dim texts = TestEnv.Answer(MsgBoxResult.Ok)
        TestEnv.OnDialog(Of FormBayar)(Sub(f)
            Find(f, "Txtbayar").Text = "1000"
            Find(f, "btnsimpan").PerformClick()
            f.Close()
        End Sub)
        ' No id_customer is set, so the buyer counts as walk-in; paying 1000 of 6000 is refused.
        Using f As New FormBayar(cart)
            Find(f, "txtTotalBayar").Text = "6000"
            Assert.NotEqual(DialogResult.OK, f.ShowDialog())
        End Using
        Assert.Contains("Harus menjadi customer untuk melakukan utang.", texts)
        ' Nothing was sold, so all 10 pieces stay on display.
        Assert.Equal("10", Display(p(0)))
    End Sub

    ' Daftar Penjualan: today's list holds the sale; double-click shows its lines and how it was paid.
    <Fact>
    Public Sub SalesListAndDetailShowTheSale()
        Dim c = Member()
        Jual(Produk(), c)
        Dim nota = Sale(c)("nomor_nota").ToString
        Dim lines As Integer = 0, qty As Object = Nothing, bayar As String = ""
        TestEnv.OnDialog(Of Form_Detail_penjualan)(Sub(f)
            lines = M(f, "GridView1").RowCount
            qty = M(f, "GridView1").GetRowCellValue(0, "qty")
            bayar = Find(f, "TextEdit4").Text
            f.Close()
        End Sub)
        Using b = Beranda()
            ' Both dates are today, so the list loaded by Button21_Click holds today's sales with
            ' this one first.
            M(b, "DateEdit14").EditValue = Now
            M(b, "DateEdit15").EditValue = Now
            Run(b, "Button21_Click")
            Dim view = M(b, "GridView10")
            Assert.Equal(nota, CStr(view.GetRowCellValue(0, "nomor_nota")))
            view.FocusedRowHandle = 0
            ' The double-click opens the detail of the focused row, read by the handler registered
            ' above.
            Run(b, "GridControl10_DoubleClick")
        End Using
        Assert.Equal(1, lines)
        ' The 3 pieces the till ended with.
        Assert.Equal(3D, CDec(qty))
        Assert.Equal("Tunai", bayar)
    End Sub

    ' Retur Penjualan: 5 and -1 pieces are refused; 2 of the 3 pieces go back to the display; their value
    ' comes off the receivable.
    <Fact>
    Public Sub SalesReturnPutsGoodsBackAndCutsReceivable()
        Dim p = Produk(), c = Member()
        Jual(p, c)
        Dim id = Sale(c)("id_penjualan").ToString
        Dim texts = TestEnv.Answer(MsgBoxResult.Ok)
        ' Picks the display that the returned pieces go back to.
        TestEnv.OnDialog(Of form_pilih_produk_etalase_display)(Sub(f) Run(f, "GridView31_DoubleClick"))
        Dim refused As Integer = -1
        TestEnv.OnDialog(Of form_input_retur_penjualan)(Sub(f)
            ' Moves the sale line into the return grid.
            Run(f, "GridControl2_DoubleClick")
            ' The return line waits as the grid's last row for the quantity the clerk types.
            TestEnv.TypeInto(Find(f, "GridControl1"), "qty_retur", "5")
            ' Each refused quantity leaves GridView1 with no rows, so the two counts add to 0.
            refused = M(f, "GridView1").RowCount
            TestEnv.TypeInto(Find(f, "GridControl1"), "qty_retur", "-1")
            refused += M(f, "GridView1").RowCount
            TestEnv.TypeInto(Find(f, "GridControl1"), "qty_retur", "2")
            Find(f, "Btnsimpan").PerformClick()
        End Sub)
        Using f As New form_input_retur_penjualan With {.id_penjualan = id, .id_customer = c}
            f.ShowDialog()
        End Using
        Assert.Equal(0, refused)
        Assert.Contains("Transaksi Retur berhasil!", texts)
        ' 7 on display + 2 returned = 9.
        Assert.Equal("9", Display(p(0)))
        ' 2 pieces at 3000 are worth 6000, more than the 4000 owed, and the receivable ends at 0.
        Assert.Equal("0", Sale(c)("sisa_kredit").ToString)

        Dim rows As DataTable = Nothing
        TestEnv.OnDialog(Of Form_Detail_retur_penjualan)(Sub(f)
            rows = M(f, "GridControl1").DataSource
            f.Close()
        End Sub)
        ' A fresh main window lists today's returns through Button23_Click; its first row is
        ' opened.
        Using b = Beranda()
            M(b, "DateEdit16").EditValue = Now
            M(b, "DateEdit17").EditValue = Now
            Run(b, "Button23_Click")
            M(b, "GridView11").FocusedRowHandle = 0
            Run(b, "GridControl11_DoubleClick")
        End Using
        ' Of the 3 pieces sold, 2 came back and 1 remains returnable.
        Assert.Equal(2D, CDec(rows.Rows(0)("jumlah_retur")))
        Assert.Equal(1D, CDec(rows.Rows(0)("sisa_retur")))
    End Sub

    ' Pembayaran Piutang: cash plus the member's whole deposit (2000) settle the 4000 owed. With 2000 cash
    ' the deposit is used up; with 3000 only the 1000 still owed comes off it. Either way the dialog shows
    ' nothing left and takes no more payments, and the note is kept whole.
    <Theory>
    <InlineData("2000", "0")>
    <InlineData("3000", "1000")>
    Public Sub ReceivablePaymentWithDepositSettlesIt(tunai As String, depositLeft As String)
        Dim c = Member()
        Jual(Produk(), c)
        Dim s = Sale(c)
        Dim texts = TestEnv.Answer(MsgBoxResult.Ok)
        ' Results are captured inside the dialog, because its grid and buttons are read before it
        ' closes.
        Dim paid As Integer = 0, sisa As Object = Nothing, open = True, note As Object = Nothing
        TestEnv.OnDialog(Of form_input_piutang)(Sub(f)
            Find(f, "Txtbayar").Text = tunai
            ' CheckEdit2 adds the member's deposit to the cash.
            Find(f, "CheckEdit2").Checked = True
            Find(f, "RichTextBox1").Text = "Tunai & deposit"
            ' Button3 records the payment as one row in GridView3.
            Find(f, "Button3").PerformClick()
            paid = M(f, "GridView3").RowCount
            sisa = Find(f, "TxtSisa").EditValue
            open = Find(f, "Button3").Enabled
            note = M(f, "GridView3").GetRowCellValue(0, "keterangan")
            f.Close()
        End Sub)
        Using f As New form_input_piutang With {.id = s("id_penjualan").ToString, .id_customer = c}
            ' The amount owed is set on the form before it is shown, as its caller would.
            Find(f, "TxtSisa").Text = "4000"
            f.ShowDialog()
        End Using
        Assert.Contains("Input data berhasil!", texts)
        Assert.Equal(1, paid)
        Assert.Equal(0D, Convert.ToDecimal(sisa))
        Assert.False(open)
        Assert.Equal("Tunai & deposit", note)
        Assert.Equal("0", Sale(c)("sisa_kredit").ToString)
        ' Deposit left: with 2000 cash, 2000 − 2000 = 0; with 3000 cash, only 1000 is needed and
        ' 2000 − 1000 = 1000 remains.
        Assert.Equal(depositLeft, base_api.dataMaster("customer/list?id_customer=" & c).Rows(0)("deposit").ToString)
    End Sub

    ' Daftar Piutang: a double-click on the list left empty for a customer without sales opens no payment.
    <Fact>
    Public Sub DoubleClickOnEmptyReceivablesListOpensNoPayment()
        Dim c = Member()
        Dim texts = TestEnv.Answer(MsgBoxResult.Ok)
        Using b = Beranda()
            ' Filters the receivables list to this one new customer, who has no sales, so the grid
            ' stays empty.
            b.rbpercustpiutang.Checked = True
            b.searchcustomerpiutang.EditValue = c
            Run(b, "Button29_Click")
            Assert.Equal(0, b.GridView7.RowCount)
            ' The double-click on the empty list gives the message instead of a payment dialog.
            Run(b, "GridControl7_DoubleClick")
        End Using
        Assert.Contains("Transaksi ini tidak ada piutang.", texts)
    End Sub

    ' FormBayar: a member who picks Deposit, then a card, can type the card amount again.
    <Fact>
    Public Sub MemberSwitchingFromDepositToCardCanTypeTheAmount()
        ' Shown modelessly so the test can change the payment type and read the amount box while
        ' the form is open.
        Using f As New FormBayar(New DataTable) With {.id_customer = Member()}
            Find(f, "txtTotalBayar").Text = "6000"
            f.Show()
            Find(f, "ComboBoxEdit1").SelectedItem = "Deposit"
            ' With Deposit chosen the amount box is locked.
            Assert.False(Find(f, "Txtbayar").Enabled)
            Find(f, "ComboBoxEdit1").SelectedItem = "Kartu Debit"
            Assert.True(Find(f, "Txtbayar").Enabled)
        End Using
    End Sub

    Private Shared Function Harga(id_produk As String) As String
        ' The price of 2 pieces after promos: 2 × 3000 = 6000 without one, 2 × 2500 = 5000 with
        ' it.
        Return base_api.baseUrlCRUD("produk/harga_by_qty", "id_outlet=1&detail_produk=[{""id_produk"":""" & id_produk & """,""qty"":""2""}]&token=" & base_api.token, "GET")("data")(0)("subtotal_setelah_promo").ToString
    End Function

    ' Promo tab: a promo price of 2500 a piece applies; moved into the past it no longer does; Ctrl+Delete removes it.
    <Fact>
    Public Sub PromoAddChangeDeleteAndItsPriceApplied()
        Dim p = Produk(), kode = Uniq("PR")
        ' Yes answers confirmation boxes, including the one before deleting the promo.
        Dim texts = TestEnv.Answer(MsgBoxResult.Yes)
        TestEnv.OnDialog(Of form_promo)(Sub(f)
            ' The first save, before a code is typed, is refused with the message asserted below.
            Find(f, "btnsimpan").PerformClick()
            Find(f, "tbkodeproduk").Text = kode
            TestEnv.OnDialog(Of form_in_produk)(Sub(d)
                Find(d, "SearchLookUpEdit1").EditValue = p(0)
                Find(d, "SearchLookUpEdit2").EditValue = p(1)
                Find(d, "TextEdit1").Text = "100"
                Find(d, "TextEdit2").Text = "2500"
                Find(d, "Button2").PerformClick()
            End Sub)
            ' ButtonTambah_Click opens form_in_produk for the promo line at 2500.
            Run(f, "ButtonTambah_Click")
            Find(f, "btnsimpan").PerformClick()
        End Sub)
        Using b = Beranda()
            ' Button12_Click opens form_promo, driven by the handler registered above, then the
            ' promo list is read.
            Run(b, "Button12_Click")
            Assert.Contains("Kode promo harus diisi.", texts)
            Assert.Equal("5000", Harga(p(0)))
            Dim view = M(b, "GridView8")
            view.FocusedRowHandle = 0
            ' The promo is the first row of GridView8.
            Assert.Equal(kode, CStr(view.GetRowCellValue(0, "kode_promo")))
            TestEnv.OnDialog(Of form_detail_promo)(Sub(f)
                Assert.Equal(1, M(f, "GridView1").RowCount)
                ' Moving both dates into the past ends the promo.
                Find(f, "dtawal").EditValue = Today.AddDays(-10)
                Find(f, "dtakhir").EditValue = Today.AddDays(-1)
                Find(f, "btnsimpan").PerformClick()
            End Sub)
            Run(b, "GridView8_DoubleClick")
            ' Back to 2 × 3000 = 6000.
            Assert.Equal("6000", Harga(p(0)))
            ' Ctrl+Delete on the focused row deletes it, with the view as sender.
            Run(b, "GridView8_KeyDown", view, New KeyEventArgs(Keys.Delete Or Keys.Control))
            Assert.Contains("Hapus data berhasil!", texts)
        End Using
        Dim list = base_api.baseUrlCRUD("promo/list/promo", "kode_promo=" & kode & "&token=" & base_api.token, "GET")("data")
        ' The promo no longer exists on the server.
        Assert.Empty(list)
    End Sub

    ' A KASIR opens the till before selling and closes it with the counted cash when the sale screen closes.
    <Fact>
    Public Sub KasirOpensTillThenClosesItLeavingTheSaleScreen()
        TestEnv.SignIn()
        ' A random opening balance, and a closing balance one higher, so this run's two rows can
        ' be picked out of the report.
        Dim awal = New Random().Next(100000, 999999), akhir = awal + 1
        Dim texts = TestEnv.Answer(MsgBoxResult.Ok)
        Dim jabatan = base_api.jabatan
        ' The role is switched to KASIR only for this flow and restored in Finally, so later tests
        ' keep the signed-in role.
        base_api.jabatan = "KASIR"
        Try
            TestEnv.OnDialog(Of Form_buka_kas)(Sub(f)
                ' A non-number opening balance is refused before the real one is saved.
                Find(f, "TextEdit1").Text = "abc"
                Find(f, "Button2").PerformClick()
                Find(f, "TextEdit1").Text = CStr(awal)
                Find(f, "Button2").PerformClick()
            End Sub)
            ' Button1 closes the sale screen, which opens the close-till dialog.
            TestEnv.OnDialog(Of Form_input_penjualan)(Sub(f) Find(f, "Button1").PerformClick())
            TestEnv.OnDialog(Of Form_Tutup_kas)(Sub(f)
                Find(f, "TextEdit1").Text = CStr(akhir)
                Find(f, "Button2").PerformClick()
            End Sub)
            Using b = Beranda()
                ' Button22_Click opens the sale screen, and with it the open-till dialog first.
                Run(b, "Button22_Click")
            End Using
        Finally
            base_api.jabatan = jabatan
        End Try
        Assert.Contains("Saldo awal harus diisi angka.", texts)
        Dim rows As DataTable = Nothing
        ' The report's rows are kept for the asserts and the preview is closed.
        TestEnv.OnDialog(Of ReportPreviewForm)(Sub(p)
            rows = p.Report.Rows
            p.Close()
        End Sub)
        TestEnv.OnDialog(Of Form_closing)(Sub(f)
            ' Button1 on Form_closing produces the report read above.
            Find(f, "Button1").PerformClick()
            f.Close()
        End Sub)
        Using f As New Form_closing
            f.ShowDialog()
        End Using
        ' Each balance appears in exactly one row, labelled for opening and for closing.
        Assert.Single(rows.Select("keterangan = 'Buka kas' AND kas = " & awal))
        Assert.Single(rows.Select("keterangan = 'Tutup kas' AND kas = " & akhir))
    End Sub
End Class
