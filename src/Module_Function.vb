' Shared helpers used across forms: a server connection notice, grid header alignment, console
' logging of caught exceptions, and setup of search lookup editors. Each lookup initializer builds
' a new, empty, two-column string DataTable. It binds that table to the editor, with one column as
' the stored value and the other as the shown text, and keeps it in the module-level dtProduk.
' Every initializer overwrites dtProduk, so code that adds lookup rows through that field reaches
' only the table of the most recently initialized lookup. Rows for one editor must therefore be
' added before the next initializer runs.
Imports System.Xml.Serialization
Imports System.IO
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Runtime.InteropServices
Imports DevExpress
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraBars
Imports System.Data
Imports DevExpress.XtraGrid
Imports MySql.Data.MySqlClient
Imports Newtonsoft

Module Module_Function
    Public previewGridView As GridView
    Public previewGridControl As GridControl
    Public imgCategory As ImageList
    Public rowCount As Integer

    Public connectionstring As String

    ''' <summary>
    ''' Reads base_api.koneksi as already set. When it is False a message box is shown; otherwise
    ''' the status label on FormMenuUtama's default instance is set to the connected text.
    ''' </summary>
    Public Sub MainPesan()
        If base_api.koneksi = False Then
            MsgBox("Tidak Terhubung ke Server!", MsgBoxStyle.Information, "Informasi")
        Else
            FormMenuUtama.batasHead.Text = "Terhubung ke server"
        End If
    End Sub
    ''' <summary>
    ''' Centres the header text of every column present at call time. Columns added to the view
    ''' afterwards keep their default header alignment.
    ''' </summary>
    Public Sub editHeaderGrid(ByRef grid As DevExpress.XtraGrid.Views.Grid.GridView)
        For Each col As GridColumn In grid.Columns
            ' The alignment below is applied only because UseTextOptions is switched on here;
            ' without it the header ignores the HAlignment value.
            col.AppearanceHeader.Options.UseTextOptions = True
            col.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Next
    End Sub

    ''' <summary>
    ''' Same loop as editHeaderGrid but with Far alignment, which right-aligns headers in a
    ''' left-to-right layout.
    ''' </summary>
    Public Sub editHeaderGridAlignRight(ByRef grid As DevExpress.XtraGrid.Views.Grid.GridView)
        For Each col As GridColumn In grid.Columns
            col.AppearanceHeader.Options.UseTextOptions = True
            col.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Next
    End Sub

    ''' <summary>
    ''' Writes the exception details to the console only; the user is shown nothing, so callers that
    ''' catch and pass exceptions here fail silently in the UI.
    ''' </summary>
    Public Sub viewErrorCatch(ByRef ex As Exception)
        Dim st As StackTrace = New StackTrace(ex, True)
        ' The last frame of an exception's trace is the one nearest the method that caught it, so
        ' the reported file, method and position point at the catching method's call, not the
        ' original throw site.
        Dim sf As StackFrame = st.GetFrame(st.FrameCount - 1)
        Console.WriteLine()
        Console.WriteLine("Exception Message : " & ex.Message & vbNewLine)
        ' Only the first inner exception's message is printed; deeper nested exceptions are not
        ' walked.
        Console.WriteLine("Exception InnerException : " & If(ex.InnerException IsNot Nothing, ex.InnerException.Message, "") & vbNewLine)
        ' File name and position come from debug symbols; without them GetFileName returns Nothing
        ' and GetFileLineNumber returns 0.
        Console.WriteLine("Exception File : " & sf.GetFileName() & vbNewLine)
        Console.WriteLine("Exception Method : " & sf.GetMethod().ToString & vbNewLine)
        Console.WriteLine("Exception Line : " & sf.GetFileLineNumber())
    End Sub

