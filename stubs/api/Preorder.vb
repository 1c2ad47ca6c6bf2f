' Stand-in backend: pre-orders. A pre-order goes Open -> Accepted -> Ordered -> DONE (by purchases
' or done_force), or Canceled.
Imports Newtonsoft.Json.Linq

Public Module Preorder
    Private Function Status(id As String) As String
        Dim s = Db.Scalar("SELECT status FROM tb_preorder WHERE id=@0", id)
        If s Is Nothing Then Throw New ApiError("Preorder tidak ditemukan")
        Return CStr(s)
    End Function

    <Route("pembelian/preorder/input")>
    Public Function Input(r As Req) As Object
        If r.S("id_supplier") = "" Then Throw New ApiError("Supplier belum dipilih")
        Dim list = JArray.Parse(If(r.S("list_produk") = "", "[]", r.S("list_produk")))
        If list.Count = 0 Then Throw New ApiError("Data produk belum ada diinput")
        Dim id = Db.Insert("INSERT INTO tb_preorder (id_outlet, id_supplier, keterangan, id_pegawai_req) VALUES (@0,@1,@2,@3)", r.IdOutlet, r.S("id_supplier"), r.S("keterangan"), r.IdPegawai)
        Db.Exec("UPDATE tb_preorder SET nomor_preorder=CONCAT('PO-',DATE_FORMAT(time_created,'%Y%m%d'),'-',LPAD(id,4,'0')) WHERE id=@0", id)
        For Each p In list
            Db.Exec("INSERT INTO tb_preorder_detail (id_preorder, id_produk, id_satuan, qty, harga_pokok_produksi, id_pegawai_req) VALUES (@0,@1,@2,@3,@4,@5)",
                    id, CStr(p("id_produk")), CStr(p("id_satuan")), Stok.Angka(p("qty")), Math.Round(Stok.Angka(p("harga_pokok_produksi"))), r.IdPegawai)
        Next
        Return New List(Of Object)
    End Function

    <Route("pembelian/preorder/list")>
    Public Function List(r As Req) As Object
        Dim st = If(r.Flag("open_only"), "Open", If(r.Flag("ordered_only") And r.Flag("acc_only"), "Accepted,Ordered", If(r.Flag("acc_only"), "Accepted", If(r.Flag("ordered_only"), "Ordered", ""))))
        Return Db.Query("SELECT p.id AS id_preorder, p.nomor_preorder, p.status, p.ordered_datetime, p.keterangan, p.id_supplier, s.nama AS nama_supplier, s.deposit AS deposit_supplier, p.id_pegawai_acc, a.nama AS nama_pegawai_acc " &
            "FROM tb_preorder p JOIN tb_supplier s ON s.id=p.id_supplier LEFT JOIN tb_pegawai a ON a.id=p.id_pegawai_acc " &
            "WHERE p.id_outlet=@0 AND (@1='' OR FIND_IN_SET(p.status,@1)) AND (@2='' OR p.nomor_preorder LIKE CONCAT('%',@2,'%')) AND (@3='' OR p.id_supplier=@3) " &
            "AND (@4='' OR p.id_pegawai_req=@4 OR p.id_pegawai_acc=@4) AND (@5='' OR EXISTS (SELECT 1 FROM tb_preorder_detail d WHERE d.id_preorder=p.id AND d.id_produk=@5)) " &
            "AND (@6 IS NULL OR DATE(p.time_created)>=@6) AND (@7 IS NULL OR DATE(p.time_created)<=@7) ORDER BY p.id DESC",
            r.IdOutlet, st, r.S("no_preorder"), r.S("id_supplier"), r.S("id_pegawai"), r.S("id_produk"), r.Dt("start_date"), r.Dt("end_date"))
    End Function

    <Route("pembelian/preorder/detail")>
    Public Function Detail(r As Req) As Object
        Return Db.Query("SELECT d.id_produk, pr.nama AS nama_produk, d.id_satuan, sa.nama AS nama_satuan, pr.jenis_produk, " &
            "(SELECT COALESCE(SUM(k.qty),0) FROM tb_stok k WHERE k.id_outlet=p.id_outlet AND k.id_produk=d.id_produk AND k.id_satuan=d.id_satuan) AS stok_produk, " &
            "ps.qty_kemasan, d.qty, d.acc_qty, d.acc_keterangan, d.harga_pokok_produksi, d.id_pegawai_req, pg.nama AS nama_pegawai_req " &
            "FROM tb_preorder_detail d JOIN tb_preorder p ON p.id=d.id_preorder JOIN tb_produk pr ON pr.id=d.id_produk JOIN tb_satuan sa ON sa.id=d.id_satuan " &
            "JOIN tb_produk_satuan ps ON ps.id_produk=d.id_produk AND ps.id_satuan=d.id_satuan LEFT JOIN tb_pegawai pg ON pg.id=d.id_pegawai_req " &
            "WHERE d.id_preorder=@0 AND (@1='' OR d.id_pegawai_req=@1) ORDER BY d.id", r.S("id_preorder"), r.S("id_pegawai"))
    End Function

    <Route("pembelian/preorder/acc")>
    Public Function Acc(r As Req) As Object
        If Status(r.S("id_preorder")) <> "Open" Then Throw New ApiError("Preorder tidak berstatus Open")
        If Not r.Flag("cancel") Then
            For Each p In JArray.Parse(If(r.S("list_produk") = "", "[]", r.S("list_produk")))
                Db.Exec("UPDATE tb_preorder_detail SET acc_qty=@3, harga_pokok_produksi=@4, acc_keterangan=@5 WHERE id_preorder=@0 AND id_produk=@1 AND id_satuan=@2",
                        r.S("id_preorder"), CStr(p("id_produk")), CStr(p("id_satuan")), Stok.Angka(p("qty")), Math.Round(Stok.Angka(p("harga_pokok_produksi"))), CStr(p("keterangan")))
            Next
        End If
        Db.Exec("UPDATE tb_preorder SET status=@1, id_pegawai_acc=@2, acc_datetime=NOW(), acc_keterangan=@3 WHERE id=@0",
                r.S("id_preorder"), If(r.Flag("cancel"), "Canceled", "Accepted"), r.IdPegawai, r.S("keterangan"))
        Return New List(Of Object)
    End Function

    <Route("pembelian/preorder/detail_for_order")>
    Public Function DetailForOrder(r As Req) As Object
        Return Db.Query("SELECT d.id_produk, pr.nama AS nama_produk, d.id_satuan, sa.nama AS nama_kemasan, pr.jenis_produk, " &
            "(SELECT COALESCE(SUM(k.qty),0) FROM tb_stok k WHERE k.id_outlet=p.id_outlet AND k.id_produk=d.id_produk AND k.id_satuan=d.id_satuan) AS stok_produk, " &
            "ps.qty_kemasan, d.acc_qty AS qty_order, d.delivered, d.harga_pokok_produksi " &
            "FROM tb_preorder_detail d JOIN tb_preorder p ON p.id=d.id_preorder JOIN tb_produk pr ON pr.id=d.id_produk JOIN tb_satuan sa ON sa.id=d.id_satuan " &
            "JOIN tb_produk_satuan ps ON ps.id_produk=d.id_produk AND ps.id_satuan=d.id_satuan WHERE d.id_preorder=@0 AND d.acc_qty>0 ORDER BY d.id", r.S("id_preorder"))
    End Function

    <Route("pembelian/preorder/order")>
    Public Function Order(r As Req) As Object
        If Status(r.S("id_preorder")) <> "Accepted" Then Throw New ApiError("Preorder belum di-ACC")
        If r.Flag("cancel") Then
            Db.Exec("UPDATE tb_preorder SET status='Canceled' WHERE id=@0", r.S("id_preorder"))
        Else
            Db.Exec("UPDATE tb_preorder SET status='Ordered', ordered_datetime=NOW(), id_pegawai_order=@1 WHERE id=@0", r.S("id_preorder"), r.IdPegawai)
        End If
        Return New List(Of Object)
    End Function

    <Route("pembelian/preorder/done_force")>
    Public Function DoneForce(r As Req) As Object
        Dim s = Status(r.S("id_preorder"))
        If s <> "Accepted" And s <> "Ordered" Then Throw New ApiError("Preorder berstatus " & s)
        Db.Exec("UPDATE tb_preorder SET status='DONE' WHERE id=@0", r.S("id_preorder"))
        Return New List(Of Object)
    End Function
End Module
