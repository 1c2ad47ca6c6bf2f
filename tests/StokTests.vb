Imports System.Reflection
Imports Newtonsoft.Json.Linq

' Products, stock places and stock moves, through the screens' own handlers against the stand-in.
Public Class StokTests
    ''' <summary>
    ''' Instance members only, public or not, as needed for the forms' WithEvents properties and
    ''' protected handlers.
    ''' </summary>
    Private Const Any As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic
    Private Shared ReadOnly Acak As New Random
    ''' <summary>
    ''' Master data ids shared by every test in the class; they are created once and kept for later
    ''' tests in the same run.
    ''' </summary>
    Private Shared pcs, pak, kategori, etalase, etalase2, display, outlet2 As String

    Private Shared Function Uniq(prefix As String) As String
        Return prefix & Guid.NewGuid.ToString("N").Substring(0, 8)
    End Function

    Private Shared Function Post(path As String, pdata As String) As JObject
        TestEnv.SignIn()
        ' Signs in before each request so the token, outlet and user id added to it are current.
        Return base_api.baseUrlCRUD(path, pdata & "&id_outlet=" & base_api.id_outlet & "&id_pegawai=" & base_api.id_user & "&token=" & base_api.token, "POST")
    End Function

    ''' <summary>
    ''' For input endpoints whose data field is the new record's id.
    ''' </summary>
    Private Shared Function Id(path As String, pdata As String) As String
        Return Post(path, pdata)("data").ToString
    End Function

    ' A control or component of a form (WithEvents members are properties).
    Private Shared Function M(o As Object, name As String) As Object
        ' GetProperty gives Nothing for an unknown name, so a misspelt control ends the test with
        ' a null reference.
        Return o.GetType().GetProperty(name, Any).GetValue(o)
    End Function

    Private Shared Function Find(f As Form, name As String) As Object
        Return f.Controls.Find(name, True)(0)
    End Function

    ' Focuses the first row of product p in a grid view and double-clicks its grid.
    Private Shared Sub DoubleClickRow(view As Object, p As String)
        ' Focuses the first row whose id_produk matches; when none matches, the focus stays where
        ' it was and the double-click still fires.
        For i = 0 To view.RowCount - 1
            If Convert.ToString(view.GetRowCellValue(i, "id_produk")) = p Then view.FocusedRowHandle = i : Exit For
        Next
        ' OnDoubleClick is protected, so it is called by reflection on the grid control to run the
        ' form's own DoubleClick handler.
        GetType(Control).GetMethod("OnDoubleClick", Any).Invoke(view.GridControl, {EventArgs.Empty})
    End Sub

    ' A new product with a unit of 1 and a pack of 12 and 10 packs of opening stock (gudang penerimaan, no expiry).
    Private Shared Function NewProduk() As String
        ' The units, category, warehouse with two racks, display and second outlet are created on
        ' the first call only.
        If pcs Is Nothing Then
            pcs = Id("produk/satuan/input", "nama=" & Uniq("PCS") & "&qty=1&is_paten=1")
            pak = Id("produk/satuan/input", "nama=" & Uniq("PAK") & "&qty=12&is_paten=1")
            kategori = Id("kategori/input", "nama=" & Uniq("Kat"))
            Dim gudang = Id("gudang/input", "nama=" & Uniq("Gudang"))
            etalase = Id("gudang/input_etalase", "nama=" & Uniq("Rak") & "&id_gudang=" & gudang)
            etalase2 = Id("gudang/input_etalase", "nama=" & Uniq("Rak") & "&id_gudang=" & gudang)
            display = Id("gudang/input_display", "nama=" & Uniq("Display"))
            outlet2 = Id("outlet/input", "nama=" & Uniq("Outlet"))
        End If
        ' Two price tiers: a piece at 1500 and a pack of 12 at 15000; the opening stock is 10
        ' packs, so the store holds 10 × 12 = 120 pieces.
        Return Post("produk/input", "nama=" & Uniq("Gula") & "&is_available=1&id_kategori=" & kategori & "&harga_pokok_produksi=1000&jenis_produk=PRODUK&barcode=" & Barcode() &
                    "&stok_awal_id_satuan=" & pak & "&stok_awal_qty=10&harga_jual_grosir=[{""id_satuan"":""" & pcs & """,""qty"":""1"",""harga_jual"":""1500"",""minimum_stok"":""0""}," &
                    "{""id_satuan"":""" & pak & """,""qty"":""12"",""harga_jual"":""15000"",""minimum_stok"":""0""}]")("data")("id_produk").ToString
    End Function

    Private Shared Function Barcode() As String
        ' A 13-digit barcode: "8" followed by two six-digit random numbers.
        Return "8" & Acak.Next(100000, 999999).ToString & Acak.Next(100000, 999999).ToString
    End Function

    ' Sum of qty over the rows of a stock list (of the session outlet unless pdata names another).
    Private Shared Function Stok(path As String, pdata As String, Optional kolom As String = "", Optional nilai As String = "") As Decimal
        ' Stock lists are read with GET; pdata comes after the session's id_outlet, so a caller
        ' can name another outlet.
        Dim o = base_api.baseUrlCRUD(path, "id_outlet=" & base_api.id_outlet & "&" & pdata & "&token=" & base_api.token, "GET")
        ' An empty kolom sums every row; otherwise only rows whose column text equals nilai count.
        ' Invariant parsing reads the qty text the same way on any machine culture, and an empty
        ' list sums to 0.
        Return o("data").Where(Function(r) kolom = "" OrElse r(kolom).ToString = nilai).Sum(Function(r) Decimal.Parse(r("qty").ToString, Globalization.CultureInfo.InvariantCulture))
    End Function

    Private Shared Function Penerimaan(p As String, Optional kolom As String = "", Optional nilai As String = "") As Decimal
        ' The store list, whose qty counts packs: a new product there shows 10, not 120.
        Return Stok("gudang/list_produk_penyimpanan_sementara", "id_produk=" & p, kolom, nilai)
    End Function

    Private Shared Function DiEtalase(p As String, e As String, Optional kolom As String = "", Optional nilai As String = "") As Decimal
        Return Stok("etalase/list_produk", "id_produk=" & p & "&id_etalase=" & e, kolom, nilai)
    End Function

    Private Shared Function DiDisplay(p As String, Optional kolom As String = "", Optional nilai As String = "") As Decimal
        Return Stok("etalase/list_produk_display", "id_produk=" & p & "&id_display=" & display, kolom, nilai)
    End Function

    ' The next dialog of type T gets tujuan (when given) and qty, saves, and is closed if the save was refused.
    Private Shared Sub Isi(Of T As Form)(tujuan As String, jumlah As String)
        TestEnv.OnDialog(Of T)(Sub(f)
                                   ' An empty tujuan leaves the destination as the dialog set it,
                                   ' as for moves back into the store.
                                   If tujuan <> "" Then Find(f, "searchetalasedisplay").EditValue = tujuan
                                   Find(f, "tbqty").Text = jumlah
                                   Find(f, "Button2").PerformClick()
                                   ' A refused save leaves the dialog open with no result; closing
                                   ' it lets ShowDialog return so the test can check the message.
                                   If f.Visible AndAlso f.DialogResult = DialogResult.None Then f.Close()
                               End Sub)
    End Sub

    Private Shared Sub Pilih(Of T As Form)(radio As String)
        TestEnv.OnDialog(Of T)(Sub(f)
                                   ' An empty radio name clicks save with no option checked, which
                                   ' the chooser test expects to be refused.
                                   If radio <> "" Then CType(Find(f, radio), RadioButton).Checked = True
                                   Find(f, "Button2").PerformClick()
                                   If f.Visible AndAlso f.DialogResult = DialogResult.None Then f.Close()
                               End Sub)
    End Sub

    Private Shared Function Beranda() As form_beranda
        ' The caller owns the window and disposes it in a Using block.
        TestEnv.SignIn()
        Dim b As New form_beranda
        b.Show()
        Return b
    End Function

    <Fact>
    Public Sub ProdukAddedThroughFormIsListedWithOpeningStock()
        NewProduk()
        ' The first save, made before any price row exists, must be refused with the missing-unit
        ' message; the second save, after one price row is added, must succeed.
        Dim nama = Uniq("Kopi"), texts = TestEnv.Answer(MsgBoxResult.Ok)
        TestEnv.OnDialog(Of form_produk)(Sub(f)
                                             Find(f, "tbnamaproduk").Text = nama
                                             Find(f, "tbbarcode").Text = Barcode()
                                             Find(f, "searchkategori").EditValue = kategori
                                             Find(f, "tbhargapokok").Text = "1000"
                                             Find(f, "Button2").PerformClick()
                                             Dim v = M(f, "GridView1")
                                             v.AddNewRow()
                                             ' Values are written to the new-item row and
                                             ' committed by UpdateCurrentRow before the second
                                             ' save.
                                             v.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, "id_satuan", pcs)
                                             v.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, "harga_jual", 1500D)
                                             v.UpdateCurrentRow()
                                             ' 5 pieces of opening stock in the piece unit, so the
                                             ' store shows 5.
                                             Find(f, "searchstokawalsatuan").EditValue = pcs
                                             Find(f, "tbqtystokawal").Text = "5"
                                             Find(f, "Button2").PerformClick()
                                         End Sub)
        Using b = Beranda()
            M(b, "btnbarang").PerformClick()
            ' The name is unique, so the search must return exactly one row.
            M(b, "Button18").PerformClick()
            M(b, "TextBox1").Text = nama
            M(b, "Button26").PerformClick()
            Dim v = M(b, "GridView36")
            Assert.Equal(1, v.RowCount)
            Assert.Equal(5D, CDec(v.GetRowCellValue(0, "stok_awal_qty")))
            Assert.Equal(5D, Penerimaan(v.GetRowCellValue(0, "id_produk").ToString))
        End Using
        Assert.Equal({"Data satuan belum diinput / kosong", "Input data berhasil!"}, texts)
    End Sub

    <Fact>
    Public Sub ProdukEditedFromListKeepsStock()
        Dim p = NewProduk(), nama = Uniq("Teh")
        TestEnv.Answer(MsgBoxResult.Ok)
        TestEnv.OnDialog(Of form_detail_produk)(Sub(f)
                                                    Find(f, "Button3").PerformClick()
                                                    Find(f, "tbnamaproduk").Text = nama
                                                    Find(f, "Button2").PerformClick()
                                                End Sub)
        Using b = Beranda()
            M(b, "btnbarang").PerformClick()
            M(b, "TextBox1").Text = base_api.dataDetailProduk(p).nama_produk
            M(b, "Button26").PerformClick()
            ' The double-click opens the detail dialog whose handler renames the product.
            DoubleClickRow(M(b, "GridView36"), p)
        End Using
        Dim d = base_api.dataDetailProduk(p)
        Assert.Equal(nama, d.nama_produk)
        ' Renaming must keep both price tiers and the 10 packs in the store.
        Assert.Equal(2, d.harga_grosir.Count)
        Assert.Equal(10D, Penerimaan(p))
    End Sub

    <Fact>
    Public Sub ProdukDeletedWithCtrlDelete()
        Dim p = NewProduk(), nama = base_api.dataDetailProduk(p).nama_produk
        Dim texts = TestEnv.Answer(MsgBoxResult.Yes)
        Using b = Beranda()
            M(b, "btnbarang").PerformClick()
            M(b, "TextBox1").Text = nama
            M(b, "Button26").PerformClick()
            ' The grid's KeyDown handler is called directly with Ctrl+Delete; the queued Yes
            ' answer confirms the deletion.
            b.GetType().GetMethod("GridView36_KeyDown", Any).Invoke(b, {M(b, "GridView36"), New KeyEventArgs(Keys.Control Or Keys.Delete)})
            Assert.Equal(0, M(b, "GridView36").RowCount)
        End Using
        Assert.Contains("Hapus data berhasil!", texts)
        Assert.Empty(base_api.dataMasterProduk().Select("id_produk = '" & p & "'"))
    End Sub

    <Fact>
    Public Sub AturExpiredGivesPartOfTheStoreAnExpiryDate()
        Dim p = NewProduk()
        TestEnv.Answer(MsgBoxResult.Ok)
        Using f As New form_atur_expired
            f.Show()
            Dim v = M(f, "GridView1")
            DoubleClickRow(v, p)
            ' Editing the focused row gives 4 of its 10 packs an expiry date, splitting the stock:
            ' 10 − 4 = 6 packs stay without a date, and 4 carry the given one.
            v.SetRowCellValue(v.FocusedRowHandle, "qty", 4D)
            v.SetRowCellValue(v.FocusedRowHandle, "expiry_date", New Date(2030, 1, 31))
            v.UpdateCurrentRow()
        End Using
        Assert.Equal(6D, Penerimaan(p, "expiry_date", ""))
        Assert.Equal(4D, Penerimaan(p, "expiry_date", "2030-01-31"))
    End Sub

    <Fact>
    Public Sub GudangPenerimaanListsTheStoreInPieces()
        Dim p = NewProduk(), qty As Object = Nothing
        TestEnv.Answer(MsgBoxResult.Ok)
        TestEnv.OnDialog(Of form_produk_gudang_penerimaan)(Sub(f)
                                                                ' The grid's qty for the product is read while the
                                                                ' dialog is open, then the dialog is closed.
                                                                qty = CType(M(f, "GridControl1").DataSource, DataTable).Select("id_produk = '" & p & "'").Single()("qty")
                                                                f.Close()
                                                            End Sub)
        Using b = Beranda()
            M(b, "BarButtonItem12").PerformClick()
        End Using
        ' 10 packs of 12 are listed as 10 × 12 = 120 pieces.
        Assert.Equal(120D, CDec(qty))
    End Sub

    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub ProdukFromGudangPenerimaanToDisplayOrEtalase(keDisplay As Boolean)
        Dim p = NewProduk(), texts = TestEnv.Answer(MsgBoxResult.Ok)
        TestEnv.OnDialog(Of form_produk_ke_display)(Sub(f)
                                                         Find(f, "SearchLookUpEdit1").EditValue = p
                                                         Find(f, "SearchLookUpEdit2").EditValue = pak
                                                         ' 3 packs go either to the shared display or to the
                                                         ' first rack.
                                                         Find(f, "searchetalasedisplay").EditValue = If(keDisplay, display, etalase)
                                                         Find(f, "tbqty").Text = "3"
                                                         Find(f, "Button2").PerformClick()
                                                     End Sub)
        Using b = Beranda()
            ' The ribbon item opens the matching page, and that page's button opens the move
            ' dialog.
            M(b, If(keDisplay, "v", "BarButtonItem14")).PerformClick()
            M(b, If(keDisplay, "Button14", "Button20")).PerformClick()
        End Using
        ' Moving 3 of the 10 packs leaves 10 − 3 = 7 in the store and 3 at the destination.
        Assert.Equal(7D, Penerimaan(p))
        Assert.Equal(3D, If(keDisplay, DiDisplay(p), DiEtalase(p, etalase)))
        Assert.Equal({"Input data berhasil!"}, texts)
    End Sub

    ' Each choice of the two choosers on a double-clicked row of the Pencarian Produk tabs: 4 packs at the source, 1 moved.
    <Theory>
    <InlineData("display", "rbetalase")>
    <InlineData("display", "rbgudangpenerimaan")>
    <InlineData("etalase", "rbdisplay")>
    <InlineData("etalase", "rbgudangpenerimaan")>
    <InlineData("etalase", "rbetalase")>
    Public Sub MoveChosenOnAStockRow(dari As String, pilihan As String)
        Dim p = NewProduk()
        ' The path picks the source kind; both ids are sent, and 4 packs with an expiry are placed
        ' there, leaving 10 − 4 = 6 in the store.
        Post("etalase/produk_ke_" & dari, "id_produk=" & p & "&id_satuan=" & pak & "&id_display=" & display & "&id_etalase=" & etalase & "&expiry_date=2030-06-30&qty=4")
        Dim texts = TestEnv.Answer(MsgBoxResult.Ok)
        If dari = "display" Then Pilih(Of form_pilih_perpindahan_produk_display)(pilihan) Else Pilih(Of form_pilih_perpindahan_produk_etalase)(pilihan)
        Select Case pilihan
            ' Moving back to the store needs no destination.
            Case "rbgudangpenerimaan" : Isi(Of form_produk_display_ke_gudang_penerimaan)("", "1")
            Case "rbetalase" : If dari = "display" Then Isi(Of form_display_ke_etalase)(etalase, "1") Else Isi(Of form_etalase_ke_etalase)(etalase2, "1")
            ' The display choice from a rack is driven through form_display_ke_etalase with the
            ' display as destination.
            Case Else : Isi(Of form_display_ke_etalase)(display, "1")
        End Select
        Using b = Beranda()
            M(b, If(dari = "display", "v", "BarButtonItem14")).PerformClick()
            ' Double-clicking the product's stock row opens the chooser, then the dialog for the
            ' chosen move.
            DoubleClickRow(M(b, If(dari = "display", "GridView31", "GridView33")), p)
        End Using
        Assert.Equal(3D, If(dari = "display", DiDisplay(p), DiEtalase(p, etalase)))
        ' Moving 1 pack leaves 3 at the source; for the store, the 6 packs left there before are
        ' subtracted, so 7 − 6 = 1.
        Dim ke = If(pilihan = "rbgudangpenerimaan", Penerimaan(p) - 6D, If(pilihan = "rbdisplay", DiDisplay(p), DiEtalase(p, If(dari = "display", etalase, etalase2))))
        Assert.Equal(1D, ke)
        Assert.Equal({"Input data berhasil!"}, texts)
    End Sub

    <Fact>
    Public Sub MoveOfMoreThanTheEtalaseHoldsIsRefused()
        Dim p = NewProduk()
        ' The first rack holds 4 packs, so asking to move 5 must be refused.
        Post("etalase/produk_ke_etalase", "id_produk=" & p & "&id_satuan=" & pak & "&id_etalase=" & etalase & "&expiry_date=2030-06-30&qty=4")
        Dim texts = TestEnv.Answer(MsgBoxResult.Ok)
        Pilih(Of form_pilih_perpindahan_produk_etalase)("rbetalase")
        Isi(Of form_etalase_ke_etalase)(etalase2, "5")
        Using b = Beranda()
            M(b, "BarButtonItem14").PerformClick()
            DoubleClickRow(M(b, "GridView33"), p)
        End Using
        Assert.Equal(4D, DiEtalase(p, etalase))
        ' After the refusal the first rack still holds 4 packs and the second holds none.
        Assert.Equal(0D, DiEtalase(p, etalase2))
        Assert.Contains(texts, Function(t) t.Contains("tidak mencukupi"))
    End Sub

    <Fact>
    Public Sub ChooserWithoutChoiceIsRefusedAndMovesNothing()
        Dim p = NewProduk()
        Post("etalase/produk_ke_display", "id_produk=" & p & "&id_satuan=" & pak & "&id_display=" & display & "&expiry_date=2030-06-30&qty=4")
        Dim texts = TestEnv.Answer(MsgBoxResult.Ok)
        ' Saving with no option checked must show the not-chosen message and open no move dialog.
        Pilih(Of form_pilih_perpindahan_produk_display)("")
        Using b = Beranda()
            M(b, "v").PerformClick()
            DoubleClickRow(M(b, "GridView31"), p)
        End Using
        Assert.Equal({"Pilihan belum dipilih"}, texts)
        ' Nothing moved, so the display still holds the 4 packs.
        Assert.Equal(4D, DiDisplay(p))
    End Sub

    <Fact>
    Public Sub KonversiSatuanTurnsAPackIntoPieces()
        Dim p = NewProduk()
        Post("etalase/produk_ke_etalase", "id_produk=" & p & "&id_satuan=" & pak & "&id_etalase=" & etalase & "&expiry_date=2030-06-30&qty=2")
        Dim texts = TestEnv.Answer(MsgBoxResult.Ok)
        ' The double-click in the rack list picks the source row for the conversion dialog.
        TestEnv.OnDialog(Of form_list_produk_etalase)(Sub(f) DoubleClickRow(M(f, "GridView33"), p))
        TestEnv.OnDialog(Of form_konversi_satuan)(Sub(f)
                                                      Find(f, "SearchLookUpEdit1").EditValue = p
                                                      Find(f, "Button3").PerformClick()
                                                      ' Of the 2 packs on the rack, 1 pack is converted
                                                      ' into 12 pieces: the rack keeps 2 − 1 = 1 pack and
                                                      ' gains 12 pieces.
                                                      M(f, "GridView2").SetRowCellValue(0, "qty", 1D)
                                                      Dim v = M(f, "GridView3")
                                                      v.AddNewRow()
                                                      v.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, "id_satuan", pcs)
                                                      v.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, "qty", 12D)
                                                      v.UpdateCurrentRow()
                                                      Find(f, "Button2").PerformClick()
                                                  End Sub)
        Using b = Beranda()
            M(b, "btnbarang").PerformClick()
            ' The button on the product page opens the rack list, whose handler leads into the
            ' conversion.
            M(b, "Button25").PerformClick()
        End Using
        Assert.Equal(1D, DiEtalase(p, etalase, "id_satuan", pak))
        Assert.Equal(12D, DiEtalase(p, etalase, "id_satuan", pcs))
        Assert.Equal({"Input data berhasil!"}, texts)
    End Sub

    <Fact>
    Public Sub KonversiProduksiUsesTheSourceRowAndMaterials()
        Dim akhir = NewProduk(), awal = NewProduk(), bahan = NewProduk()
        ' The source product is given 2 packs on the display, which the conversion uses up.
        Post("etalase/produk_ke_display", "id_produk=" & akhir & "&id_satuan=" & pak & "&id_display=" & display & "&expiry_date=2030-06-30&qty=2")
        Dim texts = TestEnv.Answer(MsgBoxResult.Ok)
        TestEnv.OnDialog(Of form_pilih_produk_etalase_display)(Sub(f) DoubleClickRow(M(f, "GridView31"), akhir))
        TestEnv.OnDialog(Of form_konversi_produksi)(Sub(f)
                                                        Find(f, "SearchLookUpEdit1").EditValue = awal
                                                        Find(f, "SearchLookUpEdit2").EditValue = pcs
                                                        ' Produces 5 pieces of the result product and uses
                                                        ' 24 pieces of the material.
                                                        Find(f, "tbqtyawal").Text = "5"
                                                        Find(f, "Button3").PerformClick()
                                                        Dim v = M(f, "GridView3")
                                                        v.AddNewRow()
                                                        v.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, "id_produk_produksi", bahan)
                                                        v.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, "qty", 24D)
                                                        v.UpdateCurrentRow()
                                                        Find(f, "Button2").PerformClick()
                                                    End Sub)
        Using b = Beranda()
            M(b, "btnbarang").PerformClick()
            M(b, "Button27").PerformClick()
        End Using
        Assert.Equal(0D, DiDisplay(akhir))
        Assert.Equal(5D, DiDisplay(awal, "id_satuan", pcs))
        ' The material's store drops from 10 packs by 24 / 12 = 2 packs, leaving 8.
        Assert.Equal(8D, Penerimaan(bahan))
        Assert.Equal({"Input data berhasil!"}, texts)
    End Sub

    <Fact>
    Public Sub StokOpnameSetsTheCountedStockAndIsListed()
        Dim p = NewProduk()
        Post("etalase/produk_ke_etalase", "id_produk=" & p & "&id_satuan=" & pak & "&id_etalase=" & etalase & "&expiry_date=2030-06-30&qty=4")
        TestEnv.Answer(MsgBoxResult.Ok)
        ' The double-click on the rack grid picks the counted row for the stock-opname dialog.
        TestEnv.OnDialog(Of form_pilih_produk_etalase_display)(Sub(f) DoubleClickRow(M(f, "GridView33"), p))
        TestEnv.OnDialog(Of form_stok_opname)(Sub(f)
                                                  ' A counted 3 against 4 packs on the rack, with the
                                                  ' loss option, sets the rack to 3 and lists a
                                                  ' difference of 4 − 3 = 1.
                                                  Find(f, "tbsisastok").Text = "3"
                                                  CType(Find(f, "rbhilang"), RadioButton).Checked = True
                                                  Find(f, "Button2").PerformClick()
                                              End Sub)
        Using b = Beranda()
            M(b, "BarButtonItem16").PerformClick()
            M(b, "Button30").PerformClick()
            ' The listing is filtered by the same loss option before the search.
            CType(M(b, "rbhilang"), RadioButton).Checked = True
            M(b, "Button31").PerformClick()
            Dim row = CType(M(b, "GridControl12").DataSource, DataTable).Select("id_produk = '" & p & "'").Single
            Assert.Equal("1", row("selisih").ToString)
        End Using
        Assert.Equal(3D, DiEtalase(p, etalase))
    End Sub

    <Fact>
    Public Sub TransferMovesEtalaseStockIntoTheOtherOutletsStore()
        Dim p = NewProduk()
        Post("etalase/produk_ke_etalase", "id_produk=" & p & "&id_satuan=" & pak & "&id_etalase=" & etalase & "&expiry_date=2030-06-30&qty=4")
        Dim texts = TestEnv.Answer(MsgBoxResult.Ok)
        TestEnv.OnDialog(Of form_list_produk_etalase)(Sub(f) DoubleClickRow(M(f, "GridView33"), p))
        TestEnv.OnDialog(Of form_transfer_produk)(Sub(f)
                                                      ' From the session outlet to the second outlet; the
                                                      ' loaded row's qty is set to 3 of the 4 packs on the
                                                      ' rack.
                                                      Find(f, "SearchLookUpEdit1").EditValue = base_api.id_outlet
                                                      Find(f, "SearchLookUpEdit2").EditValue = outlet2
                                                      Find(f, "Button3").PerformClick()
                                                      M(f, "GridView2").SetRowCellValue(0, "qty", 3D)
                                                      Find(f, "Button2").PerformClick()
                                                  End Sub)
        Using b = Beranda()
            ' The ribbon item's click handler is called directly with no sender or arguments.
            b.GetType().GetMethod("btntransferproduk_ItemClick", Any).Invoke(b, {Nothing, Nothing})
        End Using
        Assert.Equal(1D, DiEtalase(p, etalase))
        ' The rack keeps 4 − 3 = 1 pack; the second outlet's store gets 3 with the same expiry,
        ' counted by naming that outlet in the list request.
        Assert.Equal(3D, Stok("gudang/list_produk_penyimpanan_sementara", "id_produk=" & p & "&id_outlet=" & outlet2, "expiry_date", "2030-06-30"))
        Assert.Equal({"Input data berhasil!"}, texts)
    End Sub
End Class
