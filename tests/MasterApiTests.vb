Imports Newtonsoft.Json.Linq

' Sign-in and master data, through the forms and base_api calls the screens make.
Public Class MasterApiTests
    Private Shared Function Uniq(prefix As String) As String
        Return prefix & Guid.NewGuid.ToString("N").Substring(0, 8)
    End Function

    Private Shared Function Post(path As String, pdata As String) As JObject
        TestEnv.SignIn()
        Return base_api.baseUrlCRUD(path, pdata & "&token=" & base_api.token, "POST")
    End Function

    Private Shared Function Find(f As Form, name As String) As Object
        Return f.Controls.Find(name, True)(0)
    End Function

    Private Shared Function NewKota() As String
        Dim nama = Uniq("Kota")
        Post("kota/input", "nama=" & nama & "&provinsi=Jawa Timur")
        Return base_api.dataMaster("kota/list").Select("kota = '" & nama & "'")(0)("id").ToString
    End Function

    Private Shared Function Customer(nama As String) As DataRow
        Return base_api.dataMaster("customer/list").Select("nama_customer = '" & nama & "'").FirstOrDefault
    End Function

    <Fact>
    Public Sub WrongPasswordIsRefusedAtLogin()
        Dim texts = TestEnv.Answer(MsgBoxResult.Ok)
        Using f As New form_login
            f.Show()
            Find(f, "tbusername").Text = "admin"
            Find(f, "tbpassword").Text = "salah"
            Find(f, "btnlogin").PerformClick()
        End Using
        Assert.Contains("Username atau password salah", texts)
    End Sub

    <Fact>
    Public Sub CustomerAddedWithDepositIsListed()
        Dim kota = NewKota(), nama = Uniq("Cust")
        Dim texts = TestEnv.Answer(MsgBoxResult.Ok)
        TestEnv.OnDialog(Of form_customer)(Sub(f)
                                               Find(f, "tbnamacustomer").Text = nama
                                               Find(f, "tbsaldo").Text = "50000"
                                               Find(f, "searchkota").EditValue = kota
                                               Find(f, "tbalamat").Text = "Jl. Mawar 1"
                                               Find(f, "tbnotelpon").Text = "08123"
                                               Find(f, "Button2").PerformClick()
                                           End Sub)
        Assert.Equal(DialogResult.OK, New form_customer().ShowDialog())
        Dim row = Customer(nama)
        ' FormBayar reads the deposit by column index 6 of the single-customer list.
        Assert.Equal("50000", base_api.dataMaster("customer/list?id_customer=" & row("id_customer").ToString).Rows(0)(6).ToString)
        Assert.Contains("Input data berhasil!", texts)
    End Sub

    <Fact>
    Public Sub CustomerEditKeepsDeposit()
        Dim kota = NewKota(), nama = Uniq("Cust")
        Post("customer/input", "nama=" & nama & "&deposit=7000&id_kota=" & kota & "&alamat=Jl. A&no_telp=081&id_outlet=1")
        Dim id = Customer(nama)("id_customer").ToString
        TestEnv.Answer(MsgBoxResult.Ok)
        TestEnv.OnDialog(Of form_customer)(Sub(f)
                                               Find(f, "tbnamacustomer").Text = nama & "B"
                                               Find(f, "tbsaldo").Text = "7000"
                                               Find(f, "tbalamat").Text = "Jl. B"
                                               Find(f, "tbnotelpon").Text = "082"
                                               Find(f, "Button2").PerformClick()
                                           End Sub)
        Assert.Equal(DialogResult.OK, New form_customer With {.is_new = False, .id_customer = id, .id_kota = kota}.ShowDialog())
        Dim row = Customer(nama & "B")
        Assert.Equal("Jl. B", row("alamat"))
        Assert.Equal("7000", row("deposit").ToString)
    End Sub

    <Fact>
    Public Sub SupplierAddAndEdit()
        Dim kota = NewKota(), nama = Uniq("Sup")
        TestEnv.Answer(MsgBoxResult.Ok)
        For Each edit In {False, True}
            Dim form As New form_tambah_supplier
            If edit Then form = New form_tambah_supplier With {.is_new = False, .id_kota = kota,
                .id_supplier = base_api.dataMaster("supplier/list").Select("nama_supplier = '" & nama & "'")(0)("id_supplier").ToString}
            TestEnv.OnDialog(Of form_tambah_supplier)(Sub(f)
                                                          Find(f, "tbnamasupplier").Text = nama
                                                          Find(f, "tblimitjatuhtempo").Text = If(edit, "45", "30")
                                                          Find(f, "searchkota").EditValue = kota
                                                          Find(f, "tbalamat").Text = "Jl. C"
                                                          Find(f, "tbnomortelpon").Text = "0341"
                                                          Find(f, "Button2").PerformClick()
                                                      End Sub)
            Assert.Equal(DialogResult.OK, form.ShowDialog())
        Next
        Dim rows = base_api.dataMaster("supplier/list").Select("nama_supplier = '" & nama & "'")
        Assert.Single(rows)
        Assert.Equal("45", rows(0)("limit_jatuh_tempo").ToString)
        Assert.Equal("0", rows(0)("deposit").ToString)
    End Sub

    <Fact>
    Public Sub EmptyRequiredFieldIsRefused()
        Dim o = Post("supplier/input", "nama=&id_kota=1&alamat=Jl. C&no_telp=0341&limit_jatuh_tempo=30&id_outlet=1")
        Assert.False(CBool(o("sukses")))
        Assert.Equal("nama wajib diisi", o("gagal_detail").ToString)
    End Sub

    ' As form_akun's grid sends them: the new row carries the employee's name as id_pegawai.
    <Fact>
    Public Sub AccountAddEditDelete()
        Dim nama = Uniq("Peg"), lain = Uniq("Peg"), user = Uniq("u")
        Post("pegawai/input", "nama=" & nama & "&jabatan=KASIR&telepon=08&id_outlet=1")
        Post("pegawai/input", "nama=" & lain & "&jabatan=KASIR&telepon=08&id_outlet=1")
        Assert.True(CBool(Post("akun/input", "username=" & user & "&password=rahasia&id_pegawai=" & nama)("sukses")))
        Assert.Equal("Username sudah dipakai", Post("akun/input", "username=" & user & "&password=x&id_pegawai=" & lain)("gagal_detail").ToString)
        Dim akun = base_api.dataMaster("pegawai/list").Select("nama_pegawai = '" & nama & "'")(0)
        Assert.Equal("KASIR", akun("jabatan"))
        Post("akun/edit", "id=" & akun("id_akun").ToString & "&username=" & user & "x&password=")
        Assert.True(CBool(base_api.baseUrlCRUD("akun/login", "username=" & user & "x&password=rahasia", "POST")("sukses")))
        Assert.True(CBool(Post("akun/delete", "id=" & akun("id_akun").ToString & "&id_outlet=1")("sukses")))
        Assert.Equal("", base_api.dataMaster("pegawai/list").Select("nama_pegawai = '" & nama & "'")(0)("id_akun").ToString)
    End Sub

    <Fact>
    Public Sub SatuanAddedOnceIsListed()
        Dim nama = Uniq("SAT")
        Assert.True(CBool(Post("produk/satuan/input", "nama=" & nama & "&is_paten=1&qty=12&id_outlet=1")("sukses")))
        Assert.False(CBool(Post("produk/satuan/input", "nama=" & nama.ToLower & "&is_paten=0&qty=&id_outlet=1")("sukses")))
        Assert.Equal("12", base_api.dataMaster("produk/satuan/list").Select("nama = '" & nama & "'")(0)("qty").ToString)
    End Sub

    <Fact>
    Public Sub PlacesAndListsOfTheOutlet()
        Dim kategori = Uniq("Kat"), outlet = Uniq("Out"), gudang = Uniq("Gud"), etalase = Uniq("Rak"), display = Uniq("Dis")
        Post("kategori/input", "nama=" & kategori)
        Post("outlet/input", "nama=" & outlet & "&alamat=Jl. D&telepon=1")
        Post("gudang/input", "nama=" & gudang & "&alamat=Jl. E&telepon=2&id_outlet=" & base_api.id_outlet)
        Dim idGudang = base_api.dataMaster("gudang/list_gudang").Select("nama = '" & gudang & "'")(0)("id").ToString
        Post("gudang/input_etalase", "nama=" & etalase & "&id_gudang=" & idGudang & "&id_outlet=" & base_api.id_outlet)
        Post("gudang/input_display", "nama=" & display & "&id_outlet=" & base_api.id_outlet)
        Assert.Single(base_api.dataMaster("kategori/list").Select("nama = '" & kategori & "'"))
        Assert.Single(base_api.dataMaster("outlet/list_outlet").Select("nama = '" & outlet & "'"))
        Assert.Equal(gudang, base_api.dataMaster("gudang/list_etalase").Select("nama = '" & etalase & "'")(0)("nama_gudang"))
        Assert.Single(base_api.dataMaster("gudang/list_display").Select("nama = '" & display & "'"))
    End Sub
End Class
