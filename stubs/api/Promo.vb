' Stand-in for the shop's backend (not to be had): promos (header, products, their promo packs and the
' packs of other products a promo pack needs in the cart), as form_promo / form_detail_promo keep them.
Imports Newtonsoft.Json.Linq

Public Module Promo
    <Route("promo/list/promo")>
    Public Function PromoList(r As Req) As Object
        Return Db.Query("SELECT id, kode_promo, keterangan, date_start, date_end, aktif FROM tb_promo WHERE is_deleted=0 AND kode_promo LIKE @0 ORDER BY id DESC", "%" & r.S("kode_promo") & "%")
    End Function

    <Route("promo/delete/promo")>
    Public Function PromoDelete(r As Req) As Object
        If Db.Exec("UPDATE tb_promo SET is_deleted=1 WHERE id=@0 AND is_deleted=0", r.S("id")) = 0 Then Throw New ApiError("Promo tidak ditemukan")
        Return Nothing
    End Function

    ' produk_promo: JSON list of ProdukPromo {id_produk, jenis_promo, kemasan:[{id_satuan, harga_promo, kuota, syarat:[{id_produk, id_satuan, req_qty}]}]}
    <Route("promo/input/promo")>
    Public Function PromoInput(r As Req) As Object
        Simpan(Db.Insert("INSERT INTO tb_promo (kode_promo, keterangan, date_start, date_end) VALUES ('',@0,CURDATE(),CURDATE())", r.S("keterangan")), r)
        Return Nothing
    End Function

    <Route("promo/edit/promo")>
    Public Function PromoEdit(r As Req) As Object
        If Db.Scalar("SELECT id FROM tb_promo WHERE id=@0 AND is_deleted=0", r.S("id")) Is Nothing Then Throw New ApiError("Promo tidak ditemukan")
        Simpan(CLng(r.S("id")), r)
        Return Nothing
    End Function

    Private Sub Simpan(id As Long, r As Req)
        If r.S("kode_promo").Trim = "" Then Throw New ApiError("Kode promo harus diisi.")
        If r.Dt("date_start") Is Nothing OrElse r.Dt("date_end") Is Nothing OrElse r.Dt("date_end") < r.Dt("date_start") Then Throw New ApiError("Tanggal promo keliru.")
        Dim produk = JArray.Parse(If(r.S("produk_promo") = "", "[]", r.S("produk_promo")))
        If produk.Count = 0 Then Throw New ApiError("Produk promo belum diisi.")
        Db.Exec("UPDATE tb_promo SET kode_promo=@1, keterangan=@2, date_start=@3, date_end=@4 WHERE id=@0", id, r.S("kode_promo").Trim, r.S("keterangan"), r.Dt("date_start"), r.Dt("date_end"))
        Db.Exec("DELETE sy FROM tb_promo_syarat sy JOIN tb_promo_kemasan pk ON pk.id=sy.id_promo_kemasan JOIN tb_promo_produk pp ON pp.id=pk.id_promo_produk WHERE pp.id_promo=@0", id)
        Db.Exec("DELETE pk FROM tb_promo_kemasan pk JOIN tb_promo_produk pp ON pp.id=pk.id_promo_produk WHERE pp.id_promo=@0", id)
        Db.Exec("DELETE FROM tb_promo_produk WHERE id_promo=@0", id)
        For Each pp As JObject In produk
            Dim idpp = Db.Insert("INSERT INTO tb_promo_produk (id_promo, id_produk, jenis_promo) VALUES (@0,@1,@2)", id, CStr(pp("id_produk")), CStr(pp("jenis_promo")))
            For Each pk As JObject In pp("kemasan")
                If Db.Scalar("SELECT id FROM tb_produk_satuan WHERE id_produk=@0 AND id_satuan=@1", CStr(pp("id_produk")), CStr(pk("id_satuan"))) Is Nothing Then Throw New ApiError("Satuan promo tidak ada pada produk")
                Dim idpk = Db.Insert("INSERT INTO tb_promo_kemasan (id_promo_produk, id_satuan, harga_promo, kuota) VALUES (@0,@1,@2,@3)", idpp, CStr(pk("id_satuan")), Req.NumDot(CStr(pk("harga_promo"))), Req.NumDot(CStr(pk("kuota"))))
                For Each sy As JObject In If(pk("syarat"), New JArray)
                    Db.Exec("INSERT INTO tb_promo_syarat (id_promo_kemasan, id_produk, id_satuan, req_qty) VALUES (@0,@1,@2,@3)", idpk, CStr(sy("id_produk")), CStr(sy("id_satuan")), Req.NumDot(CStr(sy("req_qty"))))
                Next
            Next
        Next
    End Sub

    <Route("promo/detail/promo")>
    Public Function PromoDetail(r As Req) As Object
        Dim hasil As New JArray
        For Each pp As DataRow In Db.Query("SELECT id, id_produk, jenis_promo FROM tb_promo_produk WHERE id_promo=@0 ORDER BY id", r.S("id")).Rows
            Dim kemasan As New JArray
            For Each pk As DataRow In Db.Query("SELECT pk.id, pk.id_satuan, s.nama nama_kemasan, pk.harga_promo, pk.kuota FROM tb_promo_kemasan pk JOIN tb_satuan s ON s.id=pk.id_satuan WHERE pk.id_promo_produk=@0 ORDER BY pk.id", pp("id")).Rows
                Dim o = Json.RowObj(pk)
                o.Remove("id")
                o("syarat") = Json.Rows(Db.Query("SELECT sy.id_produk, p.nama nama_produk, sy.id_satuan, s.nama nama_kemasan, sy.req_qty FROM tb_promo_syarat sy JOIN tb_produk p ON p.id=sy.id_produk " &
                        "JOIN tb_satuan s ON s.id=sy.id_satuan WHERE sy.id_promo_kemasan=@0 ORDER BY sy.id", pk("id")))
                kemasan.Add(o)
            Next
            hasil.Add(New JObject From {{"id_produk", Json.Str(pp("id_produk"))}, {"jenis_promo", Json.Str(pp("jenis_promo"))}, {"kemasan", kemasan}})
        Next
        Return hasil
    End Function
End Module
