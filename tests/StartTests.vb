Imports System.Reflection

' Start-up: sign-in through form_login, closing the main window, and the ribbon opening each tab page.
Public Class StartTests
    ''' <summary>
    ''' Covers instance, static, public and non-public members, so generated WithEvents properties
    ''' and the static Forms property are both found.
    ''' </summary>
    Private Const Any As BindingFlags = BindingFlags.Instance Or BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic

    Private Shared Function Find(f As Form, name As String) As Object
        Return f.Controls.Find(name, True)(0)
    End Function

    ''' <summary>
    ''' Reads a property by name; a control name that is not a property ends the test with a null
    ''' reference.
    ''' </summary>
    Private Shared Function Member(o As Object, name As String) As Object
        Return o.GetType().GetProperty(name, Any).GetValue(o)
    End Function

    ' The login form the program starts with and form_beranda returns to: its default instance.
    Private Shared Function Login() As form_login
        ' Reads the default form_login instance through My.MyProject.Forms by reflection, so the
        ' test works on the same login window that form_beranda shows again after closing.
        Return Member(GetType(form_login).Assembly.GetType("Penjualanretail_lorvetor.My.MyProject").GetProperty("Forms", Any).GetValue(Nothing), "form_login")
    End Function

    Private Shared Function SignIn(user As String, password As String) As form_beranda
        Dim f = Login()
        f.Show()
        Find(f, "tbusername").Text = user
        Find(f, "tbpassword").Text = password
        Find(f, "btnlogin").PerformClick()
        ' Takes the last visible main window; it is Nothing when the login was refused, and hidden
        ' windows left from earlier tests are skipped.
        Return Application.OpenForms.OfType(Of form_beranda)().LastOrDefault(Function(b) b.Visible)
    End Function

    <Fact>
    Public Sub RightAccountReachesMainWindow()
        ' A Yes answer accepts the exit question asked when the main window is closed at the end.
        Dim texts = TestEnv.Answer(MsgBoxResult.Yes)
        Dim b = SignIn("admin", "admin")
        Assert.NotNull(b)
        Assert.False(Login().Visible)
        ' The status bar caption is built from the signed-in name and job title as "name
        ' (jabatan)".
        Assert.Equal(base_api.nama & " (" & base_api.jabatan & ")", Member(b, "barnamauser").Caption)
        Assert.NotEqual("", base_api.id_user)
        b.Close()
        ' The exit question is the only message allowed during sign-in and closing.
        Assert.Empty(texts.Where(Function(t) t <> "Apakah anda yakin ini keluar dari aplikasi?"))
    End Sub

    <Fact>
    Public Sub EmptyPasswordIsRefused()
        Dim texts = TestEnv.Answer(MsgBoxResult.Ok)
        SignIn("admin", "")
        Assert.True(Login().Visible)
        Assert.Contains("Username dan password harus diisi", texts)
    End Sub

    <Fact>
    Public Sub ClosingMainWindowAsksThenReturnsToEmptiedLogin()
        ' A No answer to the exit question must keep the main window open.
        TestEnv.Answer(MsgBoxResult.No)
        Dim b = SignIn("admin", "admin")
        b.Close()
        Assert.True(b.Visible)
        TestEnv.Answer(MsgBoxResult.Yes)
        b.Close()
        Assert.False(b.Visible)
        Assert.True(Login().Visible)
        ' Concatenating both fields checks in one step that username and password were both
        ' cleared.
        Assert.Equal("", Find(Login(), "tbusername").Text & Find(Login(), "tbpassword").Text)
    End Sub

    ' A list empties its own grid as it loads: the lists shown before it keep their rows.
    <Fact>
    Public Sub EachListLoadsIntoItsOwnGrid()
        TestEnv.SignIn()
        Dim texts = TestEnv.Answer(MsgBoxResult.Ok)
        Using b As New form_beranda
            b.Show()
            ' Lists are opened in this order so the grids loaded first are checked after the later
            ' lists have loaded.
            For Each item In {"BarButtonItem3", "btnbarangkeluar", "BarButtonItem18", "BarButtonItem4", "btnbarangmasuk", "BarButtonItem2", "BarButtonItem16"}
                Member(b, item).PerformClick()
            Next
            Assert.All({"GridControl1", "GridControl3", "GridControl7"}, Sub(g) Assert.NotNull(Member(b, g).DataSource))
        End Using
        Assert.Empty(texts)
    End Sub

    <Theory>
    <InlineData("btnbarang", "tabProduk")>
    <InlineData("btnsales", "tabPromo")>
    <InlineData("BarButtonItem3", "tabSupplier")>
    <InlineData("BarButtonItem4", "tabCustomer")>
    <InlineData("btnbarangmasuk", "tabPoPembelian")>
    <InlineData("btnbarangkeluar", "tabPembelian")>
    <InlineData("btnreturbarang", "tabreturpembelian")>
    <InlineData("BarButtonItem2", "tabhutang")>
    <InlineData("BarButtonItem13", "tabPembayaran")>
    <InlineData("BarButtonItem14", "tabPencarianProdukdiEtalase")>
    <InlineData("v", "tabpencarianprodukdidisplay")>
    <InlineData("BarButtonItem16", "tabStokOpname")>
    <InlineData("BarButtonItem15", "Tabpenjualan")>
    <InlineData("BarButtonItem17", "Tabreturpenjualan")>
    <InlineData("BarButtonItem18", "tabPembayaranPiutang")>
    Public Sub RibbonItemShowsItsPage(item As String, page As String)
        TestEnv.SignIn()
        Dim texts = TestEnv.Answer(MsgBoxResult.Ok)
        Using b As New form_beranda
            b.Show()
            ' Each page starts hidden; the ribbon item must show it, select it in the tab control
            ' and load content into its first control.
            Dim p = Member(b, page)
            Assert.False(p.PageVisible)
            Member(b, item).PerformClick()
            Assert.True(p.PageVisible)
            Assert.Same(p, Member(b, "XtraTabControl1").SelectedTabPage)
            Assert.NotEmpty(p.Controls(0).Controls)
        End Using
        ' Opening any page must show no message box.
        Assert.Empty(texts)
    End Sub
End Class
