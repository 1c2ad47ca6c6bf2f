' Stand-in for the shop's backend (not to be had): stock kept per outlet, product, unit, place
' (PENERIMAAN id_lokasi 0 | ETALASE | DISPLAY) and expiry date in tb_stok, every change written to tb_mutasi_stok.
Public Module Stok
    Private Function Ed(expiry As Date?) As Object
        Return If(expiry.HasValue, CObj(expiry.Value.Date), DBNull.Value)
    End Function

    ''' <summary>A number the client wrote with Decimal.ToString (no grouping; "," or "." before the fraction).</summary>
    Public Function Angka(v As Object) As Decimal
        Dim s = Convert.ToString(v).Trim.Replace(",", ".")
        Return If(s = "", 0D, Decimal.Parse(s, Globalization.CultureInfo.InvariantCulture))
    End Function

    Private Function Kurang(idProduk As Integer) As ApiError
        Return New ApiError("Stok " & Convert.ToString(Db.Scalar("SELECT nama FROM tb_produk WHERE id=@0", idProduk)) & " tidak mencukupi")
    End Function

    ''' <summary>Adds qty (negative takes) at one place; refuses to go below zero.</summary>
    Public Sub Tambah(idOutlet As Integer, idProduk As Integer, idSatuan As Integer, lokasi As String, idLokasi As Integer, expiry As Date?, qty As Decimal, jenis As String, refTable As String, refId As Long, idPegawai As Integer)
        If qty = 0 Then Exit Sub
        Dim t = Db.Query("SELECT id, qty FROM tb_stok WHERE id_outlet=@0 AND id_produk=@1 AND id_satuan=@2 AND lokasi=@3 AND id_lokasi=@4 AND expiry_date <=> @5 FOR UPDATE", idOutlet, idProduk, idSatuan, lokasi, idLokasi, Ed(expiry))
        If If(t.Rows.Count = 0, 0D, CDec(t.Rows(0)("qty"))) + qty < 0 Then Throw Kurang(idProduk)
        If t.Rows.Count = 0 Then
            Db.Exec("INSERT INTO tb_stok (id_outlet, id_produk, id_satuan, lokasi, id_lokasi, expiry_date, qty) VALUES (@0,@1,@2,@3,@4,@5,@6)", idOutlet, idProduk, idSatuan, lokasi, idLokasi, Ed(expiry), qty)
        Else
            Db.Exec("UPDATE tb_stok SET qty = qty + @1 WHERE id=@0", t.Rows(0)("id"), qty)
        End If
        Db.Exec("INSERT INTO tb_mutasi_stok (waktu, id_outlet, id_produk, id_satuan, lokasi, id_lokasi, expiry_date, qty_delta, jenis, ref_table, ref_id, id_pegawai) VALUES (NOW(),@0,@1,@2,@3,@4,@5,@6,@7,@8,@9,@10)",
                idOutlet, idProduk, idSatuan, lokasi, idLokasi, Ed(expiry), qty, jenis, refTable, refId, idPegawai)
    End Sub

    ''' <summary>Takes qty from one place: the batch with that expiry date first, then no date, then the
    ''' earliest; returns the batches taken (expiry date, qty).</summary>
    Public Function Ambil(idOutlet As Integer, idProduk As Integer, idSatuan As Integer, lokasi As String, idLokasi As Integer, expiry As Date?, qty As Decimal, jenis As String, refTable As String, refId As Long, idPegawai As Integer) As List(Of KeyValuePair(Of Date?, Decimal))
        If qty <= 0 Then Throw New ApiError("Qty harus diatas 0")
        Dim hasil As New List(Of KeyValuePair(Of Date?, Decimal))
        For Each r As DataRow In Db.Query("SELECT expiry_date, qty FROM tb_stok WHERE id_outlet=@0 AND id_produk=@1 AND id_satuan=@2 AND lokasi=@3 AND id_lokasi=@4 AND qty > 0 ORDER BY expiry_date <=> @5 DESC, expiry_date IS NOT NULL, expiry_date",
                                         idOutlet, idProduk, idSatuan, lokasi, idLokasi, Ed(expiry)).Rows
            If qty <= 0 Then Exit For
            Dim tgl As Date? = If(IsDBNull(r("expiry_date")), Nothing, CType(CDate(r("expiry_date")), Date?))
            Dim n = Math.Min(qty, CDec(r("qty")))
            Tambah(idOutlet, idProduk, idSatuan, lokasi, idLokasi, tgl, -n, jenis, refTable, refId, idPegawai)
            hasil.Add(New KeyValuePair(Of Date?, Decimal)(tgl, n))
            qty -= n
        Next
        If qty > 0 Then Throw Kurang(idProduk)
        Return hasil
    End Function
    <Route("produk/list_need_ed")>
    Public Function ListNeedEd(r As Req) As Object
        Return Db.Query("SELECT t.id_produk, COALESCE(ps.qty_kemasan, 1) AS qty_kemasan, t.id_satuan, p.nama AS nama_produk, p.jenis_produk, s.nama AS nama_kemasan, p.barcode AS barcode_produk, t.qty" &
            " FROM tb_stok t JOIN tb_produk p ON p.id = t.id_produk JOIN tb_satuan s ON s.id = t.id_satuan LEFT JOIN tb_produk_satuan ps ON ps.id_produk = t.id_produk AND ps.id_satuan = t.id_satuan" &
            " WHERE t.lokasi = 'PENERIMAAN' AND t.expiry_date IS NULL AND t.qty > 0 AND t.id_outlet = @0 AND (@1 = '' OR p.nama LIKE CONCAT('%', @1, '%') OR p.barcode LIKE CONCAT('%', @1, '%')) ORDER BY p.nama, s.nama",
            r.IdOutlet, r.S("kata_kunci"))
    End Function

    <Route("produk/set_ed")>
    Public Function SetEd(r As Req) As Object
        If r.Dt("expiry_date") Is Nothing Then Throw New ApiError("Expire date belum diisi")
        If r.Num("qty") <= 0 Then Throw New ApiError("Qty harus diatas 0")
        Dim o = r.IdOutlet, p = CInt(r.Num("id_produk")), s = CInt(r.Num("id_satuan"))
        Tambah(o, p, s, "PENERIMAAN", 0, Nothing, -r.Num("qty"), "SET_ED", Nothing, 0, r.IdPegawai)
        Tambah(o, p, s, "PENERIMAAN", 0, r.Dt("expiry_date"), r.Num("qty"), "SET_ED", Nothing, 0, r.IdPegawai)
        Return Nothing
    End Function

    ' Products in the gudang penerimaan (jenis_data UNIQUEPRODUK): qty in pieces, per unit in kemasan_produk.
    <Route("produk/list_ed")>
    Public Function ListEd(r As Req) As Object
        Const Dari As String = " FROM tb_stok t JOIN tb_produk p ON p.id = t.id_produk JOIN tb_satuan s ON s.id = t.id_satuan LEFT JOIN tb_produk_satuan ps ON ps.id_produk = t.id_produk AND ps.id_satuan = t.id_satuan" &
            " WHERE t.lokasi = 'PENERIMAAN' AND t.qty > 0 AND t.id_outlet = @0 AND (@1 = '' OR t.id_produk = @1) AND (@2 = '' OR t.id_satuan = @2) AND (@3 = '' OR p.nama LIKE CONCAT('%', @3, '%') OR p.barcode LIKE CONCAT('%', @3, '%'))"
        Dim args As Object() = {r.IdOutlet, r.S("id_produk"), r.S("id_satuan"), r.S("kata_kunci")}
        Dim hasil = Json.Rows(Db.Query("SELECT p.id AS id_produk, p.nama, p.jenis_produk, p.barcode, SUM(t.qty * COALESCE(ps.qty_kemasan, 1)) AS qty" & Dari & " GROUP BY p.id, p.nama, p.jenis_produk, p.barcode ORDER BY p.nama", args))
        For Each o In hasil
            o("kemasan_produk") = Json.Rows(Db.Query("SELECT s.nama AS nama_satuan, SUM(t.qty) AS qty, COALESCE(ps.qty_kemasan, 1) AS qty_kemasan, SUM(t.qty) * COALESCE(ps.qty_kemasan, 1) AS qty_pcs" & Dari &
                " AND t.id_produk = @4 GROUP BY t.id_satuan, s.nama, ps.qty_kemasan ORDER BY ps.qty_kemasan DESC", args.Concat(New Object() {o("id_produk").ToString}).ToArray()))
        Next
        Return hasil
    End Function

    <Route("produk/list_stok_opname")>
    Public Function ListStokOpname(r As Req) As Object
        Return Db.Query("SELECT o.id AS id_stok_opname, o.waktu, o.id_produk, p.nama AS nama_produk, p.barcode, o.id_satuan, s.nama AS nama_satuan, o.jenis_sumber, o.id_etalase_display," &
            " COALESCE(e.nama, d.nama) AS nama_etalase_display, o.expiry_date, o.qty_sebelum, o.sisa_stok, o.selisih, o.jenis, o.keterangan, o.id_pegawai, pg.nama AS nama_pegawai, o.jenis AS jenis_opname, pg.nama AS nama" &
            " FROM tb_stok_opname o JOIN tb_produk p ON p.id = o.id_produk JOIN tb_satuan s ON s.id = o.id_satuan LEFT JOIN tb_pegawai pg ON pg.id = o.id_pegawai" &
            " LEFT JOIN tb_etalase e ON o.jenis_sumber = 'ETALASE' AND e.id = o.id_etalase_display LEFT JOIN tb_display d ON o.jenis_sumber = 'DISPLAY' AND d.id = o.id_etalase_display" &
            " WHERE (@0 = '' OR o.id_produk = @0) AND (@1 = '' OR o.id_satuan = @1) AND (@2 = '' OR o.jenis_sumber = @2) AND (@3 = '' OR o.id_pegawai = @3) AND (@4 = '' OR o.jenis = @4) ORDER BY o.id DESC",
            r.S("id_produk"), r.S("id_satuan"), r.S("jenis_sumber"), r.S("id_pegawai"), r.S("jenis_opname"))
    End Function

    ' The counted remaining stock (sisa_stok) replaces the qty of the row (ETALASE: that expiry date, else the earliest).
    <Route("produk/stok_opname")>
    Public Function StokOpname(r As Req) As Object
        Dim o = r.IdOutlet, p = CInt(r.Num("id_produk")), s = CInt(r.Num("id_satuan")), jenis = r.S("jenis_sumber"), tempat = CInt(r.Num("id_etalase_display"))
        If jenis <> "ETALASE" AndAlso jenis <> "DISPLAY" Then Throw New ApiError("Jenis sumber tidak dikenal")
        Dim t = Db.Query("SELECT expiry_date, qty FROM tb_stok WHERE id_outlet=@0 AND id_produk=@1 AND id_satuan=@2 AND lokasi=@3 AND id_lokasi=@4 AND qty > 0 ORDER BY expiry_date <=> @5 DESC, expiry_date LIMIT 1", o, p, s, jenis, tempat, Ed(r.Dt("expiry_date")))
        If t.Rows.Count = 0 Then Throw New ApiError("Stok tidak ditemukan")
        Dim tgl As Date? = If(IsDBNull(t.Rows(0)("expiry_date")), Nothing, CType(CDate(t.Rows(0)("expiry_date")), Date?))
        Dim sebelum = CDec(t.Rows(0)("qty")), sisa = r.Num("sisa_stok")
        If sisa < 0 Then Throw New ApiError("Sisa stok tidak boleh kurang dari 0")
        Dim id = Db.Insert("INSERT INTO tb_stok_opname (waktu, id_outlet, id_produk, id_satuan, jenis_sumber, id_etalase_display, expiry_date, qty_sebelum, sisa_stok, selisih, jenis, keterangan, id_pegawai) VALUES (NOW(),@0,@1,@2,@3,@4,@5,@6,@7,@8,@9,@10,@11)",
                           o, p, s, jenis, tempat, Ed(tgl), sebelum, sisa, sebelum - sisa, r.S("jenis"), r.S("keterangan"), r.IdPegawai)
        Tambah(o, p, s, jenis, tempat, tgl, sisa - sebelum, "OPNAME", "tb_stok_opname", id, r.IdPegawai)
        Return Nothing
    End Function

    ' Etalase stock of one outlet into the gudang penerimaan of another, keeping unit and expiry date.
    <Route("produk/transfer_produk")>
    Public Function TransferProduk(r As Req) As Object
        Dim dari = CInt(r.Num("id_outlet_sumber")), ke = CInt(r.Num("id_outlet_tujuan"))
        If dari = ke Then Throw New ApiError("Outlet awal dan tujuan tidak boleh sama")
        Dim list = Newtonsoft.Json.Linq.JArray.Parse(If(r.S("list_produk") = "", "[]", r.S("list_produk")))
        If list.Count = 0 OrElse CInt(Db.Scalar("SELECT COUNT(*) FROM tb_outlet WHERE id IN (@0, @1)", dari, ke)) < 2 Then Throw New ApiError("Data transfer tidak lengkap")
        Dim id = Db.Insert("INSERT INTO tb_transfer (waktu, id_outlet_sumber, id_outlet_tujuan, id_pegawai) VALUES (NOW(), @0, @1, @2)", dari, ke, r.IdPegawai)
        For Each l In list
            Dim p = CInt(l("id_produk_fr")), s = CInt(l("id_satuan_fr")), et = CInt(l("id_etalase_fr"))
            For Each b In Ambil(dari, p, s, "ETALASE", et, Tanggal(l("expiry_date")), Angka(l("qty")), "TRANSFER_KELUAR", "tb_transfer", id, r.IdPegawai)
                Tambah(ke, p, s, "PENERIMAAN", 0, b.Key, b.Value, "TRANSFER_MASUK", "tb_transfer", id, r.IdPegawai)
                Db.Exec("INSERT INTO tb_transfer_detail (id_transfer, id_produk, id_satuan, id_etalase_fr, expiry_date, qty) VALUES (@0, @1, @2, @3, @4, @5)", id, p, s, et, Ed(b.Key), b.Value)
            Next
        Next
        Return Nothing
    End Function

    Private Function Tanggal(v As Object) As Date?
        Dim d As Date
        If Date.TryParseExact(Convert.ToString(v), "yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, d) Then Return d
        Return Nothing
    End Function

    ' Units of one product on the etalase: sources taken, targets put into the first source's etalase with expiry_date;
    ' the pieces (qty x qty_kemasan) must match.
    <Route("produk/konversi_satuan")>
    Public Function KonversiSatuan(r As Req) As Object
        Dim o = r.IdOutlet, p = CInt(r.Num("id_produk"))
        Dim sumber = Newtonsoft.Json.Linq.JArray.Parse(If(r.S("detail_produk_sumber") = "", "[]", r.S("detail_produk_sumber")))
        Dim akhir = Newtonsoft.Json.Linq.JArray.Parse(If(r.S("detail_produk_akhir") = "", "[]", r.S("detail_produk_akhir")))
        If sumber.Count = 0 OrElse akhir.Count = 0 Then Throw New ApiError("Data konversi belum lengkap")
        If r.Dt("expiry_date") Is Nothing Then Throw New ApiError("Expire date belum diisi")
        Dim pcs = Function(l As Newtonsoft.Json.Linq.JToken) As Decimal
                      Dim qk = Db.Scalar("SELECT qty_kemasan FROM tb_produk_satuan WHERE id_produk = @0 AND id_satuan = @1", p, l("id_satuan").ToString)
                      If qk Is Nothing Then Throw New ApiError("Satuan bukan satuan produk ini")
                      Return Angka(l("qty")) * CDec(qk)
                  End Function
        If sumber.Sum(pcs) <> akhir.Sum(pcs) Then Throw New ApiError("Jumlah satuan awal dan akhir tidak sama")
        Dim id = Db.Insert("INSERT INTO tb_konversi (jenis, waktu, id_outlet, id_pegawai) VALUES ('SATUAN', NOW(), @0, @1)", o, r.IdPegawai)
        For Each l In sumber
            Ambil(o, p, CInt(l("id_satuan")), "ETALASE", CInt(l("id_etalase")), Nothing, Angka(l("qty")), "KONVERSI", "tb_konversi", id, r.IdPegawai)
        Next
        For Each l In akhir
            Tambah(o, p, CInt(l("id_satuan")), "ETALASE", CInt(sumber(0)("id_etalase")), r.Dt("expiry_date"), Angka(l("qty")), "KONVERSI", "tb_konversi", id, r.IdPegawai)
        Next
        Return Nothing
    End Function

    ' The picked stock row (sumber) and the materials (in pieces: gudang penerimaan, etalase, display) are used up;
    ' qty_produk_awal of the product chosen is put in the same place (no place: gudang penerimaan).
    <Route("produk/konversi_produksi")>
    Public Function KonversiProduksi(r As Req) As Object
        Dim o = r.IdOutlet, jenis = r.S("jenis_sumber_etalase"), tempat = CInt(r.Num("id_display_etalase_sumber"))
        If r.Num("qty_produk_awal") <= 0 OrElse r.Dt("expiry_date_produk_awal") Is Nothing Then Throw New ApiError("Qty Awal belum diisi")
        Dim id = Db.Insert("INSERT INTO tb_konversi (jenis, waktu, id_outlet, id_pegawai) VALUES ('PRODUKSI', NOW(), @0, @1)", o, r.IdPegawai)
        If jenis <> "" Then Ambil(o, CInt(r.Num("id_produk_akhir")), CInt(r.Num("id_satuan_akhir")), jenis, tempat, Nothing, Angka(r.S("qty_produk_akhir")), "KONVERSI", "tb_konversi", id, r.IdPegawai)
        For Each m In Newtonsoft.Json.Linq.JArray.Parse(If(r.S("bahan_operasional") = "", "[]", r.S("bahan_operasional")))
            Dim p = CInt(m("id_produk_operasional")), sisa = Angka(m("qty"))
            For Each t As DataRow In Db.Query("SELECT t.id_satuan, t.lokasi, t.id_lokasi, t.expiry_date, t.qty, COALESCE(ps.qty_kemasan, 1) AS qk FROM tb_stok t LEFT JOIN tb_produk_satuan ps ON ps.id_produk = t.id_produk AND ps.id_satuan = t.id_satuan" &
                                              " WHERE t.id_outlet = @0 AND t.id_produk = @1 AND t.qty > 0 ORDER BY FIELD(t.lokasi, 'PENERIMAAN', 'ETALASE', 'DISPLAY'), t.expiry_date", o, p).Rows
                If sisa <= 0 Then Exit For
                Dim n = Math.Min(sisa, CDec(t("qty")) * CDec(t("qk")))
                Tambah(o, p, CInt(t("id_satuan")), t("lokasi").ToString, CInt(t("id_lokasi")), If(IsDBNull(t("expiry_date")), Nothing, CType(CDate(t("expiry_date")), Date?)), -n / CDec(t("qk")), "KONVERSI", "tb_konversi", id, r.IdPegawai)
                sisa -= n
            Next
            If sisa > 0 Then Throw Kurang(p)
        Next
        Tambah(o, CInt(r.Num("id_produk_awal")), CInt(r.Num("id_satuan_awal")), If(jenis = "", "PENERIMAAN", jenis), If(jenis = "", 0, tempat),
               If(jenis = "DISPLAY", Nothing, r.Dt("expiry_date_produk_awal")), r.Num("qty_produk_awal"), "KONVERSI", "tb_konversi", id, r.IdPegawai)
        Return Nothing
    End Function
End Module
