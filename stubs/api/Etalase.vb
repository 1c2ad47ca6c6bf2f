' Stand-in for the shop's backend (not to be had): stock of the outlet's places (gudang penerimaan, etalase,
' display) and the moves between them, each taking from one place (never more than it holds) and adding to another.
Public Module Etalase
    <Route("etalase/list_produk")>
    <Route("gudang/list_produk_etalase_gudang")>
    Public Function ListProdukEtalase(r As Req) As Object
        Return Db.Query("SELECT t.id_produk, p.nama AS nama_produk, p.barcode AS barcode_produk, t.id_satuan, s.nama AS nama_kemasan, COALESCE(ps.qty_kemasan, 1) AS qty_kemasan, t.expiry_date, t.qty, e.id AS id_etalase, e.nama AS nama_etalase" &
            " FROM tb_stok t JOIN tb_produk p ON p.id = t.id_produk JOIN tb_satuan s ON s.id = t.id_satuan JOIN tb_etalase e ON e.id = t.id_lokasi LEFT JOIN tb_produk_satuan ps ON ps.id_produk = t.id_produk AND ps.id_satuan = t.id_satuan" &
            " WHERE t.lokasi = 'ETALASE' AND t.qty > 0 AND t.id_outlet = @0 AND (@1 = '' OR t.id_produk = @1) AND (@2 = '' OR t.id_lokasi = @2) AND (@3 = '' OR t.expiry_date = @3) ORDER BY p.nama, t.expiry_date, e.nama",
            r.IdOutlet, r.S("id_produk"), r.S("id_etalase"), r.S("expiry_date"))
    End Function

    <Route("etalase/list_produk_display")>
    <Route("display/list_produk")>
    Public Function ListProdukDisplay(r As Req) As Object
        Return Db.Query("SELECT t.id_produk, p.nama AS nama_produk, p.barcode AS barcode_produk, t.id_satuan, s.nama AS nama_satuan, SUM(t.qty) AS qty, d.id AS id_display, d.nama AS nama_display" &
            " FROM tb_stok t JOIN tb_produk p ON p.id = t.id_produk JOIN tb_satuan s ON s.id = t.id_satuan JOIN tb_display d ON d.id = t.id_lokasi" &
            " WHERE t.lokasi = 'DISPLAY' AND t.id_outlet = @0 AND (@1 = '' OR t.id_produk = @1) AND (@2 = '' OR t.id_lokasi = @2)" &
            " GROUP BY t.id_produk, p.nama, p.barcode, t.id_satuan, s.nama, d.id, d.nama HAVING SUM(t.qty) > 0 ORDER BY p.nama, d.nama", r.IdOutlet, r.S("id_produk"), r.S("id_display"))
    End Function

    <Route("gudang/list_produk_penyimpanan_sementara")>
    Public Function ListPenerimaan(r As Req) As Object
        Return Db.Query("SELECT t.id_produk, p.nama AS nama_produk, p.barcode AS barcode_produk, t.id_satuan, s.nama AS nama_satuan, COALESCE(ps.qty_kemasan, 1) AS qty_kemasan, t.expiry_date, t.qty" &
            " FROM tb_stok t JOIN tb_produk p ON p.id = t.id_produk JOIN tb_satuan s ON s.id = t.id_satuan LEFT JOIN tb_produk_satuan ps ON ps.id_produk = t.id_produk AND ps.id_satuan = t.id_satuan" &
            " WHERE t.lokasi = 'PENERIMAAN' AND t.qty > 0 AND t.id_outlet = @0 AND (@1 = '' OR t.id_produk = @1) ORDER BY p.nama, t.expiry_date", r.IdOutlet, r.S("id_produk"))
    End Function

    ''' <summary>Moves qty of id_produk/id_satuan; keepEd puts each batch taken with its own expiry date.</summary>
    Private Function Pindah(r As Req, dari As String, idDari As Integer, ed As Date?, ke As String, idKe As Integer, edKe As Date?, Optional keepEd As Boolean = False) As Object
        If ke <> "PENERIMAAN" AndAlso idKe = 0 Then Throw New ApiError("Tujuan belum dipilih")
        Dim o = r.IdOutlet, p = CInt(r.Num("id_produk")), s = CInt(r.Num("id_satuan"))
        For Each b In Stok.Ambil(o, p, s, dari, idDari, ed, r.Num("qty"), "PINDAH", Nothing, 0, r.IdPegawai)
            Stok.Tambah(o, p, s, ke, idKe, If(keepEd, b.Key, edKe), b.Value, "PINDAH", Nothing, 0, r.IdPegawai)
        Next
        Return Nothing
    End Function

    <Route("etalase/produk_ke_display")>
    Public Function ProdukKeDisplay(r As Req) As Object
        Return Pindah(r, "PENERIMAAN", 0, r.Dt("expiry_date"), "DISPLAY", CInt(r.Num("id_display")), Nothing)
    End Function

    <Route("etalase/produk_ke_etalase")>
    Public Function ProdukKeEtalase(r As Req) As Object
        Return Pindah(r, "PENERIMAAN", 0, r.Dt("expiry_date"), "ETALASE", CInt(r.Num("id_etalase")), r.Dt("expiry_date"))
    End Function

    <Route("etalase/display_ke_etalase")>
    Public Function DisplayKeEtalase(r As Req) As Object
        Return Pindah(r, "DISPLAY", CInt(r.Num("id_display_sumber")), Nothing, "ETALASE", CInt(r.Num("id_etalase_tujuan")), r.Dt("expiry_date"))
    End Function

    <Route("etalase/etalase_ke_display")>
    Public Function EtalaseKeDisplay(r As Req) As Object
        Return Pindah(r, "ETALASE", CInt(r.Num("id_etalase_sumber")), r.Dt("expiry_date"), "DISPLAY", CInt(r.Num("id_display_tujuan")), Nothing)
    End Function

    <Route("etalase/etalase_ke_etalase")>
    Public Function EtalaseKeEtalase(r As Req) As Object
        If r.S("id_etalase_sumber") = r.S("id_etalase_tujuan") Then Throw New ApiError("Etalase asal dan tujuan tidak boleh sama")
        Return Pindah(r, "ETALASE", CInt(r.Num("id_etalase_sumber")), r.Dt("expiry_date"), "ETALASE", CInt(r.Num("id_etalase_tujuan")), Nothing, True)
    End Function

    <Route("etalase/etalase_atau_display_ke_gudang_penerimaan")>
    Public Function KeGudangPenerimaan(r As Req) As Object
        Dim jenis = r.S("jenis_sumber")
        If jenis <> "ETALASE" AndAlso jenis <> "DISPLAY" Then Throw New ApiError("Jenis sumber tidak dikenal")
        Return Pindah(r, jenis, CInt(r.Num("id_etalase_display")), r.Dt("expiry_date"), "PENERIMAAN", 0, Nothing, jenis = "ETALASE")
    End Function
End Module
