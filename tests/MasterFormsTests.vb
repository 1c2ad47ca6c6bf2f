Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

' The master-data dialogs as the ribbon and form_akun open them (New, ShowDialog): a row typed
' into a grid's new-item row is stored by the stand-in and listed when the dialog opens again;
' form_akun's rows are also edited and deleted in its grid.
Public Class MasterFormsTests
    Private Shared Function Uniq(prefix As String) As String
        Return prefix & Guid.NewGuid.ToString("N").Substring(0, 8)
    End Function

    Private Shared Function View(f As Form, grid As String) As GridView
        Return CType(CType(f.Controls.Find(grid, True)(0), GridControl).MainView, GridView)
    End Function

    ' Fills the new-item row of grid with cells (field, value, …) and commits it; True when accepted.
    Private Shared Function AddRow(Of T As {Form, New})(grid As String, ParamArray cells As String()) As Boolean
        Dim ok As Boolean
        TestEnv.SignIn()
        TestEnv.OnDialog(Of T)(Sub(f)
                                   Dim v = View(f, grid)
                                   v.AddNewRow()
                                   For i = 0 To cells.Length - 1 Step 2
                                       v.SetRowCellValue(GridControl.NewItemRowHandle, cells(i), cells(i + 1))
                                   Next
                                   ok = v.UpdateCurrentRow()
                                   f.Close()
                               End Sub)
        Using f As New T
            f.ShowDialog()
        End Using
        Return ok
    End Function

    ' The values of field in the rows that grid lists when T opens.
    Private Shared Function Listed(Of T As {Form, New})(grid As String, field As String) As List(Of String)
        Dim values As New List(Of String)
        TestEnv.OnDialog(Of T)(Sub(f)
                                   Dim v = View(f, grid)
                                   values.AddRange(Enumerable.Range(0, v.RowCount).Select(Function(i) Convert.ToString(v.GetRowCellValue(i, field))))
                                   f.Close()
                               End Sub)
        Using f As New T
            f.ShowDialog()
        End Using
        Return values
    End Function

    Private Shared Sub AddedIsListed(Of T As {Form, New})(grid As String, field As String, nama As String, ParamArray more As String())
        Dim texts = TestEnv.Answer(MsgBoxResult.Ok)
        Assert.True(AddRow(Of T)(grid, {field, nama}.Concat(more).ToArray()))
        Assert.Contains("Input data berhasil!", texts)
        Assert.Contains(nama, Listed(Of T)(grid, field))
    End Sub

    <Fact>
    Public Sub KotaAddedIsListed()
        AddedIsListed(Of form_kota)("GridControl1", "nama", Uniq("Kota"), "provinsi", "Bali")
    End Sub

    <Fact>
    Public Sub KategoriAddedIsListed()
        AddedIsListed(Of form_kategori)("GridControl1", "nama", Uniq("Kat"))
    End Sub

    <Fact>
    Public Sub OutletAddedIsListed()
        AddedIsListed(Of form_outlet)("GridControl1", "nama", Uniq("Out"), "alamat", "Jl. A", "telepon", "0341")
    End Sub

    <Fact>
    Public Sub PegawaiAddedIsListed()
        AddedIsListed(Of form_pegawai)("GridControl1", "nama_pegawai", Uniq("Peg"), "jabatan", "KASIR", "telepon", "08")
    End Sub

    ' A shelf (etalase) is added in a warehouse added through form_gudang; a display beside it.
    <Fact>
    Public Sub GudangEtalaseAndDisplayAddedAreListed()
        Dim gudang = Uniq("Gud")
        AddedIsListed(Of form_gudang)("GridControl1", "nama", gudang, "alamat", "Jl. B", "telepon", "1")
        Dim id = base_api.dataMaster("gudang/list_gudang").Select("nama = '" & gudang & "'")(0)("id").ToString
        AddedIsListed(Of form_etalase)("GridControl1", "nama", Uniq("Rak"), "id_gudang", id)
        AddedIsListed(Of form_etalase)("GridControl2", "nama", Uniq("Dis"))
    End Sub

    ' form_akun as the ribbon opens it: act runs on it and its grid, then it closes.
    Private Shared Sub InAkun(act As Action(Of form_akun, GridView))
        TestEnv.OnDialog(Of form_akun)(Sub(f)
                                           act(f, View(f, "GridControl1"))
                                           f.Close()
                                       End Sub)
        Using f As New form_akun
            f.ShowDialog()
        End Using
    End Sub

    ' form_akun › Tambah for a new employee: the employee is picked in form_list_pegawai,
    ' form_tambah_akun saves the account; returns the usernames form_akun lists then.
    Private Shared Function AddAccount(user As String, Optional password As String = "rahasia") As List(Of String)
        Dim nama = Uniq("Peg"), users As New List(Of String)
        AddRow(Of form_pegawai)("GridControl1", "nama_pegawai", nama, "jabatan", "KASIR")
        TestEnv.OnDialog(Of form_list_pegawai)(Sub(f)
                                                   Dim v = View(f, "GridControl1")
                                                   v.FocusedRowHandle = TestEnv.RowOf(v, "nama_pegawai", nama)
                                                   f.DialogResult = DialogResult.OK
                                               End Sub)
        TestEnv.OnDialog(Of form_tambah_akun)(Sub(f)
                                                  f.Controls.Find("tbusername", True)(0).Text = user
                                                  f.Controls.Find("tbpassword", True)(0).Text = password
                                                  CType(f.Controls.Find("Button2", True)(0), Button).PerformClick()
                                              End Sub)
        InAkun(Sub(f, v)
                   CType(f.Controls.Find("Button1", True)(0), Button).PerformClick()
                   users.AddRange(Enumerable.Range(0, v.RowCount).Select(Function(i) v.GetRowCellValue(i, "username").ToString))
               End Sub)
        Return users
    End Function

    Private Shared Function SignsIn(user As String) As Boolean
        Return CBool(base_api.baseUrlCRUD("akun/login", "username=" & user & "&password=rahasia", "POST")("sukses"))
    End Function

    <Fact>
    Public Sub AccountAddedForChosenEmployeeIsListed()
        Dim user = Uniq("u")
        TestEnv.Answer(MsgBoxResult.Ok)
        Assert.Contains(user, AddAccount(user))
        Assert.True(SignsIn(user))
    End Sub

    ' A password with & in it is kept whole: at form_login its first part alone is refused, the
    ' whole password signs in.
    <Fact>
    Public Sub AccountWithAmpersandInPasswordSignsInAtLogin()
        Dim user = Uniq("u")
        TestEnv.Answer(MsgBoxResult.Yes)
        AddAccount(user, "rah&sia")
        Using login As New form_login
            login.Show()
            login.tbusername.Text = user
            For Each password In {"rah", "rah&sia"}
                login.tbpassword.Text = password
                login.btnlogin.PerformClick()
                Assert.Equal(password = "rah", login.Visible)
            Next
        End Using
        Application.OpenForms.OfType(Of form_beranda)().Last(Function(b) b.Visible).Close()
        base_api.id_user = ""
        TestEnv.SignIn()
    End Sub

    ' form_akun's grid: a username edited in a row signs in with the old password, a blanked one
    ' is stopped by the grid's check and never sent; Ctrl+Delete removes the account.
    <Fact>
    Public Sub AccountEditedInGridThenDeleted()
        Dim user = Uniq("u"), baru = Uniq("u")
        Dim texts = TestEnv.Answer(MsgBoxResult.Yes)
        AddAccount(user)
        InAkun(Sub(f, v)
                   v.FocusedRowHandle = TestEnv.RowOf(v, "username", user)
                   For Each name In {"", baru}
                       v.SetRowCellValue(v.FocusedRowHandle, "username", name)
                       v.UpdateCurrentRow()
                   Next
               End Sub)
        Assert.DoesNotContain("username wajib diisi", texts)
        Assert.True(SignsIn(baru))
        InAkun(Sub(f, v)
                   v.FocusedRowHandle = TestEnv.RowOf(v, "username", baru)
                   f.GetType().GetMethod("GridView1_KeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {v, New KeyEventArgs(Keys.Control Or Keys.Delete)})
               End Sub)
        Assert.Contains("Hapus data berhasil!", texts)
        Assert.DoesNotContain(baru, Listed(Of form_akun)("GridControl1", "username"))
    End Sub

    ' Master Data › Satuan: a fixed unit is listed with its pack size; the same name again is refused.
    <Fact>
    Public Sub SatuanAddedOnceIsListed()
        Dim nama = Uniq("SAT")
        AddedIsListed(Of form_satuan)("GridControl1", "nama", nama, "is_paten", "True", "qty", "12")
        Dim texts = TestEnv.Answer(MsgBoxResult.Ok)
        AddRow(Of form_satuan)("GridControl1", "nama", nama.ToLower)
        Assert.DoesNotContain("Input data berhasil!", texts)
        Dim names = Listed(Of form_satuan)("GridControl1", "nama")
        Assert.Single(names, Function(n) n.Equals(nama, StringComparison.OrdinalIgnoreCase))
        Assert.Equal(12D, CDec(Listed(Of form_satuan)("GridControl1", "qty")(names.IndexOf(nama))))
    End Sub

    ' The dialog refuses the row itself (a message, the row stays in edit); nothing reaches the server.
    <Fact>
    Public Sub EmployeeWithoutJabatanIsRefused()
        Dim texts = TestEnv.Answer(MsgBoxResult.Ok)
        Assert.False(AddRow(Of form_pegawai)("GridControl1", "nama_pegawai", Uniq("Peg")))
        Assert.NotEmpty(texts)
        Assert.DoesNotContain("jabatan wajib diisi", texts)
    End Sub
End Class
