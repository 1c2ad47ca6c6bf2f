Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

' The master-data dialogs as the ribbon and form_akun open them (New, ShowDialog): a row typed
' into a grid's new-item row is stored by the stand-in and listed when the dialog opens again.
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

    ' form_akun › Tambah: the employee is picked in form_list_pegawai, form_tambah_akun saves the account.
    <Fact>
    Public Sub AccountAddedForChosenEmployeeIsListed()
        Dim nama = Uniq("Peg"), user = Uniq("u"), users As New List(Of String)
        Dim texts = TestEnv.Answer(MsgBoxResult.Ok)
        AddRow(Of form_pegawai)("GridControl1", "nama_pegawai", nama, "jabatan", "KASIR")
        TestEnv.OnDialog(Of form_list_pegawai)(Sub(f)
                                                   Dim v = View(f, "GridControl1")
                                                   v.FocusedRowHandle = Enumerable.Range(0, v.RowCount).First(Function(i) v.GetRowCellValue(i, "nama_pegawai").ToString = nama)
                                                   f.DialogResult = DialogResult.OK
                                               End Sub)
        TestEnv.OnDialog(Of form_tambah_akun)(Sub(f)
                                                  f.Controls.Find("tbusername", True)(0).Text = user
                                                  f.Controls.Find("tbpassword", True)(0).Text = "rahasia"
                                                  CType(f.Controls.Find("Button2", True)(0), Button).PerformClick()
                                              End Sub)
        TestEnv.OnDialog(Of form_akun)(Sub(f)
                                           CType(f.Controls.Find("Button1", True)(0), Button).PerformClick()
                                           Dim v = View(f, "GridControl1")
                                           users.AddRange(Enumerable.Range(0, v.RowCount).Select(Function(i) v.GetRowCellValue(i, "username").ToString))
                                           f.Close()
                                       End Sub)
        Using f As New form_akun
            f.ShowDialog()
        End Using
        Assert.Contains(user, users)
        Assert.True(CBool(base_api.baseUrlCRUD("akun/login", "username=" & user & "&password=rahasia", "POST")("sukses")))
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
