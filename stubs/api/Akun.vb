' Part of the backend stand-in: a plain stand-in for the sign-in service (checks tb_akun, hands out a token),
' employees (pegawai) and their log-in accounts (akun).
Module Akun
    <Route("akun/login")>
    Public Function Login(r As Req) As Object
        Wajib(r, "username", "password")
        Dim dt = Db.Query("SELECT p.id AS id_pegawai, p.nama, p.jabatan, o.id AS id_outlet, o.nama AS nama_outlet, a.id AS id_akun, a.username " &
                          "FROM tb_akun a JOIN tb_pegawai p ON p.id = a.id_pegawai LEFT JOIN tb_outlet o ON o.id = COALESCE(p.id_outlet, 1) " &
                          "WHERE a.username = @0 AND a.password_hash = SHA2(@1, 256) AND p.is_deleted = 0", r.S("username"), r.S("password"))
        If dt.Rows.Count = 0 Then Throw New ApiError("Username atau password salah")
        Return New Envelope From {{"token", Guid.NewGuid.ToString("N")}, {"data", Json.Row(dt)}}
    End Function

    <Route("pegawai/list")>
    Public Function ListPegawai(r As Req) As Object
        Return Db.Query("SELECT p.id AS id_pegawai, p.nama AS nama_pegawai, p.jabatan, p.telepon, p.is_deleted, COALESCE(a.id, '') AS id_akun, COALESCE(a.username, '') AS username " &
                        "FROM tb_pegawai p LEFT JOIN tb_akun a ON a.id_pegawai = p.id WHERE p.nama LIKE CONCAT('%', @0, '%') AND (@1 = '' OR p.jabatan = @1) AND p.is_deleted = @2 ORDER BY p.nama",
                        r.S("katakunci"), r.S("jabatan"), If(r.Flag("deleted_only"), 1, 0))
    End Function

    <Route("pegawai/input")>
    Public Function InputPegawai(r As Req) As Object
        Wajib(r, "nama", "jabatan")
        If Not {"SUPERVISOR", "KASIR", "ADMINGUDANG"}.Contains(r.S("jabatan")) Then Throw New ApiError("Jabatan tidak dikenal")
        Return Db.Insert("INSERT INTO tb_pegawai (nama, jabatan, telepon, id_outlet) VALUES (@0, @1, @2, @3)", r.S("nama").Trim, r.S("jabatan"), r.S("telepon"), r.IdOutlet)
    End Function

    ' From the Akun grid id_pegawai carries the employee's name (the column is bound to nama_pegawai).
    <Route("akun/input")>
    Public Function InputAkun(r As Req) As Object
        Wajib(r, "username", "password", "id_pegawai")
        Dim idPegawai = Db.Scalar("SELECT id FROM tb_pegawai WHERE is_deleted = 0 AND (id = @0 OR nama = @0) ORDER BY id = @0 DESC LIMIT 1", r.S("id_pegawai"))
        If idPegawai Is Nothing Then Throw New ApiError("Pegawai tidak ditemukan")
        If Db.Scalar("SELECT COUNT(*) FROM tb_akun WHERE id_pegawai = @0", idPegawai) > 0 Then Throw New ApiError("Pegawai sudah memiliki akun")
        UsernameBebas(r.S("username"), 0)
        Return Db.Insert("INSERT INTO tb_akun (id_pegawai, username, password_hash) VALUES (@0, @1, SHA2(@2, 256))", idPegawai, r.S("username").Trim, r.S("password"))
    End Function

    ' An empty password keeps the current one.
    <Route("akun/edit")>
    Public Function EditAkun(r As Req) As Object
        Wajib(r, "id", "username")
        UsernameBebas(r.S("username"), r.Num("id"))
        If Db.Exec("UPDATE tb_akun SET username = @1, password_hash = IF(@2 = '', password_hash, SHA2(@2, 256)) WHERE id = @0", r.S("id"), r.S("username").Trim, r.S("password")) = 0 Then Throw New ApiError("Akun tidak ditemukan")
        Return Nothing
    End Function

    <Route("akun/delete")>
    Public Function DeleteAkun(r As Req) As Object
        If Db.Exec("DELETE FROM tb_akun WHERE id = @0", r.S("id")) = 0 Then Throw New ApiError("Akun tidak ditemukan")
        Return Nothing
    End Function

    Private Sub UsernameBebas(username As String, idAkun As Decimal)
        If Db.Scalar("SELECT COUNT(*) FROM tb_akun WHERE username = @0 AND id <> @1", username.Trim, idAkun) > 0 Then Throw New ApiError("Username sudah dipakai")
    End Sub
End Module
