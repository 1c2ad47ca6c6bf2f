' Stand-in for the shop's backend (not to be had): the product master (tb_produk, its units, opening stock).
Imports Newtonsoft.Json.Linq

Public Module Produk
    ' @0 outlet, @1 katakunci, @2 jenis_produk, @3 available_only, @4 display_only
    Private Const Saring As String = " FROM tb_produk p LEFT JOIN tb_kategori k ON k.id = p.id_kategori LEFT JOIN tb_stok_awal sa ON sa.id_produk = p.id LEFT JOIN tb_satuan st ON st.id = sa.id_satuan" &
        " WHERE p.is_deleted = 0 AND (@1 = '' OR p.nama LIKE CONCAT('%', @1, '%') OR p.barcode LIKE CONCAT('%', @1, '%')) AND (@2 = '' OR p.jenis_produk = @2)" &
        " AND (@3 <> '1' OR p.is_available = 1) AND (@4 <> '1' OR EXISTS (SELECT 1 FROM tb_stok d WHERE d.id_produk = p.id AND d.id_outlet = @0 AND d.lokasi = 'DISPLAY' AND d.qty > 0))"

    ''' <summary>Rows of the filter; one page of total_data when both total_data and pagination_number are given.</summary>
    Private Function Halaman(r As Req, kolom As String, ByRef jumlahHalaman As Integer) As DataTable
        Dim args As New List(Of Object) From {r.IdOutlet, r.S("katakunci"), r.S("jenis_produk"), r.S("available_only"), r.S("display_only")}
        Dim sql = "SELECT " & kolom & Saring & " ORDER BY p.nama, p.id"
        Dim per = CInt(r.Num("total_data")), hal = CInt(r.Num("pagination_number"))
        jumlahHalaman = 1
        If per > 0 AndAlso hal > 0 Then
            jumlahHalaman = CInt(Math.Ceiling(CInt(Db.Scalar("SELECT COUNT(*)" & Saring, args.ToArray())) / per))
            sql &= " LIMIT @5 OFFSET @6"
            args.Add(per) : args.Add((hal - 1) * per)
        End If
        Return Db.Query(sql, args.ToArray())
    End Function

    <Route("produk/list")>
    Public Function ProdukList(r As Req) As Object
        Dim n As Integer
        Dim dt = Halaman(r, "p.id AS id_produk, p.barcode, p.nama AS nama_produk, p.harga_pokok_produksi, p.jenis_produk, p.is_available, p.id_kategori, k.nama AS nama_kategori," &
            " p.min_total_transaksi_per_poin, COALESCE(sa.id_satuan, '') AS stok_awal_id_satuan, COALESCE(st.nama, '') AS stok_awal_nama_satuan, COALESCE(sa.qty, 0) AS stok_awal_qty," &
            " ROUND(COALESCE((SELECT SUM(s.qty * ps.qty_kemasan) FROM tb_stok s JOIN tb_produk_satuan ps ON ps.id_produk = s.id_produk AND ps.id_satuan = s.id_satuan WHERE s.id_produk = p.id AND s.id_outlet = @0), 0)" &
            " / COALESCE((SELECT qty_kemasan FROM tb_produk_satuan WHERE id_produk = p.id AND id_satuan = sa.id_satuan), (SELECT MIN(qty_kemasan) FROM tb_produk_satuan WHERE id_produk = p.id), 1), 4) AS stok_keseluruhan," &
            " p.harga_pokok_produksi AS estimasi_harga_pokok", n)
        Return New Envelope From {{"data", Json.Rows(dt)}, {"number_of_page", n}}
    End Function

    <Route("produk/list_simple")>
    Public Function ListSimple(r As Req) As Object
        Return Halaman(r, "p.id AS id_produk, p.nama AS nama_produk, p.barcode, p.jenis_produk", 0)
    End Function

    <Route("produk/get_by_id_or_barcode")>
    Public Function GetByIdOrBarcode(r As Req) As Object
        Dim p = Json.Row(Db.Query("SELECT id AS id_produk, nama AS nama_produk, barcode, jenis_produk FROM tb_produk WHERE is_deleted = 0 AND (id = @0 OR (@0 = '' AND barcode = @1)) AND (@2 <> '1' OR is_available = 1)", r.S("id"), r.S("barcode"), r.S("tersedia")))
        If p Is Nothing Then Throw New ApiError("Produk tidak ditemukan")
        Return p
    End Function

    <Route("produk/detail")>
    Public Function Detail(r As Req) As Object
        Dim p = Json.Row(Db.Query("SELECT p.id AS id_produk, p.barcode, p.nama AS nama_produk, p.harga_pokok_produksi, p.jenis_produk, p.is_available, p.id_kategori, k.nama AS nama_kategori," &
            " p.min_total_transaksi_per_poin, p.harga_pokok_produksi AS estimasi_harga_pokok FROM tb_produk p LEFT JOIN tb_kategori k ON k.id = p.id_kategori" &
            " WHERE p.is_deleted = 0 AND (p.id = @0 OR (@0 = '' AND p.barcode = @1)) AND (@2 <> '1' OR p.is_available = 1)", r.S("id"), r.S("barcode"), r.S("available_only")))
        If p Is Nothing Then Throw New ApiError("Produk tidak ditemukan")
        Dim id = p("id_produk").ToString
        p("harga_grosir") = Json.Rows(Db.Query("SELECT ps.id_satuan, s.nama AS nama_satuan, s.is_paten, ps.qty_kemasan, ps.harga_jual," &
            " COALESCE((SELECT SUM(t.qty) FROM tb_stok t WHERE t.id_produk = ps.id_produk AND t.id_satuan = ps.id_satuan AND t.id_outlet = @1), 0) AS stok, ps.minimum_stok" &
            " FROM tb_produk_satuan ps JOIN tb_satuan s ON s.id = ps.id_satuan WHERE ps.id_produk = @0 ORDER BY ps.qty_kemasan", id, r.IdOutlet))
        p("detail_stok") = New JObject(
            New JProperty("etalase", Json.Rows(Db.Query("SELECT t.id_satuan AS satuan_id, s.nama AS satuan_nama, SUM(t.qty) AS qty, g.id AS gudang_id, g.nama AS gudang_nama, e.id AS etalase_id, e.nama AS etalase_nama" &
                " FROM tb_stok t JOIN tb_satuan s ON s.id = t.id_satuan JOIN tb_etalase e ON e.id = t.id_lokasi LEFT JOIN tb_gudang g ON g.id = e.id_gudang" &
                " WHERE t.lokasi = 'ETALASE' AND t.id_produk = @0 AND t.id_outlet = @1 GROUP BY t.id_satuan, s.nama, g.id, g.nama, e.id, e.nama HAVING SUM(t.qty) > 0", id, r.IdOutlet))),
            New JProperty("display", Json.Rows(Db.Query("SELECT t.id_satuan AS satuan_id, s.nama AS satuan_nama, SUM(t.qty) AS qty, d.id AS display_id, d.nama AS display_nama" &
                " FROM tb_stok t JOIN tb_satuan s ON s.id = t.id_satuan JOIN tb_display d ON d.id = t.id_lokasi" &
                " WHERE t.lokasi = 'DISPLAY' AND t.id_produk = @0 AND t.id_outlet = @1 GROUP BY t.id_satuan, s.nama, d.id, d.nama HAVING SUM(t.qty) > 0", id, r.IdOutlet))))
        p("stok_awal") = If(Json.Row(Db.Query("SELECT sa.id_satuan, s.nama AS nama_satuan, sa.qty, sa.time_created, pg.nama AS nama_pegawai FROM tb_stok_awal sa" &
            " JOIN tb_satuan s ON s.id = sa.id_satuan LEFT JOIN tb_pegawai pg ON pg.id = sa.id_pegawai WHERE sa.id_produk = @0", id)),
            New JObject(New JProperty("id_satuan", ""), New JProperty("nama_satuan", ""), New JProperty("qty", ""), New JProperty("time_created", Nothing), New JProperty("nama_pegawai", "")))
        Return p
    End Function

    ''' <summary>produk/edit with an empty id, and produk/input: the product, its units (replaced) and a first opening stock.</summary>
    <Route("produk/edit")>
    <Route("produk/input")>
    Public Function Edit(r As Req) As Object
        Dim id = r.S("id")
        If r.S("nama").Trim = "" Then Throw New ApiError("Nama Produk harus diisi")
        Dim satuan = JArray.Parse(If(r.S("harga_jual_grosir") = "", "[]", r.S("harga_jual_grosir")))
        If satuan.Count = 0 Then Throw New ApiError("Data satuan belum diinput / kosong")
        If CInt(Db.Scalar("SELECT COUNT(*) FROM tb_produk WHERE is_deleted = 0 AND barcode = @0 AND id <> @1", r.S("barcode"), Val(id))) > 0 Then Throw New ApiError("Barcode sudah dipakai produk lain")
        Dim args As Object() = {r.S("nama"), r.S("barcode"), r.S("jenis_produk"), CInt(Val(r.S("id_kategori"))), Math.Round(r.Num("harga_pokok_produksi")), If(r.Flag("is_available"), 1, 0), id}
        If id = "" Then
            id = Db.Insert("INSERT INTO tb_produk (nama, barcode, jenis_produk, id_kategori, harga_pokok_produksi, is_available) VALUES (@0, @1, @2, NULLIF(@3, 0), @4, @5)", args).ToString
        ElseIf CInt(Db.Scalar("SELECT COUNT(*) FROM tb_produk WHERE is_deleted = 0 AND id = @0", id)) = 0 Then
            Throw New ApiError("Produk tidak ditemukan")
        Else
            Db.Exec("UPDATE tb_produk SET nama = @0, barcode = @1, jenis_produk = @2, id_kategori = NULLIF(@3, 0), harga_pokok_produksi = @4, is_available = @5 WHERE id = @6", args)
        End If
        Db.Exec("DELETE FROM tb_produk_satuan WHERE id_produk = @0", id)
        For Each s In satuan
            Db.Exec("INSERT INTO tb_produk_satuan (id_produk, id_satuan, qty_kemasan, harga_jual, minimum_stok) VALUES (@0, @1, @2, @3, @4)",
                    id, s("id_satuan").ToString, Stok.Angka(s("qty")), Math.Round(Stok.Angka(s("harga_jual"))), Stok.Angka(s("minimum_stok")))
        Next
        Dim qty = r.Num("stok_awal_qty")
        If r.S("stok_awal_id_satuan") <> "" AndAlso qty > 0 AndAlso CInt(Db.Scalar("SELECT COUNT(*) FROM tb_stok_awal WHERE id_produk = @0", id)) = 0 Then
            Dim idAwal = Db.Insert("INSERT INTO tb_stok_awal (id_produk, id_satuan, qty, id_outlet, id_pegawai, time_created) VALUES (@0, @1, @2, @3, @4, NOW())", id, r.S("stok_awal_id_satuan"), qty, r.IdOutlet, r.IdPegawai)
            Stok.Tambah(r.IdOutlet, CInt(id), CInt(r.S("stok_awal_id_satuan")), "PENERIMAAN", 0, Nothing, qty, "STOK_AWAL", "tb_stok_awal", idAwal, r.IdPegawai)
        End If
        Return New Dictionary(Of String, Object) From {{"id_produk", id}}
    End Function

    <Route("produk/delete")>
    Public Function Delete(r As Req) As Object
        If Db.Exec("UPDATE tb_produk SET is_deleted = 1 WHERE id = @0 AND is_deleted = 0", r.S("id")) = 0 Then Throw New ApiError("Produk tidak ditemukan")
        Return Nothing
    End Function
End Module
