' Stand-in for the shop's backend (not to be had): pricing the cart, sales at the till, receivables and their
' payments, sales returns and the till sessions (tb_kas), all from the database.
Imports System.Globalization
Imports Newtonsoft.Json.Linq

Public Module Penjualan
    ' One cart line priced in pieces (Q); K = pieces in the product's smallest unit.
    Private Class Baris
        Public Produk As DataRow, IdSatuan As Integer, Satuan As String, Q, K, Harga, Sebelum, Potongan As Decimal
    End Class
    Private Class Potong
        Public IdPromo, IdProduk, IdSatuan As Integer, Nama, Jenis, Satuan As String, N, K, Rp As Decimal
    End Class

    Private Function D(x As Decimal) As String
        Return x.ToString("0.####", CultureInfo.InvariantCulture)
    End Function

    ' A number or date the client wrote with the id-ID culture, read as Req does.
    Private Function Baca(s As String) As Req
        Dim r As New Req
        r.Add("v=" & s, False)
        Return r
    End Function

    Private Function Nomor(tabel As String, kolom As String, awal As String) As String
        Return awal & (CInt(Db.Scalar("SELECT COUNT(*) FROM " & tabel & " WHERE " & kolom & " LIKE @0", awal & "%")) + 1).ToString("0000")
    End Function

    ' Quantity price of the unit with the largest pack not above Q, then the running promos.
    Private Sub Hitung(keranjang As String, baris As List(Of Baris), promo As List(Of Potong))
        Dim q As New Dictionary(Of Integer, Decimal)
        For Each it As JObject In JArray.Parse(If(keranjang = "", "[]", keranjang))
            Dim id = CInt(Val(CStr(it("id_produk"))))
            q(id) = If(q.ContainsKey(id), q(id), 0D) + Req.NumDot(CStr(it("qty")))
        Next
        For Each kv In q
            Dim p = Db.Query("SELECT id, barcode, nama, jenis_produk, harga_pokok_produksi, min_total_transaksi_per_poin FROM tb_produk WHERE id=@0 AND is_deleted=0", kv.Key)
            If p.Rows.Count = 0 Then Throw New ApiError("Produk " & kv.Key & " tidak ditemukan")
            Dim nama = CStr(p.Rows(0)("nama"))
            If kv.Value <= 0 Then Throw New ApiError("Qty " & nama & " harus diatas 0")
            Dim u = Db.Query("SELECT ps.id_satuan, s.nama, ps.qty_kemasan, ps.harga_jual FROM tb_produk_satuan ps JOIN tb_satuan s ON s.id=ps.id_satuan WHERE ps.id_produk=@0 ORDER BY ps.qty_kemasan", kv.Key)
            Dim hj = u.Select("harga_jual > 0", "qty_kemasan")
            If hj.Length = 0 Then Throw New ApiError("Harga jual " & nama & " belum diisi")
            Dim tier = If(hj.LastOrDefault(Function(x) CDec(x("qty_kemasan")) <= kv.Value), hj(0))
            Dim perPcs = CDec(tier("harga_jual")) / CDec(tier("qty_kemasan"))
            Dim b As New Baris With {.Produk = p.Rows(0), .IdSatuan = CInt(u.Rows(0)("id_satuan")), .Satuan = CStr(u.Rows(0)("nama")), .Q = kv.Value, .K = CDec(u.Rows(0)("qty_kemasan"))}
            b.Harga = Math.Round(perPcs * b.K)
            b.Sebelum = Math.Round(kv.Value * perPcs)
            Dim sisa = kv.Value
            For Each r As DataRow In Db.Query("SELECT p.id, pp.jenis_promo, pk.id id_kemasan, pk.id_satuan, s.nama, ps.qty_kemasan, pk.harga_promo, pk.kuota, " &
                    "(SELECT IFNULL(SUM(x.qty_kemasan),0) FROM tb_penjualan_promo x WHERE x.id_promo=p.id AND x.id_produk=pp.id_produk AND x.id_satuan=pk.id_satuan) terpakai " &
                    "FROM tb_promo p JOIN tb_promo_produk pp ON pp.id_promo=p.id JOIN tb_promo_kemasan pk ON pk.id_promo_produk=pp.id " &
                    "JOIN tb_produk_satuan ps ON ps.id_produk=pp.id_produk AND ps.id_satuan=pk.id_satuan JOIN tb_satuan s ON s.id=pk.id_satuan " &
                    "WHERE pp.id_produk=@0 AND p.aktif=1 AND p.is_deleted=0 AND CURDATE() BETWEEN p.date_start AND p.date_end ORDER BY ps.qty_kemasan DESC", kv.Key).Rows
                Dim k = CDec(r("qty_kemasan"))
                Dim n = Math.Floor(sisa / k)
                If CDec(r("kuota")) > 0 Then n = Math.Min(n, Math.Max(0, CDec(r("kuota")) - CDec(r("terpakai"))))
                For Each s As DataRow In Db.Query("SELECT sy.id_produk, sy.req_qty * ps.qty_kemasan pcs FROM tb_promo_syarat sy JOIN tb_produk_satuan ps ON ps.id_produk=sy.id_produk AND ps.id_satuan=sy.id_satuan WHERE sy.id_promo_kemasan=@0", r("id_kemasan")).Rows
                    If Not q.ContainsKey(CInt(s("id_produk"))) OrElse q(CInt(s("id_produk"))) < CDec(s("pcs")) Then n = 0
                Next
                Dim rp = Math.Round(n * (k * perPcs - CDec(r("harga_promo"))))
                If n > 0 AndAlso rp > 0 Then
                    sisa -= n * k
                    b.Potongan += rp
                    promo.Add(New Potong With {.IdPromo = CInt(r("id")), .IdProduk = kv.Key, .IdSatuan = CInt(r("id_satuan")), .Nama = nama, .Jenis = CStr(r("jenis_promo")), .Satuan = CStr(r("nama")), .N = n, .K = k, .Rp = rp})
                End If
            Next
            baris.Add(b)
        Next
    End Sub

    <Route("produk/harga_by_qty")>
    Public Function HargaByQty(r As Req) As Object
        Dim baris As New List(Of Baris), promo As New List(Of Potong)
        Hitung(r.S("detail_produk"), baris, promo)
        Return New Envelope From {
            {"data", New JArray(baris.Select(Function(b) New JObject From {{"id_produk", CStr(b.Produk("id"))}, {"barcode", CStr(b.Produk("barcode"))}, {"namaProduk", CStr(b.Produk("nama"))},
                {"jenis_produk", CStr(b.Produk("jenis_produk"))}, {"qty", D(b.Q / b.K)}, {"satuan_qty", b.Satuan}, {"qty_kemasan", D(b.K)}, {"harga_satuan", D(b.Harga)},
                {"subtotal_sebelum_promo", D(b.Sebelum)}, {"subtotal_potongan", D(b.Potongan)}, {"subtotal_setelah_promo", D(b.Sebelum - b.Potongan)}, {"is_promo", If(b.Potongan > 0, "1", "0")}}))},
            {"promo", New JArray(promo.Select(Function(x) New JObject From {{"id_produk", CStr(x.IdProduk)}, {"namaProduk", x.Nama}, {"jenis_promo", x.Jenis}, {"qty_kemasan", D(x.N)},
                {"qty_belanja_kena_promo", D(x.N * x.K)}, {"satuan_qty", x.Satuan}, {"potongan_harga", D(x.Rp)}, {"is_promo", "1"}, {"subtotal_potongan", D(x.Rp)}, {"poin", "0"}}))}}
    End Function

    <Route("penjualan/input")>
    Public Function PenjualanInput(r As Req) As Object
        Dim baris As New List(Of Baris), promo As New List(Of Potong)
        Hitung(r.S("list_produk"), baris, promo)
        If baris.Count = 0 Then Throw New ApiError("Silahkan input barang terlebih dahulu")
        Dim total = baris.Sum(Function(b) b.Sebelum - b.Potongan)
        Dim idCustomer = CInt(Val(r.S("using_membership")))
        Dim cust As DataRow = Nothing
        If idCustomer > 0 Then
            Dim c = Db.Query("SELECT deposit, poin FROM tb_customer WHERE id=@0 AND is_deleted=0 FOR UPDATE", idCustomer)
            If c.Rows.Count = 0 Then Throw New ApiError("Customer tidak ditemukan")
            cust = c.Rows(0)
        End If
        ' Capped in this order: cash, deposit, points (1 point = Rp 1), then a card when nothing else pays.
        Dim tunai = Math.Min(r.Num("nilai_bayar"), total), sisa = total - tunai, dep = 0D, poin = 0D
        If cust IsNot Nothing AndAlso r.S("penggunaan_deposit") <> "" Then dep = Math.Min(Math.Min(r.Num("penggunaan_deposit"), CDec(cust("deposit"))), sisa) : sisa -= dep
        If cust IsNot Nothing AndAlso r.S("penggunaan_poin") <> "" Then poin = Math.Min(Math.Min(r.Num("penggunaan_poin"), CDec(cust("poin"))), sisa) : sisa -= poin
        Dim kartu = {"penggunaan_kartu_debit", "penggunaan_kartu_kredit"}.Select(Function(k) If(r.S(k) = "", New JObject, JObject.Parse(r.S(k)))).ToArray
        Dim nominal(1) As Decimal
        For i = 0 To 1
            If tunai = 0 AndAlso r.S("penggunaan_deposit") = "" AndAlso r.S("penggunaan_poin") = "" AndAlso kartu(i)("nominal") IsNot Nothing Then nominal(i) = Math.Min(Baca(CStr(kartu(i)("nominal"))).Num("v"), sisa) : sisa -= nominal(i)
        Next
        Dim kredit = sisa
        If kredit > 0 AndAlso cust Is Nothing Then Throw New ApiError("Harus menjadi customer untuk melakukan utang.")
        Dim totalPoin = baris.Where(Function(b) CDec(b.Produk("min_total_transaksi_per_poin")) > 0).Sum(Function(b) Math.Floor((b.Sebelum - b.Potongan) / CDec(b.Produk("min_total_transaksi_per_poin"))))
        Dim kode = If(r.S("kode_kasir") = "", "KSR", r.S("kode_kasir"))
        Dim id = Db.Insert("INSERT INTO tb_penjualan (nomor_nota, tanggal_transaksi, id_outlet, kode_kasir, id_pegawai_kasir, id_customer, total_transaksi, bayar, penggunaan_tunai, nilai_bayar, penggunaan_deposit, penggunaan_poin, " &
                "nominal_debit, bank_debit, nomor_kartu_debit, nominal_kredit, bank_kredit, nomor_kartu_kredit, total_poin, total_kredit, sisa_kredit, jatuh_tempo) VALUES (@0,NOW(),@1,@2,@3,@4,@5,@6,@7,@8,@9,@10,@11,@12,@13,@14,@15,@16,@17,@18,@18,@19)",
                Nomor("tb_penjualan", "nomor_nota", kode & "-" & Today.ToString("yyyyMMdd") & "-"), r.IdOutlet, kode, r.IdPegawai, If(cust Is Nothing, Nothing, CObj(idCustomer)), total, total - kredit, tunai, r.Num("nilai_bayar"), dep, poin,
                nominal(0), CStr(If(kartu(0)("bank"), "")), CStr(If(kartu(0)("nomor_kartu"), "")), nominal(1), CStr(If(kartu(1)("bank"), "")), CStr(If(kartu(1)("nomor_kartu"), "")), totalPoin, kredit,
                Today.AddDays(If(kredit > 0, CDbl(r.Num("limit_jatuh_tempo")), 0)))
        For Each b In baris
            Dim nama = CStr(b.Produk("nama")), idProduk = CInt(b.Produk("id"))
            Db.Exec("INSERT INTO tb_penjualan_detail (id_penjualan, id_produk, id_satuan, qty, qty_kemasan, harga, subtotal_sebelum_promo, potongan, subtotal, hpp_total) VALUES (@0,@1,@2,@3,@4,@5,@6,@7,@8,@9)",
                    id, idProduk, b.IdSatuan, b.Q / b.K, b.K, b.Harga, b.Sebelum, b.Potongan, b.Sebelum - b.Potongan, Math.Round(b.Q * CDec(b.Produk("harga_pokok_produksi"))))
            ' Pieces come off the display first, then the shelves, earliest expiry first, in any unit.
            Dim perlu = b.Q
            For Each s As DataRow In Db.Query("SELECT st.id_satuan, st.lokasi, st.id_lokasi, st.expiry_date, st.qty, ps.qty_kemasan FROM tb_stok st JOIN tb_produk_satuan ps ON ps.id_produk=st.id_produk AND ps.id_satuan=st.id_satuan " &
                    "WHERE st.id_outlet=@0 AND st.id_produk=@1 AND st.lokasi IN ('DISPLAY','ETALASE') AND st.qty > 0 ORDER BY st.lokasi='ETALASE', st.expiry_date IS NULL, st.expiry_date, ps.qty_kemasan", r.IdOutlet, idProduk).Rows
                If perlu <= 0 Then Exit For
                Dim n = Math.Min(CDec(s("qty")), Math.Round(perlu / CDec(s("qty_kemasan")), 4))
                Stok.Tambah(r.IdOutlet, idProduk, CInt(s("id_satuan")), CStr(s("lokasi")), CInt(s("id_lokasi")), If(IsDBNull(s("expiry_date")), Nothing, CType(CDate(s("expiry_date")), Date?)), -n, "PENJUALAN", "tb_penjualan", id, r.IdPegawai)
                perlu -= n * CDec(s("qty_kemasan"))
            Next
            If perlu > 0.001D Then Throw New ApiError("Stok " & nama & " tidak mencukupi")
        Next
        For Each x In promo
            Db.Exec("INSERT INTO tb_penjualan_promo (id_penjualan, id_promo, id_produk, id_satuan, jenis_promo, qty_kemasan, potongan_harga) VALUES (@0,@1,@2,@3,@4,@5,@6)", id, x.IdPromo, x.IdProduk, x.IdSatuan, x.Jenis, x.N, x.Rp)
        Next
        If cust IsNot Nothing Then Db.Exec("UPDATE tb_customer SET deposit = deposit - @1, poin = poin - @2 + @3 WHERE id=@0", idCustomer, dep, poin, totalPoin)
        Return New Envelope From {{"id_transaksi", CStr(id)}}
    End Function

    <Route("penjualan/list")>
    Public Function PenjualanList(r As Req) As Object
        Return Db.Query("SELECT p.id id_penjualan, p.nomor_nota, p.tanggal_transaksi, p.total_transaksi, p.bayar, p.total_poin, p.total_kredit, p.sisa_kredit, p.penggunaan_tunai, p.penggunaan_deposit, p.penggunaan_poin, " &
                "p.nominal_debit, p.bank_debit, p.nomor_kartu_debit, p.nominal_kredit, p.bank_kredit, p.nomor_kartu_kredit, p.jatuh_tempo, p.id_pegawai_kasir, IFNULL(pg.nama,'') nama_pegawai_kasir, " &
                "IFNULL(p.id_customer,'') id_customer, IFNULL(c.nama,'') nama_customer FROM tb_penjualan p LEFT JOIN tb_pegawai pg ON pg.id=p.id_pegawai_kasir LEFT JOIN tb_customer c ON c.id=p.id_customer " &
                "WHERE (@0='' OR p.id_customer=@0) AND (@1='' OR p.nomor_nota=@1) AND (@2<>'1' OR p.sisa_kredit>0) AND (@3=0 OR p.tanggal_transaksi >= CURDATE() - INTERVAL @3 DAY) " &
                "AND (@4 IS NULL OR DATE(p.tanggal_transaksi) >= @4) AND (@5 IS NULL OR DATE(p.tanggal_transaksi) <= @5) ORDER BY p.id DESC",
                r.S("id_customer"), r.S("nomor_nota"), r.S("utang_only"), r.Num("last_n_days"), r.Dt("start_date"), r.Dt("end_date"))
    End Function

    <Route("penjualan/detail")>
    Public Function PenjualanDetail(r As Req) As Object
        If Db.Scalar("SELECT id FROM tb_penjualan WHERE id=@0", r.S("id")) Is Nothing Then Throw New ApiError("Transaksi tidak ditemukan")
        Return Db.Query("SELECT d.id_produk, pr.nama nama_produk, d.id_satuan, s.nama nama_satuan, d.qty, d.harga, d.potongan, d.subtotal, d.qty_retur FROM tb_penjualan_detail d " &
                "JOIN tb_produk pr ON pr.id=d.id_produk JOIN tb_satuan s ON s.id=d.id_satuan WHERE d.id_penjualan=@0 ORDER BY d.id", r.S("id"))
    End Function

    <Route("penjualan/list_piutang")>
    Public Function ListPiutang(r As Req) As Object
        Return Db.Query("SELECT b.id_penjualan, b.waktu_created, b.nilai_bayar, b.penggunaan_deposit, b.keterangan, IFNULL(pg.nama,'') nama_admin FROM tb_pembayaran_piutang b " &
                "LEFT JOIN tb_pegawai pg ON pg.id=b.id_pegawai WHERE b.id_penjualan=@0 ORDER BY b.id", r.S("id_transaksi"))
    End Function

    <Route("penjualan/pembayaran_piutang")>
    Public Function PembayaranPiutang(r As Req) As Object
        Dim p = Db.Query("SELECT id_customer, sisa_kredit FROM tb_penjualan WHERE id=@0 FOR UPDATE", r.S("id_penjualan"))
        If p.Rows.Count = 0 OrElse CDec(p.Rows(0)("sisa_kredit")) <= 0 Then Throw New ApiError("Transaksi ini tidak ada piutang.")
        Dim sisa = CDec(p.Rows(0)("sisa_kredit")), bayar = r.Num("nilai_bayar")
        If bayar > sisa Then Throw New ApiError("Tidak boleh mengisi nilai bayar melebihi sisa pembayaran.")
        Dim dep = Math.Min(Math.Min(r.Num("penggunaan_deposit"), CDec(Db.Scalar("SELECT deposit FROM tb_customer WHERE id=@0", p.Rows(0)("id_customer")))), sisa - bayar)
        Db.Exec("INSERT INTO tb_pembayaran_piutang (id_penjualan, waktu_created, nilai_bayar, penggunaan_deposit, keterangan, id_pegawai) VALUES (@0,NOW(),@1,@2,@3,@4)", r.S("id_penjualan"), bayar, dep, r.S("keterangan"), r.IdPegawai)
        Db.Exec("UPDATE tb_penjualan SET sisa_kredit = sisa_kredit - @1 WHERE id=@0", r.S("id_penjualan"), bayar + dep)
        Db.Exec("UPDATE tb_customer SET deposit = deposit - @1 WHERE id=@0", p.Rows(0)("id_customer"), dep)
        Return Nothing
    End Function

    <Route("penjualan/list_retur")>
    Public Function ListRetur(r As Req) As Object
        Return Db.Query("SELECT r.id id_retur, r.nomor_transaksi, r.id_penjualan, r.tanggal_retur, r.terima_deposit, r.deposit_potong_piutang, r.id_pegawai id_pegawai_fr, IFNULL(pg.nama,'') nama_pegawai, " &
                "IFNULL(r.id_customer,'') id_customer, IFNULL(c.nama,'') nama_customer FROM tb_retur_penjualan r LEFT JOIN tb_pegawai pg ON pg.id=r.id_pegawai LEFT JOIN tb_customer c ON c.id=r.id_customer " &
                "WHERE (@0='' OR r.id_customer=@0) AND (@1='' OR r.id_penjualan=@1) AND (@2 IS NULL OR DATE(r.tanggal_retur)=@2) AND (@3 IS NULL OR DATE(r.tanggal_retur)>=@3) AND (@4 IS NULL OR DATE(r.tanggal_retur)<=@4) ORDER BY r.id DESC",
                r.S("id_customer"), r.S("id_penjualan"), r.Dt("tanggal_retur"), r.Dt("start_date"), r.Dt("end_date"))
    End Function

    ' Goods back to the chosen place; the value first comes off the receivable, the rest is paid in cash
    ' (terima_tunai or no customer) or added to the customer's deposit.
    <Route("penjualan/retur")>
    Public Function Retur(r As Req) As Object
        Dim p = Db.Query("SELECT id_outlet, id_customer, sisa_kredit FROM tb_penjualan WHERE id=@0 FOR UPDATE", r.S("id_penjualan"))
        If p.Rows.Count = 0 Then Throw New ApiError("Transaksi tidak ditemukan")
        Dim list = JArray.Parse(If(r.S("list_produk") = "", "[]", r.S("list_produk")))
        If list.Count = 0 Then Throw New ApiError("Tidak ada retur produk.")
        Dim noRetur = Nomor("tb_retur_penjualan", "nomor_transaksi", "RJ-" & Today.ToString("yyyyMMdd") & "-")
        Dim id = Db.Insert("INSERT INTO tb_retur_penjualan (nomor_transaksi, id_penjualan, id_customer, tanggal_retur, id_pegawai) VALUES (@0,@1,@2,NOW(),@3)", noRetur, r.S("id_penjualan"), p.Rows(0)("id_customer"), r.IdPegawai)
        Dim nilai = 0D
        For Each it As JObject In list
            Dim d = Db.Query("SELECT d.id, d.qty - d.qty_retur sisa, d.subtotal / d.qty harga, pr.nama FROM tb_penjualan_detail d JOIN tb_produk pr ON pr.id=d.id_produk WHERE d.id_penjualan=@0 AND d.id_produk=@1 AND d.id_satuan=@2",
                             r.S("id_penjualan"), CStr(it("id_produk")), CStr(it("id_satuan")))
            If d.Rows.Count = 0 Then Throw New ApiError("Produk " & CStr(it("id_produk")) & " tidak ada pada transaksi ini")
            Dim qty = Baca(CStr(it("qty"))).Num("v")
            If qty <= 0 OrElse qty > CDec(d.Rows(0)("sisa")) Then Throw New ApiError("Jumlah Qty Retur " & CStr(d.Rows(0)("nama")) & " melebihi qty")
            Dim lokasi = CStr(it("jenis_sumber")).ToUpper
            Dim ed = If(lokasi = "ETALASE", Baca(CStr(it("expiry_date"))).Dt("v"), Nothing)
            Stok.Tambah(CInt(p.Rows(0)("id_outlet")), CInt(it("id_produk")), CInt(it("id_satuan")), lokasi, CInt(Val(CStr(it("id_etalase_display")))), ed, qty, "RETUR_JUAL", "tb_retur_penjualan", id, r.IdPegawai)
            Db.Exec("INSERT INTO tb_retur_penjualan_detail (id_retur, id_produk, id_satuan, qty, harga, jenis_sumber, id_etalase_display, expiry_date) VALUES (@0,@1,@2,@3,@4,@5,@6,@7)",
                    id, CStr(it("id_produk")), CStr(it("id_satuan")), qty, Math.Round(CDec(d.Rows(0)("harga"))), lokasi, CInt(Val(CStr(it("id_etalase_display")))), ed)
            Db.Exec("UPDATE tb_penjualan_detail SET qty_retur = qty_retur + @1 WHERE id=@0", d.Rows(0)("id"), qty)
            nilai += qty * CDec(d.Rows(0)("harga"))
        Next
        nilai = Math.Round(nilai)
        Dim potong = Math.Min(nilai, CDec(p.Rows(0)("sisa_kredit")))
        Dim tunai = If(r.Flag("terima_tunai") OrElse IsDBNull(p.Rows(0)("id_customer")), nilai - potong, 0D)
        Db.Exec("UPDATE tb_retur_penjualan SET nilai_retur=@1, terima_tunai_nominal=@2, terima_deposit=@3, deposit_potong_piutang=@4 WHERE id=@0", id, nilai, tunai, nilai - potong - tunai, potong)
        Db.Exec("UPDATE tb_penjualan SET sisa_kredit = sisa_kredit - @1 WHERE id=@0", r.S("id_penjualan"), potong)
        Db.Exec("UPDATE tb_customer SET deposit = deposit + @1 WHERE id=@0", p.Rows(0)("id_customer"), nilai - potong - tunai)
        Return New Envelope From {{"id_retur", CStr(id)}, {"nomor_transaksi", noRetur}}
    End Function

    <Route("penjualan/detail_retur")>
    Public Function DetailRetur(r As Req) As Object
        Return Db.Query("SELECT pr.nama nama_produk, s.nama satuan, rd.qty jumlah_retur, IFNULL(d.qty - d.qty_retur, 0) sisa_retur FROM tb_retur_penjualan_detail rd JOIN tb_retur_penjualan rt ON rt.id=rd.id_retur " &
                "JOIN tb_produk pr ON pr.id=rd.id_produk JOIN tb_satuan s ON s.id=rd.id_satuan LEFT JOIN tb_penjualan_detail d ON d.id_penjualan=rt.id_penjualan AND d.id_produk=rd.id_produk AND d.id_satuan=rd.id_satuan " &
                "WHERE rd.id_retur=@0 ORDER BY rd.id", r.S("id"))
    End Function

    <Route("kas/buka")>
    Public Function BukaKas(r As Req) As Object
        Db.Exec("INSERT INTO tb_kas (id_outlet, id_pegawai, kode_kasir, waktu_buka, saldo_awal) VALUES (@0,@1,@2,NOW(),@3)", r.IdOutlet, r.IdPegawai, r.S("kode_kasir"), r.Num("saldo_awal"))
        Return Nothing
    End Function

    <Route("kas/tutup")>
    Public Function TutupKas(r As Req) As Object
        If Db.Exec("UPDATE tb_kas SET waktu_tutup=NOW(), saldo_akhir=@1 WHERE id_pegawai=@0 AND waktu_tutup IS NULL ORDER BY id DESC LIMIT 1", r.IdPegawai, r.Num("saldo_akhir")) = 0 Then Throw New ApiError("Kas belum dibuka.")
        Return Nothing
    End Function
End Module
