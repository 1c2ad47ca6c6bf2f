' Stand-in backend: purchases, payables (utang) and their payments, purchase returns.
Imports Newtonsoft.Json.Linq

Public Module Pembelian
    ' A date in a JSON value, read as a request field's date is (Req.Dt)
    Private Function Tanggal(v As JToken) As Date?
        Dim t As New Req
        t.Add("v=" & CStr(v), False)
        Return t.Dt("v")
    End Function

    Private Function Daftar(r As Req) As JArray
        Dim list = JArray.Parse(If(r.S("list_produk") = "", "[]", r.S("list_produk")))
        If list.Count = 0 Then Throw New ApiError("Data produk belum ada diinput")
        Return list
    End Function

    <Route("pembelian/input")>
    Public Function Input(r As Req) As Object
        If r.S("id_supplier") = "" Then Throw New ApiError("Supplier belum dipilih")
        Dim list = Daftar(r)
        Dim idPo As String = If(r.S("id_preorder") = "", Nothing, r.S("id_preorder"))
        If idPo IsNot Nothing AndAlso Convert.ToString(Db.Scalar("SELECT status FROM tb_preorder WHERE id=@0", idPo)) <> "Ordered" Then Throw New ApiError("Preorder belum di-order")
        Dim deposit = r.Num("penggunaan_deposit"), tunai = r.Num("pembayaran_tunai")
        If deposit > CDec(Db.Scalar("SELECT deposit FROM tb_supplier WHERE id=@0", r.S("id_supplier"))) Then Throw New ApiError("Maaf, deposit supplier kurang")
        Dim tanggal = If(r.Dt("tanggal"), Date.Today)
        Dim id = Db.Insert("INSERT INTO tb_pembelian (nomor_faktur, id_outlet, id_supplier, id_preorder, tanggal_faktur, jatuh_tempo, keterangan, potongan_nominal_nota_awal, persentase_potongan_nota, potongan_nominal_nota_akhir, penggunaan_deposit, tunai, id_admin) VALUES (@0,@1,@2,@3,@4,@5,@6,@7,@8,@9,@10,@11,@12)",
            r.S("nomor_faktur"), r.IdOutlet, r.S("id_supplier"), idPo, tanggal, tanggal.AddDays(CDbl(r.Num("limit_jatuh_tempo"))), r.S("keterangan"), r.Num("potongan_nominal_nota_awal"), r.Num("potongan_persen_nota"), r.Num("potongan_nominal_nota_akhir"), deposit, tunai, r.IdPegawai)
        Dim subtotal As Decimal = 0
        For Each p In list
            Dim produk = CInt(CStr(p("id_produk"))), satuan = CInt(CStr(p("id_satuan"))), qty = Stok.Angka(p("qty")), net = Stok.Angka(p("harga"))
            ' the five percentages compound (form_tambah_pembelian.hitungdiskonGridView)
            For i = 1 To 5
                net -= net * Stok.Angka(p("potongan_persen_" & i)) / 100
            Next
            Dim jumlah = Math.Round(qty * net - Stok.Angka(p("potongan_nominal_awal")) - Stok.Angka(p("potongan_nominal_akhir")))
            subtotal += jumlah
            Db.Exec("INSERT INTO tb_pembelian_detail (id_pembelian, id_produk, id_satuan, qty, harga_beli, nominal_potongan_awal, persentase_potongan_1, persentase_potongan_2, persentase_potongan_3, persentase_potongan_4, persentase_potongan_5, nominal_potongan_akhir, subtotal) VALUES (@0,@1,@2,@3,@4,@5,@6,@7,@8,@9,@10,@11,@12)",
                id, produk, satuan, qty, Math.Round(Stok.Angka(p("harga"))), Stok.Angka(p("potongan_nominal_awal")), Stok.Angka(p("potongan_persen_1")), Stok.Angka(p("potongan_persen_2")), Stok.Angka(p("potongan_persen_3")), Stok.Angka(p("potongan_persen_4")), Stok.Angka(p("potongan_persen_5")), Stok.Angka(p("potongan_nominal_akhir")), jumlah)
            Stok.Tambah(r.IdOutlet, produk, satuan, "PENERIMAAN", 0, Nothing, qty, "PEMBELIAN", "tb_pembelian", id, r.IdPegawai)
            If CStr(p("set_modal")) = "True" AndAlso qty > 0 Then
                ' cost price per piece = net line value / (qty x pieces per pack)
                Dim pcs = qty * CDec(Db.Scalar("SELECT qty_kemasan FROM tb_produk_satuan WHERE id_produk=@0 AND id_satuan=@1", produk, satuan))
                Db.Exec("UPDATE tb_produk SET harga_pokok_produksi=@1 WHERE id=@0", produk, Math.Round(jumlah / pcs))
                Db.Exec("INSERT INTO tb_hpp_history (id_produk, type, qty, harga_pokok_satuan, id_pembelian) VALUES (@0,'PEMBELIAN',@1,@2,@3)", produk, pcs, Math.Round(jumlah / pcs), id)
            End If
            If idPo IsNot Nothing Then Db.Exec("UPDATE tb_preorder_detail SET delivered=delivered+@3 WHERE id_preorder=@0 AND id_produk=@1 AND id_satuan=@2", idPo, produk, satuan, qty)
        Next
        Dim total = Math.Round(subtotal - r.Num("potongan_nominal_nota_awal") - subtotal * r.Num("potongan_persen_nota") / 100 - r.Num("potongan_nominal_nota_akhir"))
        Db.Exec("UPDATE tb_pembelian SET subtotal=@1, total=@2, total_kredit=@3, sisa_kredit=@3 WHERE id=@0", id, subtotal, total, Math.Max(0, total - tunai - deposit))
        Db.Exec("UPDATE tb_supplier SET deposit=deposit-@1 WHERE id=@0", r.S("id_supplier"), deposit)
        If idPo IsNot Nothing Then Db.Exec("UPDATE tb_preorder SET status='DONE' WHERE id=@0 AND NOT EXISTS (SELECT 1 FROM tb_preorder_detail WHERE id_preorder=@0 AND delivered<acc_qty)", idPo)
        Return New List(Of Object)
    End Function

    <Route("pembelian/list")>
    Public Function List(r As Req) As Object
        Return Db.Query("SELECT p.id AS id_pembelian, p.nomor_faktur, p.time_created, p.tanggal_faktur, p.jatuh_tempo, p.keterangan, p.potongan_nominal_nota_awal, p.persentase_potongan_nota, p.potongan_nominal_nota_akhir, " &
            "p.penggunaan_deposit, p.tunai, p.total_kredit, p.sisa_kredit, p.id_preorder, p.id_supplier, s.nama AS nama_supplier, s.deposit, p.id_admin, a.nama AS nama_admin " &
            "FROM tb_pembelian p JOIN tb_supplier s ON s.id=p.id_supplier LEFT JOIN tb_pegawai a ON a.id=p.id_admin " &
            "WHERE (@0='' OR p.nomor_faktur LIKE CONCAT('%',@0,'%')) AND (@1='' OR EXISTS (SELECT 1 FROM tb_pembelian_detail d WHERE d.id_pembelian=p.id AND d.id_produk=@1)) " &
            "AND (@2=0 OR p.sisa_kredit>0) AND (@3 IS NULL OR p.tanggal_faktur>=@3) AND (@4 IS NULL OR p.tanggal_faktur<=@4) ORDER BY p.id DESC",
            r.S("nomor_faktur"), r.S("id_produk"), r.Flag("utang_only"), r.Dt("start_date"), r.Dt("end_date"))
    End Function

    <Route("pembelian/detail")>
    Public Function Detail(r As Req) As Object
        Return Db.Query("SELECT d.id_produk, pr.nama AS nama_produk, d.id_satuan, sa.nama AS nama_satuan, ps.qty_kemasan, d.qty AS qty_pembelian, d.harga_beli, d.nominal_potongan_awal, " &
            "d.persentase_potongan_1, d.persentase_potongan_2, d.persentase_potongan_3, d.persentase_potongan_4, d.persentase_potongan_5, d.nominal_potongan_akhir " &
            "FROM tb_pembelian_detail d JOIN tb_produk pr ON pr.id=d.id_produk JOIN tb_satuan sa ON sa.id=d.id_satuan " &
            "JOIN tb_produk_satuan ps ON ps.id_produk=d.id_produk AND ps.id_satuan=d.id_satuan WHERE d.id_pembelian=@0 ORDER BY d.id", r.S("id"))
    End Function

    <Route("pembelian/pembayaran_utang")>
    Public Function PembayaranUtang(r As Req) As Object
        Dim b = Db.Query("SELECT p.sisa_kredit, p.id_supplier, s.deposit FROM tb_pembelian p JOIN tb_supplier s ON s.id=p.id_supplier WHERE p.id=@0", r.S("id_pembelian"))
        If b.Rows.Count = 0 Then Throw New ApiError("Pembelian tidak ditemukan")
        Dim deposit = r.Num("pemakaian_deposit"), bayar = r.Num("nilai_bayar")
        If deposit + bayar < 1 Then Throw New ApiError("Tidak ada penggunaan deposit / nilai bayar yang diinput")
        If deposit + bayar > CDec(b.Rows(0)("sisa_kredit")) Then Throw New ApiError("Total nilai yang diinput melebihi dari sisa kredit yang ada")
        If deposit > CDec(b.Rows(0)("deposit")) Then Throw New ApiError("Saldo deposit tidak mencukupi untuk digunakan")
        Db.Exec("INSERT INTO tb_pembayaran_utang (id_pembelian, nilai_bayar, pemakaian_deposit, keterangan, id_pegawai) VALUES (@0,@1,@2,@3,@4)", r.S("id_pembelian"), bayar, deposit, r.S("keterangan"), r.IdPegawai)
        Db.Exec("UPDATE tb_pembelian SET sisa_kredit=sisa_kredit-@1 WHERE id=@0", r.S("id_pembelian"), deposit + bayar)
        Db.Exec("UPDATE tb_supplier SET deposit=deposit-@1 WHERE id=@0", b.Rows(0)("id_supplier"), deposit)
        Return New List(Of Object)
    End Function

    ' the payments of one purchase (form_lihat_history_pembayaran, class HistoryPembayaran)
    <Route("pembelian/list_pembayaran_utang")>
    Public Function ListPembayaranUtang(r As Req) As Object
        Return Db.Query("SELECT b.id_pembelian AS id_pembeliam, b.waktu AS waktu_created, b.nilai_bayar, b.pemakaian_deposit, b.keterangan, g.nama AS nama_admin " &
            "FROM tb_pembayaran_utang b LEFT JOIN tb_pegawai g ON g.id=b.id_pegawai WHERE b.id_pembelian=@0 ORDER BY b.id", r.S("id_pembelian"))
    End Function

    <Route("pembelian/list_retur")>
    Public Function ListRetur(r As Req) As Object
        Return Db.Query("SELECT t.id AS id_retur, t.nomor_transaksi, t.id_pembelian, t.tanggal_retur, p.jatuh_tempo, t.terima_deposit, t.deposit_potong_utang, t.id_pegawai AS id_pegawai_fr, g.nama AS nama_pegawai, t.id_supplier, s.nama AS nama_supplier " &
            "FROM tb_retur_pembelian t JOIN tb_pembelian p ON p.id=t.id_pembelian JOIN tb_supplier s ON s.id=t.id_supplier LEFT JOIN tb_pegawai g ON g.id=t.id_pegawai " &
            "WHERE (@0='' OR t.id_supplier=@0) AND (@1='' OR t.id_pembelian=@1) AND (@2 IS NULL OR DATE(t.tanggal_retur)=@2) AND (@3 IS NULL OR DATE(t.tanggal_retur)>=@3) AND (@4 IS NULL OR DATE(t.tanggal_retur)<=@4) ORDER BY t.id DESC",
            r.S("id_supplier"), r.S("id_pembelian"), r.Dt("tanggal_retur"), r.Dt("start_date"), r.Dt("end_date"))
    End Function

    <Route("pembelian/detail_retur")>
    Public Function DetailRetur(r As Req) As Object
        Return Db.Query("SELECT d.id_produk, d.id_satuan, sa.nama AS satuan, pr.nama AS nama_produk, d.qty AS jumlah_retur FROM tb_retur_pembelian_detail d " &
            "JOIN tb_produk pr ON pr.id=d.id_produk JOIN tb_satuan sa ON sa.id=d.id_satuan WHERE d.id_retur=@0 ORDER BY d.id", r.S("id"))
    End Function

    <Route("pembelian/retur")>
    Public Function Retur(r As Req) As Object
        Dim b = Db.Query("SELECT id_outlet, id_supplier, sisa_kredit FROM tb_pembelian WHERE id=@0", r.S("id_pembelian"))
        If b.Rows.Count = 0 Then Throw New ApiError("Pembelian tidak ditemukan")
        Dim list = Daftar(r)
        Dim potong = r.Num("deposit_potong_utang"), outlet = CInt(b.Rows(0)("id_outlet"))
        If potong > CDec(b.Rows(0)("sisa_kredit")) Then Throw New ApiError("Deposit potong utang melebihi sisa utang pembelian")
        Dim id = Db.Insert("INSERT INTO tb_retur_pembelian (id_pembelian, id_supplier, terima_deposit, deposit_potong_utang, id_pegawai) VALUES (@0,@1,@2,@3,@4)", r.S("id_pembelian"), b.Rows(0)("id_supplier"), r.Num("terima_deposit"), potong, r.IdPegawai)
        Db.Exec("UPDATE tb_retur_pembelian SET nomor_transaksi=CONCAT('RB-',DATE_FORMAT(tanggal_retur,'%Y%m%d'),'-',LPAD(id,4,'0')) WHERE id=@0", id)
        Dim nilai As Decimal = 0
        For Each p In list
            Dim produk = CInt(CStr(p("id_produk"))), satuan = CInt(CStr(p("id_satuan"))), qty = Stok.Angka(p("qty"))
            Dim l = Db.Query("SELECT id, qty-qty_retur AS sisa, IF(qty=0,0,subtotal/qty) AS harga FROM tb_pembelian_detail WHERE id_pembelian=@0 AND id_produk=@1 AND id_satuan=@2", r.S("id_pembelian"), produk, satuan)
            If l.Rows.Count = 0 OrElse qty > CDec(l.Rows(0)("sisa")) Then Throw New ApiError("Maaf Quantity yang dimasukkan melebihi dari quantity yang dibeli")
            Dim harga = Math.Round(CDec(l.Rows(0)("harga")))
            nilai += qty * harga
            Db.Exec("UPDATE tb_pembelian_detail SET qty_retur=qty_retur+@1 WHERE id=@0", l.Rows(0)("id"), qty)
            Db.Exec("INSERT INTO tb_retur_pembelian_detail (id_retur, id_produk, id_satuan, qty, harga, jenis_sumber, id_etalase_display) VALUES (@0,@1,@2,@3,@4,@5,@6)", id, produk, satuan, qty, harga, CStr(p("jenis_sumber")), CStr(p("id_etalase_display")))
            ' the goods leave the chosen display/etalase
            Stok.Ambil(outlet, produk, satuan, CStr(p("jenis_sumber")), CInt(CStr(p("id_etalase_display"))), Tanggal(p("expiry_date")), qty, "RETUR_BELI", "tb_retur_pembelian", id, r.IdPegawai)
        Next
        Db.Exec("UPDATE tb_retur_pembelian SET nilai_retur=@1 WHERE id=@0", id, Math.Round(nilai))
        Db.Exec("UPDATE tb_pembelian SET sisa_kredit=sisa_kredit-@1 WHERE id=@0", r.S("id_pembelian"), potong)
        Db.Exec("UPDATE tb_supplier SET deposit=deposit+@1 WHERE id=@0", b.Rows(0)("id_supplier"), r.Num("terima_deposit"))
        Return New List(Of Object)
    End Function
End Module
