Imports DevExpress.XtraGrid.Columns
''' <summary>
''' Holds shared helpers that forms call to set up DevExpress search lookups, tab pages, culture and
''' error display. Every lookup helper clears the popup columns and rebuilds them, so calling one
''' again on the same editor replaces the earlier setup instead of adding to it.
''' </summary>
Module Module_Function
    ''' <summary>
    ''' PageVisible is set before Show because a hidden page cannot become the selected tab; on a
    ''' page that is already visible this simply selects it again.
    ''' </summary>
    Public Sub TampilTabPages(ByVal tabpage As DevExpress.XtraTab.XtraTabPage)
        tabpage.PageVisible = True
        tabpage.Show()
    End Sub

    Public Sub settingRegionalFormat()
        ' A newly constructed CultureInfo is writable, unlike the cached read-only culture
        ' objects, which is why its NumberFormat can be changed below.
        Dim info As System.Globalization.CultureInfo = New System.Globalization.CultureInfo("id-ID")

        ' Decimal separator
        If info.NumberFormat.NumberDecimalSeparator <> "." Then
            info.NumberFormat.NumberDecimalSeparator = "."
            info.NumberFormat.NumberGroupSeparator = ","

            ' Only the calling thread changes, and only CurrentCulture, so number formatting and
            ' parsing switch while month names and other culture data stay Indonesian. Example:
            ' 1234.5 formatted with "N1" gives "1,234.5" instead of "1.234,5". Threads started
            ' elsewhere keep their own culture.
            System.Threading.Thread.CurrentThread.CurrentCulture = info
        End If
    End Sub

    'untuk menampilan pesan error
    Public Sub viewErrorCatch(ByRef ex As System.Exception)
        ' Passing True makes the StackTrace capture file and line data, which exists only when
        ' debug symbols are deployed with the program; without them the line number shown is 0.
        Dim st As New System.Diagnostics.StackTrace(ex, True)
        ' Frame 0 is the innermost frame of the exception's trace, the method where it was thrown,
        ' so the reported line may lie in a called helper rather than in the code that caught it.
        MessageBox.Show(ex.Message & " Line: " & st.GetFrame(0).GetFileLineNumber.ToString, "Error")
    End Sub

    ''' <summary>
    ''' Binds a SearchLookUpEdit to a table, with "id" as the stored value and "nama" as the shown
    ''' text; the table must contain both columns, or the popup and display text come up empty.
    ''' </summary>
    Public Sub InitLookUpData(ByRef searchlookup As DevExpress.XtraEditors.SearchLookUpEdit, ByVal dc As DataTable)
        ' Clearing first lets the method run again on the same editor; binding EditValue a second
        ' time without this would raise an error.
        searchlookup.DataBindings.Clear()
        ' An empty table gets no binding, so the editor stays unbound but still receives the data
        ' source below.
        If dc.Rows.Count > 0 Then
            ' DataSourceUpdateMode.Never means the user's choices are not written back into the
            ' table; the binding only reads id from the table's current row.
            searchlookup.DataBindings.Add("EditValue", dc, "id", False, DataSourceUpdateMode.Never)
        End If
        searchlookup.Properties.DataSource = dc
        searchlookup.Properties.DisplayMember = "nama"
        searchlookup.Properties.ValueMember = "id"

        ' Old columns are removed so that initialising the same editor more than once does not
        ' duplicate them.
        searchlookup.Properties.PopupView.Columns.Clear()

        Dim cID As GridColumn = searchlookup.Properties.PopupView.Columns.AddField("id")
        cID.VisibleIndex = 0
        ' Visible is set after VisibleIndex, so the column ends up hidden; the value member is
        ' read from the data source, so hiding it does not change which id is returned.
        cID.Visible = False
        cID.Caption = "ID"

        Dim cName As GridColumn = searchlookup.Properties.PopupView.Columns.AddField("nama")
        cName.VisibleIndex = 1
        cName.Caption = "nama"

        searchlookup.Properties.PopupFormWidth = 300
        ' A fresh BindingContext gives the popup grid its own currency manager, so moving through
        ' rows in the popup does not move the position that the editor's own binding on the same
        ' table follows.
        searchlookup.Properties.View.GridControl.BindingContext = New BindingContext()
        searchlookup.Properties.View.GridControl.DataSource = dc
        ' Reset last so the editor opens with no selection, even though the binding above may
        ' already have filled it from the current row.
        searchlookup.EditValue = Nothing
    End Sub

    ''' <summary>
    ''' Follows the same steps as InitLookUpData, but the text comes from "kota" and the popup adds
    ''' a province column, so the table must supply "kota" and "provinsi".
    ''' </summary>
    Public Sub InitLookUpDataKota(ByRef searchlookup As DevExpress.XtraEditors.SearchLookUpEdit, ByVal dc As DataTable)
        searchlookup.DataBindings.Clear()
        If dc.Rows.Count > 0 Then
            searchlookup.DataBindings.Add("EditValue", dc, "id", False, DataSourceUpdateMode.Never)
        End If
        searchlookup.Properties.DataSource = dc
        searchlookup.Properties.DisplayMember = "kota"
        searchlookup.Properties.ValueMember = "id"

        searchlookup.Properties.PopupView.Columns.Clear()

        Dim cID As GridColumn = searchlookup.Properties.PopupView.Columns.AddField("id")
        cID.VisibleIndex = 0
        cID.Visible = False
        cID.Caption = "ID"

        Dim cName As GridColumn = searchlookup.Properties.PopupView.Columns.AddField("kota")
        cName.VisibleIndex = 1
        cName.Caption = "Kota"

        Dim cProvinsi As GridColumn = searchlookup.Properties.PopupView.Columns.AddField("provinsi")
        cProvinsi.VisibleIndex = 2
        cProvinsi.Caption = "Provinsi"

        searchlookup.Properties.PopupFormWidth = 300
        searchlookup.Properties.View.GridControl.BindingContext = New BindingContext()
        searchlookup.Properties.View.GridControl.DataSource = dc
        searchlookup.EditValue = Nothing
    End Sub

    ' SearchLookup for Repository

    Public Sub InitLookUpBarangRepository(ByRef repositorysearch As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit, ByVal dc As DataTable)
        repositorysearch.DataSource = dc
        repositorysearch.DisplayMember = "nama_produk"
        repositorysearch.ValueMember = "id_produk"

        repositorysearch.PopupView.Columns.Clear()

        ' Barcode comes first in the popup, and no id column is added; id_produk is still resolved
        ' from the data source.
        Dim cBarcode As GridColumn = repositorysearch.PopupView.Columns.AddField("barcode")
        cBarcode.VisibleIndex = 0
        cBarcode.Caption = "Barcode"
        Dim cNama As GridColumn = repositorysearch.PopupView.Columns.AddField("nama_produk")
        cNama.VisibleIndex = 1
        cNama.Caption = "Barang"

        repositorysearch.PopupFormWidth = 300
    End Sub

    ''' <summary>
    ''' Differs from InitLookUpBarangRepository only in reading the barcode from "barcode_produk"
    ''' and adding a qty column, so the supplied table must carry those column names.
    ''' </summary>
    Public Sub InitLookUpBarangEtalaseRepository(ByRef repositorysearch As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit, ByVal dc As DataTable)
        repositorysearch.DataSource = dc
        repositorysearch.DisplayMember = "nama_produk"
        repositorysearch.ValueMember = "id_produk"

        repositorysearch.PopupView.Columns.Clear()

        Dim cBarcode As GridColumn = repositorysearch.PopupView.Columns.AddField("barcode_produk")
        cBarcode.VisibleIndex = 0
        cBarcode.Caption = "Barcode"
        Dim cNama As GridColumn = repositorysearch.PopupView.Columns.AddField("nama_produk")
        cNama.VisibleIndex = 1
        cNama.Caption = "Barang"
        Dim cQTY As GridColumn = repositorysearch.PopupView.Columns.AddField("qty")
        cQTY.VisibleIndex = 2
        cQTY.Caption = "QTY"

        repositorysearch.PopupFormWidth = 300
    End Sub

    Public Sub InitLookUpRepositoryEtalaseGudang(ByRef repositorysearch As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit)
        ' The list is retrieved inside the method on every call rather than passed in by the
        ' caller.
        repositorysearch.DataSource = base_api.dataMasterEtalaseGudang()
        ' The edit text shows gudang_etalase, which is not itself a popup column; the popup lists
        ' the warehouse name, label and address separately.
        repositorysearch.DisplayMember = "gudang_etalase"
        repositorysearch.ValueMember = "id_etalase_gudang"

        repositorysearch.PopupView.Columns.Clear()

        ' Visible indexes start at 1 here; the grid orders columns by their relative index, so the
        ' lowest one still appears first.
        Dim cNamaGudang As GridColumn = repositorysearch.PopupView.Columns.AddField("nama_gudang")
        cNamaGudang.VisibleIndex = 1
        cNamaGudang.Caption = "Nama Gudang"
        Dim cEtalaseGudang As GridColumn = repositorysearch.PopupView.Columns.AddField("label_etalase_gudang")
        cEtalaseGudang.VisibleIndex = 2
        cEtalaseGudang.Caption = "Etalase Gudang"
        Dim cAlamat As GridColumn = repositorysearch.PopupView.Columns.AddField("alamat_gudang")
        cAlamat.VisibleIndex = 3
        cAlamat.Caption = "Alamat Gudang"

        repositorysearch.PopupFormWidth = 300
    End Sub

    Public Sub InitLookUpRepositorySatuan(ByRef repositorysearch As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit)
        ' Units come from the "produk/satuan/list" source, which must return "id" and "nama"
        ' columns to match the members set below.
        repositorysearch.DataSource = base_api.dataMaster("produk/satuan/list")
        repositorysearch.DisplayMember = "nama"
        repositorysearch.ValueMember = "id"

        repositorysearch.PopupView.Columns.Clear()

        Dim cNamaSatuan As GridColumn = repositorysearch.PopupView.Columns.AddField("nama")
        cNamaSatuan.VisibleIndex = 1
        cNamaSatuan.Caption = "Satuan"

        repositorysearch.PopupFormWidth = 300
    End Sub


    ''' <summary>
    ''' Works like InitLookUpRepositorySatuan but for a standalone editor; it neither clears nor
    ''' adds data bindings, so any binding placed earlier stays in effect.
    ''' </summary>
    Public Sub InitLookUpSatuan(ByRef searchlookup As DevExpress.XtraEditors.SearchLookUpEdit)
        searchlookup.Properties.DataSource = base_api.dataMaster("produk/satuan/list")
        searchlookup.Properties.DisplayMember = "nama"
        searchlookup.Properties.ValueMember = "id"

        searchlookup.Properties.PopupView.Columns.Clear()

        Dim cName As GridColumn = searchlookup.Properties.PopupView.Columns.AddField("nama")
        cName.VisibleIndex = 1
        cName.Caption = "Satuan"

        searchlookup.Properties.PopupFormWidth = 300
        searchlookup.EditValue = Nothing
    End Sub

    ''' <summary>
    ''' Follows the InitLookUpData steps with id_pegawai as the value and nama_pegawai as the text;
    ''' no id column is added, so the popup lists only name and position.
    ''' </summary>
    Public Sub InitLookUpDataPegawai(ByRef searchlookup As DevExpress.XtraEditors.SearchLookUpEdit, ByVal dc As DataTable)
        searchlookup.DataBindings.Clear()
        If dc.Rows.Count > 0 Then
            searchlookup.DataBindings.Add("EditValue", dc, "id_pegawai", False, DataSourceUpdateMode.Never)
        End If
        searchlookup.Properties.DataSource = dc
        searchlookup.Properties.DisplayMember = "nama_pegawai"
        searchlookup.Properties.ValueMember = "id_pegawai"

        searchlookup.Properties.PopupView.Columns.Clear()

        Dim cName As GridColumn = searchlookup.Properties.PopupView.Columns.AddField("nama_pegawai")
        cName.VisibleIndex = 1
        cName.Caption = "Pegawai"

        Dim cJabatan As GridColumn = searchlookup.Properties.PopupView.Columns.AddField("jabatan")
        cJabatan.VisibleIndex = 2
        cJabatan.Caption = "Jabatan"

        searchlookup.Properties.PopupFormWidth = 300
        searchlookup.Properties.View.GridControl.BindingContext = New BindingContext()
        searchlookup.Properties.View.GridControl.DataSource = dc
        searchlookup.EditValue = Nothing
    End Sub

    ''' <summary>
    ''' Uses the same layout as InitLookUpDataCustomer, except that the deposit column is added here
    ''' but hidden.
    ''' </summary>
    Public Sub InitLookUpDataSupplier(ByRef searchlookup As DevExpress.XtraEditors.SearchLookUpEdit, ByVal dc As DataTable)
        searchlookup.DataBindings.Clear()
        If dc.Rows.Count > 0 Then
            searchlookup.DataBindings.Add("EditValue", dc, "id_supplier", False, DataSourceUpdateMode.Never)
        End If
        searchlookup.Properties.DataSource = dc
        searchlookup.Properties.DisplayMember = "nama_supplier"
        searchlookup.Properties.ValueMember = "id_supplier"

        searchlookup.Properties.PopupView.Columns.Clear()

        Dim cName As GridColumn = searchlookup.Properties.PopupView.Columns.AddField("nama_supplier")
        cName.VisibleIndex = 1
        cName.Caption = "Supplier"

        Dim cAlamat As GridColumn = searchlookup.Properties.PopupView.Columns.AddField("alamat")
        cAlamat.VisibleIndex = 2
        cAlamat.Caption = "Alamat"

        Dim cKota As GridColumn = searchlookup.Properties.PopupView.Columns.AddField("kota")
        cKota.VisibleIndex = 3
        cKota.Caption = "Kota"

        Dim cDeposit As GridColumn = searchlookup.Properties.PopupView.Columns.AddField("deposit")
        cDeposit.VisibleIndex = 4
        ' A hidden column stays in the view's column set even though the user does not see it in
        ' the popup.
        cDeposit.Visible = False
        cDeposit.Caption = "Deposit"

        searchlookup.Properties.PopupFormWidth = 300
        searchlookup.Properties.View.GridControl.BindingContext = New BindingContext()
        searchlookup.Properties.View.GridControl.DataSource = dc
        searchlookup.EditValue = Nothing
    End Sub

    ''' <summary>
    ''' Same steps as InitLookUpDataSupplier, keyed on id_customer, with the deposit column left
    ''' visible.
    ''' </summary>
    Public Sub InitLookUpDataCustomer(ByRef searchlookup As DevExpress.XtraEditors.SearchLookUpEdit, ByVal dc As DataTable)
        searchlookup.DataBindings.Clear()
        If dc.Rows.Count > 0 Then
            searchlookup.DataBindings.Add("EditValue", dc, "id_customer", False, DataSourceUpdateMode.Never)
        End If
        searchlookup.Properties.DataSource = dc
        searchlookup.Properties.DisplayMember = "nama_customer"
        searchlookup.Properties.ValueMember = "id_customer"

        searchlookup.Properties.PopupView.Columns.Clear()

        Dim cName As GridColumn = searchlookup.Properties.PopupView.Columns.AddField("nama_customer")
        cName.VisibleIndex = 1
        cName.Caption = "Customer"

        Dim cAlamat As GridColumn = searchlookup.Properties.PopupView.Columns.AddField("alamat")
        cAlamat.VisibleIndex = 2
        cAlamat.Caption = "Alamat"

        Dim cKota As GridColumn = searchlookup.Properties.PopupView.Columns.AddField("kota")
        cKota.VisibleIndex = 3
        cKota.Caption = "Kota"

        Dim cDeposit As GridColumn = searchlookup.Properties.PopupView.Columns.AddField("deposit")
        cDeposit.VisibleIndex = 4
        cDeposit.Caption = "Deposit"

        searchlookup.Properties.PopupFormWidth = 300
        searchlookup.Properties.View.GridControl.BindingContext = New BindingContext()
        searchlookup.Properties.View.GridControl.DataSource = dc
        searchlookup.EditValue = Nothing
    End Sub

    ''' <summary>
    ''' Bindings are cleared but none are added, so after this call the editor holds only what the
    ''' user picks.
    ''' </summary>
    Public Sub InitLookUpEtalaseGudang(ByRef searchlookup As DevExpress.XtraEditors.SearchLookUpEdit)
        searchlookup.DataBindings.Clear()

        ' The list is fetched here from "gudang/list_etalase", which must return "id", "nama",
        ' "nama_gudang" and "nama_outlet" for the setup below to show data.
        searchlookup.Properties.DataSource = base_api.dataMaster("gudang/list_etalase")
        searchlookup.Properties.DisplayMember = "nama"
        searchlookup.Properties.ValueMember = "id"

        searchlookup.Properties.PopupView.Columns.Clear()

        Dim cName As GridColumn = searchlookup.Properties.PopupView.Columns.AddField("nama")
        cName.VisibleIndex = 1
        cName.Caption = "Nama Etalase"

        Dim cGudang As GridColumn = searchlookup.Properties.PopupView.Columns.AddField("nama_gudang")
        cGudang.VisibleIndex = 2
        cGudang.Caption = "Etalase Gudang"

        Dim cOutlet As GridColumn = searchlookup.Properties.PopupView.Columns.AddField("nama_outlet")
        cOutlet.VisibleIndex = 3
        cOutlet.Caption = "Outlet"

        searchlookup.Properties.PopupFormWidth = 300
        searchlookup.EditValue = Nothing
    End Sub

    ''' <summary>
    ''' Mirrors InitLookUpEtalaseGudang with the "gudang/list_display" source and without the
    ''' warehouse column.
    ''' </summary>
    Public Sub InitLookUpEtalaseDisplay(ByRef searchlookup As DevExpress.XtraEditors.SearchLookUpEdit)
        searchlookup.DataBindings.Clear()

        searchlookup.Properties.DataSource = base_api.dataMaster("gudang/list_display")
        searchlookup.Properties.DisplayMember = "nama"
        searchlookup.Properties.ValueMember = "id"

        searchlookup.Properties.PopupView.Columns.Clear()

        Dim cName As GridColumn = searchlookup.Properties.PopupView.Columns.AddField("nama")
        cName.VisibleIndex = 1
        cName.Caption = "Nama Etalase"

        Dim cOutlet As GridColumn = searchlookup.Properties.PopupView.Columns.AddField("nama_outlet")
        ' Index 3 with no index 2 still places the outlet directly after the name, because only
        ' the relative order counts.
        cOutlet.VisibleIndex = 3
        cOutlet.Caption = "Outlet"

        searchlookup.Properties.PopupFormWidth = 300
        searchlookup.EditValue = Nothing
    End Sub

    ''' <summary>
    ''' Unlike the other helpers that fetch their own data, this one also adds an EditValue binding
    ''' on id_etalase_gudang when rows exist, and it uses the same source and members as
    ''' InitLookUpRepositoryEtalaseGudang, so grid cells and this editor resolve the same ids.
    ''' </summary>
    Public Sub InitLookUpDataGudangEtalase(ByRef searchlookup As DevExpress.XtraEditors.SearchLookUpEdit)
        searchlookup.DataBindings.Clear()
        If base_api.dataMasterEtalaseGudang.Rows.Count > 0 Then
            searchlookup.DataBindings.Add("EditValue", base_api.dataMasterEtalaseGudang, "id_etalase_gudang", False, DataSourceUpdateMode.Never)
        End If
        searchlookup.Properties.DataSource = base_api.dataMasterEtalaseGudang()
        searchlookup.Properties.DisplayMember = "gudang_etalase"
        searchlookup.Properties.ValueMember = "id_etalase_gudang"

        searchlookup.Properties.PopupView.Columns.Clear()

        Dim cNamaGudang As GridColumn = searchlookup.Properties.PopupView.Columns.AddField("nama_gudang")
        cNamaGudang.VisibleIndex = 1
        cNamaGudang.Caption = "Nama Gudang"

        Dim cEtalaseGudang As GridColumn = searchlookup.Properties.PopupView.Columns.AddField("label_etalase_gudang")
        cEtalaseGudang.VisibleIndex = 2
        cEtalaseGudang.Caption = "Etalase Gudang"

        Dim cAlamat As GridColumn = searchlookup.Properties.PopupView.Columns.AddField("alamat_gudang")
        cAlamat.VisibleIndex = 3
        cAlamat.Caption = "Alamat Gudang"

        searchlookup.Properties.PopupFormWidth = 300
        searchlookup.EditValue = Nothing
    End Sub

    ''' <summary>
    ''' The product list comes from dataMasterProduk; the popup is 400 wide, wider than most helpers
    ''' here, to fit the name and barcode side by side.
    ''' </summary>
    Public Sub InitLookUpProduk(ByRef searchlookup As DevExpress.XtraEditors.SearchLookUpEdit)
        searchlookup.DataBindings.Clear()

        searchlookup.Properties.DataSource = base_api.dataMasterProduk()
        searchlookup.Properties.DisplayMember = "nama_produk"
        searchlookup.Properties.ValueMember = "id_produk"

        searchlookup.Properties.PopupView.Columns.Clear()

        Dim cName As GridColumn = searchlookup.Properties.PopupView.Columns.AddField("nama_produk")
        cName.VisibleIndex = 1
        cName.Caption = "Produk"

        Dim cBarcode As GridColumn = searchlookup.Properties.PopupView.Columns.AddField("barcode")
        cBarcode.VisibleIndex = 2
        cBarcode.Caption = "Barcode"

        searchlookup.Properties.PopupFormWidth = 400
        searchlookup.EditValue = Nothing
    End Sub

    ''' <summary>
    ''' The caller passes in the units for one product, so the table must use id_satuan and
    ''' nama_satuan, unlike the id and nama columns of the general unit list.
    ''' </summary>
    Public Sub InitLookUpSatuanBarangRepository(ByRef repositorysearch As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit, ByVal dc As DataTable)
        Console.Write(dc)
        repositorysearch.DataSource = dc
        repositorysearch.DisplayMember = "nama_satuan"
        repositorysearch.ValueMember = "id_satuan"

        repositorysearch.PopupView.Columns.Clear()

        Dim cSatuan As GridColumn = repositorysearch.PopupView.Columns.AddField("nama_satuan")
        cSatuan.VisibleIndex = 1
        cSatuan.Caption = "Satuan"

        repositorysearch.PopupFormWidth = 300
    End Sub
    ''' <summary>
    ''' Editor form of InitLookUpSatuanBarangRepository; EditValue is reset at the end so a unit
    ''' left over from a previously loaded product is not kept selected after the list changes.
    ''' </summary>
    Public Sub InitLookUpSatuanByProduk(ByRef searchlookup As DevExpress.XtraEditors.SearchLookUpEdit, ByVal dc As DataTable)
        searchlookup.DataBindings.Clear()

        searchlookup.Properties.DataSource = dc
        searchlookup.Properties.DisplayMember = "nama_satuan"
        searchlookup.Properties.ValueMember = "id_satuan"

        searchlookup.Properties.PopupView.Columns.Clear()

        Dim cSatuan As GridColumn = searchlookup.Properties.PopupView.Columns.AddField("nama_satuan")
        cSatuan.VisibleIndex = 1
        cSatuan.Caption = "Satuan"

        searchlookup.Properties.PopupFormWidth = 400
        searchlookup.EditValue = Nothing
    End Sub

End Module
