' Part of the backend stand-in: master data (customer, supplier, kota, kategori, outlet, gudang, etalase,
' display, satuan) kept in MariaDB.
Module Master
    ' Refuses a request where one of the named fields is empty or blank (the dialogs check most of them first;
    ' form_akun's grid still sends an edited account with an empty username).
    Public Sub Wajib(r As Req, ParamArray names As String())
        For Each n In names
            If r.S(n).Trim = "" Then Throw New ApiError(n & " wajib diisi")
        Next
    End Sub

    ' Column order matters: the client reads poin at index 5 and deposit at index 6.
    <Route("customer/list")>
    Public Function ListCustomer(r As Req) As Object
        Return Db.Query("SELECT c.id AS id_customer, c.no_customer, c.nama AS nama_customer, c.alamat, c.no_telp, c.poin, c.deposit, c.id_kota, k.nama AS kota, k.provinsi " &
                        "FROM tb_customer c LEFT JOIN tb_kota k ON k.id = c.id_kota WHERE c.is_deleted = 0 " &
                        "AND CONCAT_WS(' ', c.nama, c.no_customer, c.alamat, c.no_telp) LIKE CONCAT('%', @0, '%') AND (@1 = '' OR c.id_kota = @1) AND (@2 = '' OR c.id = @2) AND (@3 = '' OR c.no_customer = @3) ORDER BY c.nama",
                        r.S("katakunci"), r.S("id_kota"), r.S("id_customer"), r.S("no_customer"))
    End Function

    <Route("customer/input")>
    Public Function InputCustomer(r As Req) As Object
        Wajib(r, "nama", "id_kota", "alamat", "no_telp")
        If r.Num("deposit") < 0 Then Throw New ApiError("Saldo tidak boleh kurang dari 0")
        Dim id = Db.Insert("INSERT INTO tb_customer (nama, id_kota, alamat, no_telp, deposit) VALUES (@0, @1, @2, @3, @4)", r.S("nama").Trim, r.S("id_kota"), r.S("alamat"), r.S("no_telp"), Math.Round(r.Num("deposit")))
        Db.Exec("UPDATE tb_customer SET no_customer = CONCAT('CUST', LPAD(id, 4, '0')) WHERE id = @0", id)
        Return id
    End Function

    <Route("customer/edit")>
    Public Function EditCustomer(r As Req) As Object
        Wajib(r, "id", "nama", "id_kota", "alamat", "no_telp")
        If Db.Exec("UPDATE tb_customer SET nama = @1, id_kota = @2, alamat = @3, no_telp = @4 WHERE id = @0 AND is_deleted = 0", r.S("id"), r.S("nama").Trim, r.S("id_kota"), r.S("alamat"), r.S("no_telp")) = 0 Then Throw New ApiError("Customer tidak ditemukan")
        Return Nothing
    End Function

    <Route("supplier/list")>
    Public Function ListSupplier(r As Req) As Object
        Return Db.Query("SELECT s.id AS id_supplier, s.nama AS nama_supplier, s.deposit, s.alamat, s.no_telp, s.email, s.limit_jatuh_tempo, s.id_kota, k.nama AS kota, k.provinsi " &
                        "FROM tb_supplier s LEFT JOIN tb_kota k ON k.id = s.id_kota WHERE s.is_deleted = 0 " &
                        "AND CONCAT_WS(' ', s.nama, s.alamat, s.no_telp) LIKE CONCAT('%', @0, '%') AND (@1 = '' OR s.id_kota = @1) ORDER BY s.nama", r.S("katakunci"), r.S("id_kota"))
    End Function

    <Route("supplier/input")>
    Public Function InputSupplier(r As Req) As Object
        Wajib(r, "nama", "limit_jatuh_tempo", "id_kota", "alamat", "no_telp")
        Return Db.Insert("INSERT INTO tb_supplier (nama, id_kota, alamat, no_telp, limit_jatuh_tempo) VALUES (@0, @1, @2, @3, @4)", r.S("nama").Trim, r.S("id_kota"), r.S("alamat"), r.S("no_telp"), r.Num("limit_jatuh_tempo"))
    End Function

    <Route("supplier/edit")>
    Public Function EditSupplier(r As Req) As Object
        Wajib(r, "id", "nama", "limit_jatuh_tempo", "id_kota", "alamat", "no_telp")
        If Db.Exec("UPDATE tb_supplier SET nama = @1, id_kota = @2, alamat = @3, no_telp = @4, limit_jatuh_tempo = @5 WHERE id = @0 AND is_deleted = 0", r.S("id"), r.S("nama").Trim, r.S("id_kota"), r.S("alamat"), r.S("no_telp"), r.Num("limit_jatuh_tempo")) = 0 Then Throw New ApiError("Supplier tidak ditemukan")
        Return Nothing
    End Function

    <Route("kota/list")>
    Public Function ListKota(r As Req) As Object
        Return Db.Query("SELECT id, nama AS kota, nama, provinsi FROM tb_kota ORDER BY nama")
    End Function

    <Route("kota/input")>
    Public Function InputKota(r As Req) As Object
        Wajib(r, "nama")
        Return Db.Insert("INSERT INTO tb_kota (nama, provinsi) VALUES (@0, @1)", r.S("nama").Trim, r.S("provinsi"))
    End Function

    <Route("kategori/list")>
    Public Function ListKategori(r As Req) As Object
        Return Db.Query("SELECT id, nama FROM tb_kategori ORDER BY nama")
    End Function

    <Route("kategori/input")>
    Public Function InputKategori(r As Req) As Object
        Wajib(r, "nama")
        Return Db.Insert("INSERT INTO tb_kategori (nama) VALUES (@0)", r.S("nama").Trim)
    End Function

    <Route("outlet/list_outlet")>
    Public Function ListOutlet(r As Req) As Object
        Return Db.Query("SELECT id, nama, alamat, telepon FROM tb_outlet ORDER BY nama")
    End Function

    <Route("outlet/input")>
    Public Function InputOutlet(r As Req) As Object
        Wajib(r, "nama")
        Return Db.Insert("INSERT INTO tb_outlet (nama, alamat, telepon) VALUES (@0, @1, @2)", r.S("nama").Trim, r.S("alamat"), r.S("telepon"))
    End Function

    ' Places: those of the session outlet when id_outlet is given, else all.
    <Route("gudang/list_gudang")>
    Public Function ListGudang(r As Req) As Object
        Return Db.Query("SELECT g.id, g.nama, g.alamat, g.telepon, g.id_outlet, o.nama AS nama_outlet FROM tb_gudang g JOIN tb_outlet o ON o.id = g.id_outlet WHERE (@0 = '' OR g.id_outlet = @0) ORDER BY g.nama", r.S("id_outlet"))
    End Function

    <Route("gudang/input")>
    Public Function InputGudang(r As Req) As Object
        Wajib(r, "nama")
        Return Db.Insert("INSERT INTO tb_gudang (nama, alamat, telepon, id_outlet) VALUES (@0, @1, @2, @3)", r.S("nama").Trim, r.S("alamat"), r.S("telepon"), r.IdOutlet)
    End Function

    <Route("gudang/list_etalase")>
    <Route("gudang/list_etalase_gudang")>
    Public Function ListEtalase(r As Req) As Object
        Return Db.Query("SELECT e.id, e.nama, e.id_gudang, g.nama AS nama_gudang, g.id_outlet, o.nama AS nama_outlet FROM tb_etalase e JOIN tb_gudang g ON g.id = e.id_gudang JOIN tb_outlet o ON o.id = g.id_outlet " &
                        "WHERE (@0 = '' OR g.id_outlet = @0) AND (@1 = '' OR e.id_gudang = @1) AND CONCAT_WS(' ', e.nama, g.nama) LIKE CONCAT('%', @2, '%') ORDER BY g.nama, e.nama", r.S("id_outlet"), r.S("id_gudang_fr"), r.S("katakunci"))
    End Function

    <Route("gudang/input_etalase")>
    Public Function InputEtalase(r As Req) As Object
        Wajib(r, "nama", "id_gudang")
        If Db.Scalar("SELECT COUNT(*) FROM tb_gudang WHERE id = @0", r.S("id_gudang")) = 0 Then Throw New ApiError("Gudang tidak ditemukan")
        Return Db.Insert("INSERT INTO tb_etalase (nama, id_gudang) VALUES (@0, @1)", r.S("nama").Trim, r.S("id_gudang"))
    End Function

    <Route("gudang/list_display")>
    Public Function ListDisplay(r As Req) As Object
        Return Db.Query("SELECT d.id, d.nama, d.id_outlet, o.nama AS nama_outlet FROM tb_display d JOIN tb_outlet o ON o.id = d.id_outlet WHERE (@0 = '' OR d.id_outlet = @0) ORDER BY d.nama", r.S("id_outlet"))
    End Function

    <Route("gudang/input_display")>
    Public Function InputDisplay(r As Req) As Object
        Wajib(r, "nama")
        Return Db.Insert("INSERT INTO tb_display (nama, id_outlet) VALUES (@0, @1)", r.S("nama").Trim, r.IdOutlet)
    End Function

    <Route("produk/satuan/list")>
    Public Function ListSatuan(r As Req) As Object
        Return Db.Query("SELECT id, nama, qty, is_paten FROM tb_satuan ORDER BY nama")
    End Function

    ' qty (pack size) only for a fixed unit (is_paten=1).
    <Route("produk/satuan/input")>
    Public Function InputSatuan(r As Req) As Object
        Wajib(r, "nama")
        If Db.Scalar("SELECT COUNT(*) FROM tb_satuan WHERE nama = @0", r.S("nama").Trim) > 0 Then Throw New ApiError("Satuan " & r.S("nama").Trim & " sudah ada")
        Return Db.Insert("INSERT INTO tb_satuan (nama, qty, is_paten) VALUES (@0, @1, @2)", r.S("nama").Trim, If(r.Flag("is_paten"), CType(r.Num("qty"), Object), Nothing), If(r.Flag("is_paten"), 1, 0))
    End Function
End Module