#Region "Lookup Control"

    'public dim
    Public dtProduk As DataTable
    ''' <summary>
    ''' Holds whichever lookup table was created most recently by the initializers below, not only
    ''' product data.
    ''' </summary>
    Public GetTable As DataTable

    ''' <summary>
    ''' Binds an empty id_produk / nama_produk table with a 450x150 popup. Rows added later to the
    ''' bound table appear in the popup, because the editor reads the table itself as its data
    ''' source.
    ''' </summary>
    Public Sub InitLookUpProduk(ByRef lookup As SearchLookUpEdit)
        ' Replaces any table an earlier initializer left in dtProduk; that earlier table stays
        ' bound to its own editor but is no longer reachable through this field.
        dtProduk = New DataTable()
        dtProduk.Columns.Add(New DataColumn("id_produk", GetType(String)))
        dtProduk.Columns.Add(New DataColumn("nama_produk", GetType(String)))
        lookup.Properties.ValueMember = "id_produk"
        lookup.Properties.DisplayMember = "nama_produk"
        lookup.Properties.DataSource = dtProduk
        lookup.Properties.PopupFormSize = New Size(450, 150)
    End Sub

    ''' <summary>
    ''' Also stores its table in dtProduk. Its columns are id_satuan / nama_satuan, unlike the
    ''' repository unit lookups, which display nama_kemasan.
    ''' </summary>
    Public Sub InitLookUpSatuan(ByRef lookup As SearchLookUpEdit)
        dtProduk = New DataTable()
        dtProduk.Columns.Add(New DataColumn("id_satuan", GetType(String)))
        dtProduk.Columns.Add(New DataColumn("nama_satuan", GetType(String)))
        lookup.Properties.ValueMember = "id_satuan"
        lookup.Properties.DisplayMember = "nama_satuan"
        lookup.Properties.DataSource = dtProduk
        lookup.Properties.PopupFormSize = New Size(450, 150)
    End Sub


    ''' <summary>
    ''' Member and customer lookups use a narrower 350x150 popup; the others in this region use
    ''' 450x150, except the source-unit lookup.
    ''' </summary>
    Public Sub InitLookUpMember(ByRef lookup As SearchLookUpEdit)
        dtProduk = New DataTable()
        dtProduk.Columns.Add(New DataColumn("id_member", GetType(String)))
        dtProduk.Columns.Add(New DataColumn("nama_member", GetType(String)))
        lookup.Properties.ValueMember = "id_member"
        lookup.Properties.DisplayMember = "nama_member"
        lookup.Properties.DataSource = dtProduk
        lookup.Properties.PopupFormSize = New Size(350, 150)
    End Sub

    Public Sub InitLookUpPelanggan(ByRef lookup As SearchLookUpEdit)
        dtProduk = New DataTable()
        dtProduk.Columns.Add(New DataColumn("id_pelanggan", GetType(String)))
        dtProduk.Columns.Add(New DataColumn("nama_pelanggan", GetType(String)))
        lookup.Properties.ValueMember = "id_pelanggan"
        lookup.Properties.DisplayMember = "nama_pelanggan"
        lookup.Properties.DataSource = dtProduk
        lookup.Properties.PopupFormSize = New Size(350, 150)
    End Sub

    Public Sub InitLookUpProdusen(ByRef lookup As SearchLookUpEdit)
        dtProduk = New DataTable()
        dtProduk.Columns.Add(New DataColumn("id_produsen", GetType(String)))
        dtProduk.Columns.Add(New DataColumn("nama_produsen", GetType(String)))
        lookup.Properties.ValueMember = "id_produsen"
        lookup.Properties.DisplayMember = "nama_produsen"
        lookup.Properties.DataSource = dtProduk
        lookup.Properties.PopupFormSize = New Size(450, 150)
    End Sub
    Public Sub InitLookUpRak(ByRef lookup As SearchLookUpEdit)
        dtProduk = New DataTable()
        dtProduk.Columns.Add(New DataColumn("id_etalase", GetType(String)))
        dtProduk.Columns.Add(New DataColumn("nama_etalase", GetType(String)))
        lookup.Properties.ValueMember = "id_etalase"
        lookup.Properties.DisplayMember = "nama_etalase"
        lookup.Properties.DataSource = dtProduk
        lookup.Properties.PopupFormSize = New Size(450, 150)
    End Sub
    Public Sub InitLookUpRakAsal(ByRef lookup As SearchLookUpEdit)
        dtProduk = New DataTable()
        dtProduk.Columns.Add(New DataColumn("id_etalase_asal", GetType(String)))
        dtProduk.Columns.Add(New DataColumn("nama_etalase_asal", GetType(String)))
        lookup.Properties.ValueMember = "id_etalase_asal"
        lookup.Properties.DisplayMember = "nama_etalase_asal"
        lookup.Properties.DataSource = dtProduk
        lookup.Properties.PopupFormSize = New Size(450, 150)
    End Sub
    Public Sub InitLookUpOutlet(ByRef lookup As SearchLookUpEdit)
        dtProduk = New DataTable()
        dtProduk.Columns.Add(New DataColumn("id_outlet", GetType(String)))
        dtProduk.Columns.Add(New DataColumn("nama_outlet", GetType(String)))
        lookup.Properties.ValueMember = "id_outlet"
        lookup.Properties.DisplayMember = "nama_outlet"
        lookup.Properties.DataSource = dtProduk
        lookup.Properties.PopupFormSize = New Size(450, 150)
    End Sub

    ''' <summary>
    ''' The popup is only 150 wide here, matching InitLookUpRepositorySatuan.
    ''' </summary>
    Public Sub InitLookUpSatuanAsal(ByRef lookup As SearchLookUpEdit)
        dtProduk = New DataTable()
        dtProduk.Columns.Add(New DataColumn("id_kemasan_asal", GetType(String)))
        dtProduk.Columns.Add(New DataColumn("nama_kemasan_asal", GetType(String)))
        lookup.Properties.ValueMember = "id_kemasan_asal"
        lookup.Properties.DisplayMember = "nama_kemasan_asal"
        lookup.Properties.DataSource = dtProduk
        lookup.Properties.PopupFormSize = New Size(150, 150)
    End Sub

