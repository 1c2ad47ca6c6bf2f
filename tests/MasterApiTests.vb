' Sign-in, customers and suppliers, through the forms as the program opens them.
Public Class MasterApiTests
    Private Shared Function Uniq(prefix As String) As String
        Return prefix & Guid.NewGuid.ToString("N").Substring(0, 8)
    End Function

    Private Shared Function Find(f As Form, name As String) As Object
        Return f.Controls.Find(name, True)(0)
    End Function

    ' Arrange: a city for the dialogs' kota look-up (adding a kota is tested in MasterFormsTests).
    Private Shared Function NewKota() As String
        ' Signs in first because the request carries base_api.token. The "data" field of the
        ' answer is returned and later used as the EditValue of the dialogs' searchkota look-up.
        TestEnv.SignIn()
        Return base_api.baseUrlCRUD("kota/input", "nama=" & Uniq("Kota") & "&provinsi=Jawa Timur&token=" & base_api.token, "POST")("data").ToString
    End Function

    <Fact>
    Public Sub WrongPasswordIsRefusedAtLogin()
        ' The expected OK answer is set up before the form opens, so the message the login shows
        ' on refusal ends up in texts, which the assertion checks.
        Dim texts = TestEnv.Answer(MsgBoxResult.Ok)
        Using f As New form_login
            f.Show()
            Find(f, "tbusername").Text = "admin"
            Find(f, "tbpassword").Text = "salah"
            ' The click is made while the form is shown. The Using block then disposes the form
            ' whether the login succeeds or not.
            Find(f, "btnlogin").PerformClick()
        End Using
        Assert.Contains("Username atau password salah", texts)
    End Sub

    ' Customer › Tambah (form_customer as form_beranda opens it).
    <Fact>
    Public Sub CustomerAddedWithDepositIsListed()
        Dim kota = NewKota(), nama = Uniq("Cust")
        Dim texts = TestEnv.Answer(MsgBoxResult.Ok)
        ' The handler is registered before ShowDialog so that it fills the form once it opens.
        ' Clicking Button2 must close it with OK, which the next line asserts.
        TestEnv.OnDialog(Of form_customer)(Sub(f)
                                               Find(f, "tbnamacustomer").Text = nama
                                               Find(f, "tbsaldo").Text = "50000"
                                               Find(f, "searchkota").EditValue = kota
                                               Find(f, "tbalamat").Text = "Jl. Mawar 1"
                                               Find(f, "tbnotelpon").Text = "08123"
                                               Find(f, "Button2").PerformClick()
                                           End Sub)
        Assert.Equal(DialogResult.OK, New form_customer().ShowDialog())
        ' Uniq makes the name unique, so this filter finds the new customer's row. Indexing (0)
        ' throws if the customer was not saved.
        Dim id = base_api.dataMaster("customer/list").Select("nama_customer = '" & nama & "'")(0)("id_customer").ToString
        ' FormBayar reads the deposit by column index 6 of the single-customer list.
        Assert.Equal("50000", base_api.dataMaster("customer/list?id_customer=" & id).Rows(0)(6).ToString)
        Assert.Contains("Input data berhasil!", texts)
    End Sub

    ' Supplier › Tambah (form_tambah_supplier as form_beranda opens it).
    <Fact>
    Public Sub SupplierAddedIsListed()
        ' kosong keeps the ErrorText that the limit field shows after the first save attempt with
        ' the field left empty.
        Dim kota = NewKota(), nama = Uniq("Sup"), kosong = ""
        Dim texts = TestEnv.Answer(MsgBoxResult.Ok)
        TestEnv.OnDialog(Of form_tambah_supplier)(Sub(f)
                                                      Find(f, "tbnamasupplier").Text = nama
                                                      Find(f, "tblimitjatuhtempo").Text = ""
                                                      ' This first click, with an empty limit, must be
                                                      ' refused. The field's error text is read right
                                                      ' after it, before the valid values are filled in
                                                      ' and the second click saves.
                                                      Find(f, "Button2").PerformClick()
                                                      kosong = Find(f, "tblimitjatuhtempo").ErrorText
                                                      Find(f, "tblimitjatuhtempo").Text = "30"
                                                      Find(f, "searchkota").EditValue = kota
                                                      Find(f, "tbalamat").Text = "Jl. C"
                                                      Find(f, "tbnomortelpon").Text = "0341"
                                                      Find(f, "Button2").PerformClick()
                                                  End Sub)
        Assert.Equal(DialogResult.OK, New form_tambah_supplier().ShowDialog())
        ' Assert.Single requires exactly one supplier with this name, so the refused first click
        ' must not have stored a row as well.
        Dim row = Assert.Single(base_api.dataMaster("supplier/list").Select("nama_supplier = '" & nama & "'"))
        Assert.Equal("Saldo wajib diisi", kosong)
        Assert.Equal("30", row("limit_jatuh_tempo").ToString)
        Assert.Contains("Input data berhasil!", texts)
    End Sub
End Class