#End Region

#Region "Lookup Repository Control"

    'Fungsi Umum
    Public Sub InitLookUpRepositoryProduk(ByRef lookup As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit)
        ' Repository variant: properties are set directly on the RepositoryItem, so every grid
        ' cell that uses this item shares the one bound table.
        dtProduk = New DataTable()
        dtProduk.Columns.Add(New DataColumn("id_produk", GetType(String)))
        dtProduk.Columns.Add(New DataColumn("nama_produk", GetType(String)))
        lookup.ValueMember = "id_produk"
        lookup.DisplayMember = "nama_produk"
        lookup.DataSource = dtProduk
        lookup.PopupFormSize = New Size(450, 150)
    End Sub


    ''' <summary>
    ''' Value is id_member_asuransi, but the displayed column is nama_asuransi.
    ''' </summary>
    Public Sub InitLookUpMemberAsuransi(ByRef lookup As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit)
        dtProduk = New DataTable()
        dtProduk.Columns.Add(New DataColumn("id_member_asuransi", GetType(String)))
        dtProduk.Columns.Add(New DataColumn("nama_asuransi", GetType(String)))
        lookup.ValueMember = "id_member_asuransi"
        lookup.DisplayMember = "nama_asuransi"
        lookup.DataSource = dtProduk
        lookup.PopupFormSize = New Size(450, 150)
    End Sub

    ''' <summary>
    ''' Same columns as InitLookUpSatuanKonversi (id_satuan value, nama_kemasan display); the two
    ''' differ only in popup width, 150 here versus 450 there.
    ''' </summary>
    Public Sub InitLookUpRepositorySatuan(ByRef lookup As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit)
        dtProduk = New DataTable()
        dtProduk.Columns.Add(New DataColumn("id_satuan", GetType(String)))
        dtProduk.Columns.Add(New DataColumn("nama_kemasan", GetType(String)))
        lookup.ValueMember = "id_satuan"
        lookup.DisplayMember = "nama_kemasan"
        lookup.DataSource = dtProduk
        lookup.PopupFormSize = New Size(150, 150)
    End Sub

    Public Sub InitLookUpSatuanKonversi(ByRef lookup As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit)
        dtProduk = New DataTable()
        dtProduk.Columns.Add(New DataColumn("id_satuan", GetType(String)))
        dtProduk.Columns.Add(New DataColumn("nama_kemasan", GetType(String)))
        lookup.ValueMember = "id_satuan"
        lookup.DisplayMember = "nama_kemasan"
        lookup.DataSource = dtProduk
        lookup.PopupFormSize = New Size(450, 150)
    End Sub

    Public Sub InitLookUpRepositoryMember(ByRef lookup As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit)
        dtProduk = New DataTable()
        dtProduk.Columns.Add(New DataColumn("id_member", GetType(String)))
        dtProduk.Columns.Add(New DataColumn("nama_member", GetType(String)))
        lookup.ValueMember = "id_member"
        lookup.DisplayMember = "nama_member"
        lookup.DataSource = dtProduk
        lookup.PopupFormSize = New Size(450, 150)
    End Sub

    Public Sub InitLookUpRepositoryFinancing(ByRef lookup As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit)
        dtProduk = New DataTable()
        dtProduk.Columns.Add(New DataColumn("id_finance", GetType(String)))
        dtProduk.Columns.Add(New DataColumn("nama_finance", GetType(String)))
        lookup.ValueMember = "id_finance"
        lookup.DisplayMember = "nama_finance"
        lookup.DataSource = dtProduk
        lookup.PopupFormSize = New Size(450, 150)
    End Sub
    Public Sub InitLookUpRepositoryEtalase(ByRef lookup As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit)
        dtProduk = New DataTable()
        dtProduk.Columns.Add(New DataColumn("id_etalase", GetType(String)))
        dtProduk.Columns.Add(New DataColumn("nama_etalase", GetType(String)))
        lookup.ValueMember = "id_etalase"
        lookup.DisplayMember = "nama_etalase"
        lookup.DataSource = dtProduk
        lookup.PopupFormSize = New Size(450, 150)
    End Sub

#End Region

#Region "Parameter Conf"

    Public Sub SettingPrinterCetakBF()
    End Sub

#End Region

End Module
