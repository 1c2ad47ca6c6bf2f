' Shows one product's details and lets the user switch to editing and save them back. On load the
' form fills its lookups and builds three in-memory tables bound to the unit/price, display-stock
' and etalase-stock grids. It then fetches the product by id_produk, fills the fields and tables,
' and enableopsi locks everything into view mode. The edit button unlocks the fields, and the save
' button validates the inputs, turns the unit grid into a JSON list and posts every field as one
' form-encoded string. Each response carries a new token that replaces the shared one, so requests
' must run one after another.
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public Class form_detail_produk
    ''' <summary>
    ''' Request body, rebuilt from scratch by both the load path and the save path.
    ''' </summary>
    Dim pdata As String = ""
    ''' <summary>
    ''' Gates row deletion in the unit grid: the Delete key removes a row only while this is True.
    ''' </summary>
    Public is_new As Boolean = True
    Public id_produk As String = ""
    Dim table As New DataTable
    Dim tableDisplay As New DataTable
    Dim tableEtalase As New DataTable
    ''' <summary>
    ''' True when the loaded product already has a starting-stock unit, in which case save sends
    ''' empty starting-stock fields instead of the form's values. It also stays True when loading
    ''' fails before reaching the data.
    ''' </summary>
    Dim is_stok_awal As Boolean = True
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Me.Close()
    End Sub

    Private Sub form_detail_produk_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InitLookUpData(searchkategori, dataMaster("kategori/list"))
        Module_Function.InitLookUpRepositorySatuan(RepositoryItemSearchLookUpEdit1)
        Module_Function.InitLookUpSatuan(searchstokawalsatuan)
        ' The tables need their columns before tampilDataDetailProduk adds rows. enableopsi must
        ' run last because it reads the starting-stock unit that the load fills in.
        createTable()
        createTableDisplay()
        createTableEtalase()
        tampilDataDetailProduk()
        enableopsi(True)

    End Sub
    ''' <summary>
    ''' Columns are positional: tampilDataDetailProduk passes values to Rows.Add in this same order,
    ''' so reordering them here breaks that call.
    ''' </summary>
    Public Sub createTable()
        table.Columns.Add(New DataColumn("id_satuan", GetType(String)))
        table.Columns.Add(New DataColumn("is_paten", GetType(Boolean)))
        table.Columns.Add(New DataColumn("harga_jual", GetType(Decimal)))
        table.Columns.Add(New DataColumn("qty_kemasan", GetType(Decimal)))
        table.Columns.Add(New DataColumn("stok", GetType(Decimal)))
        table.Columns.Add(New DataColumn("minimum_stok", GetType(Decimal)))

        GridControl1.DataSource = table
    End Sub
    ''' <summary>
    ''' Holds stock per display location for viewing only. The column order matches the Rows.Add
    ''' call in tampilDataDetailProduk.
    ''' </summary>
    Public Sub createTableDisplay()
        tableDisplay.Columns.Add(New DataColumn("satuan_nama", GetType(String)))
        tableDisplay.Columns.Add(New DataColumn("qty", GetType(Decimal)))
        tableDisplay.Columns.Add(New DataColumn("display_nama", GetType(String)))



        GridControl2.DataSource = tableDisplay
    End Sub
    ''' <summary>
    ''' Holds stock per warehouse etalase for viewing only. The column order matches the Rows.Add
    ''' call in tampilDataDetailProduk.
    ''' </summary>
    Public Sub createTableEtalase()
        tableEtalase.Columns.Add(New DataColumn("satuan_nama", GetType(String)))
        tableEtalase.Columns.Add(New DataColumn("qty", GetType(Decimal)))
        tableEtalase.Columns.Add(New DataColumn("gudang_nama", GetType(String)))
        tableEtalase.Columns.Add(New DataColumn("etalase_nama", GetType(String)))

        GridControl3.DataSource = tableEtalase
    End Sub
    ''' <summary>
    ''' Suppresses the grid's default error dialog for a row rejected in ValidateRow, so the column
    ''' error set there is the user's only feedback.
    ''' </summary>
    Private Sub GridView1_InvalidRowException(sender As Object, e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles GridView1.InvalidRowException
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' New unit rows start with zero stock, price and minimum. With a positive base price, the zero
    ''' price keeps the row invalid until the user enters a price.
    ''' </summary>
    Private Sub GridView1_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView1.InitNewRow
        GridView1.SetRowCellValue(e.RowHandle, stok, 0)
        GridView1.SetRowCellValue(e.RowHandle, harga_jual, 0)
        GridView1.SetRowCellValue(e.RowHandle, minimum_stok, 0)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Try


            ' Checks run in screen order and stop at the first failure, focusing the editor that
            ' failed.
            If tbnamaproduk.Text.Trim.Length = 0 Then
                MsgBox("Nama Produk harus diisi", MsgBoxStyle.Information, "Informasi")
                tbnamaproduk.ErrorText = "Nama Produk harus diisi"
                tbnamaproduk.Select()
                Exit Sub
            End If
            ' Barcode must be exactly 13 characters, so both 12 and 14 are rejected.
            If tbbarcode.Text.Length < 13 Or tbbarcode.Text.Length > 13 Then
                MsgBox("Kode barcode harus memiliki panjang 13 karakter")
                tbbarcode.ErrorText = "Barcode harus memiliki panjang 13 karakter"
                tbbarcode.Select()
                Exit Sub
            End If
            ' Category is required unless the type is BAHAN OPERASIONAL; for that type the request
            ' sends id_kategori 0 whatever the lookup holds.
            If Convert.ToString(searchkategori.EditValue) = "" And
               Convert.ToString(cbjenis.SelectedItem) <> "BAHAN OPERASIONAL" Then
                MsgBox("Kategori belum dipilih", MsgBoxStyle.Information, "Informasi")
                searchkategori.ErrorText = "Nama Produk harus diisi"
                searchkategori.Select()
                Exit Sub
            End If

            If GridView1.RowCount = 0 Then
                MsgBox("Data satuan belum diinput / kosong", MsgBoxStyle.Exclamation, "Informasi")
                Return
            End If
            SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
            Dim hasil As String = ""
            Dim pesan As String = ""
            Dim ListHarga As New List(Of DataProdukSatuan)
            Dim dataproduksatuan As DataProdukSatuan

            ' Each grid row becomes one list entry. Only the unit, pack quantity, price and
            ' minimum stock are sent; the stock and is_paten columns are not. Values go as strings
            ' formatted in the current culture.
            For i As Integer = 0 To GridView1.RowCount - 1
                dataproduksatuan = New DataProdukSatuan
                dataproduksatuan.id_satuan = Convert.ToString(GridView1.GetRowCellValue(i, satuan))
                dataproduksatuan.qty = Convert.ToString(GridView1.GetRowCellValue(i, qty_kemasan))
                dataproduksatuan.harga_jual = Convert.ToString(GridView1.GetRowCellValue(i, harga_jual))
                dataproduksatuan.minimum_stok = Convert.ToString(GridView1.GetRowCellValue(i, minimum_stok))
                ListHarga.Add(dataproduksatuan)

            Next
            ' Fields are joined as key=value pairs separated by &. The product name is escaped so
            ' that an & or = inside it cannot split the field.
            pdata = "id=" & id_produk
            pdata = pdata & "&nama=" & Uri.EscapeDataString(tbnamaproduk.Text)
            pdata = pdata & "&is_available=" & If(cbstatus.Checked = True, "1", "0")
            pdata = pdata & "&id_kategori=" & If(cbjenis.SelectedItem.ToString = "BAHAN OPERASIONAL", "0", Convert.ToString(searchkategori.EditValue))
            pdata = pdata & "&harga_pokok_produksi=" & tbhargapokok.Text
            pdata = pdata & "&jenis_produk=" & cbjenis.SelectedItem.ToString
            pdata = pdata & "&barcode=" & tbbarcode.Text
            ' Starting stock is sent only for a product loaded without one. When is_stok_awal is
            ' True, both fields go empty, so an existing starting stock is never overwritten from
            ' this form.
            pdata = pdata & "&stok_awal_id_satuan=" & If(is_stok_awal = True, "", Convert.ToString(searchstokawalsatuan.EditValue))
            pdata = pdata & "&stok_awal_qty=" & If(is_stok_awal = True, "", tbqtystokawal.Text)
            pdata = pdata & "&id_pegawai=" & id_user
            ' The unit list travels as a JSON array serialized from the DataProdukSatuan objects,
            ' carried inside a single form field.
            pdata = pdata & "&harga_jual_grosir=" & JsonConvert.SerializeObject(ListHarga)
            pdata = pdata & "&id_outlet=" & base_api.id_outlet
            pdata = pdata & "&token=" & token
            ' Copy of the body without the token pair, so neither the console nor the XML log
            ' contains the token.
            Dim pdataLog As String = pdata.Replace("&token=" & token, "")
            Console.WriteLine(pdataLog)
            Dim json As JObject = baseUrlCRUD("produk/edit", pdata, "POST")
            ' Cloned before removing the token, so the original response still holds the token
            ' read below.
            Dim jsonLog As JObject = If(json Is Nothing, Nothing, CType(json.DeepClone(), JObject))
            If jsonLog IsNot Nothing Then jsonLog.Remove("token")
            Console.WriteLine(jsonLog)
            If sukses = True Then
                ' The response's token replaces the shared one, and the next request needs it.
                token = json("token").ToString
                ' The server's outcome is compared as the string True. On success the change is
                ' logged, and if the form was shown with ShowDialog, setting DialogResult closes
                ' it and returns OK to the caller.
                If json("sukses").ToString = "True" Then
                    createXMLLog(nama & " MELAKUKAN PERUBAHAN Produk", pdataLog)
                    SplashScreenManager.CloseForm(False)
                    MsgBox("Input data berhasil!", MsgBoxStyle.Information, "Pesan")
                    Me.DialogResult = DialogResult.OK
                Else
                    SplashScreenManager.CloseForm(False)
                    ' gagal_detail carries the server's reason for rejecting the edit.
                    MsgBox(json("gagal_detail"), MsgBoxStyle.Information, "Pesan")
                    Exit Sub
                End If

            Else
                MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information)
            End If


        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            viewErrorCatch(ex)
        End Try


    End Sub

    Private Sub GridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView1.KeyDown

        ' Rows can be deleted only while is_new is set, and only after a Yes confirmation.
        If is_new = True Then
            If e.KeyCode = Keys.Delete Then
                If MessageBox.Show("Ingin hapus data?", "Konfirmasi", MessageBoxButtons.YesNo) <> DialogResult.Yes Then
                    Exit Sub
                End If
                Try
                    Dim View As GridView = CType(sender, GridView)
                    View.DeleteRow(View.FocusedRowHandle)
                Catch ex As Exception
                    viewErrorCatch(ex)
                End Try
            End If
        End If

    End Sub

    Private Sub GridView1_EditFormPrepared(sender As Object, e As DevExpress.XtraGrid.Views.Grid.EditFormPreparedEventArgs) Handles GridView1.EditFormPrepared
        ' Centers the grid's popup edit form on the screen.
        Dim _editform As Form = TryCast(e.Panel.Parent, Form)
        _editform.StartPosition = FormStartPosition.CenterScreen
    End Sub

    Private Sub GridView1_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView1.ValidateRow
        Dim view As GridView = TryCast(sender, GridView)
        ' Rejects a price below the base price. Example: with a base price of 5000, a row priced
        ' 4500 gets a column error, while 5000 is accepted.
        Dim harga As Decimal = Convert.ToDecimal(view.GetRowCellValue(view.FocusedRowHandle, harga_jual))

        If harga < Convert.ToDecimal(tbhargapokok.Text) Then
            e.Valid = False
            view.SetColumnError(harga_jual, "Harga jual tidak boleh dibawah harga pokok")
        End If
    End Sub
    Private Sub tampilDataDetailProduk()
        Try

            ' The grid is unbound while its table is refilled and bound again once the rows are
            ' in.
            GridControl1.DataSource = Nothing
            ' The barcode, available_only and for_kasir fields are sent blank, so the lookup goes
            ' by product id and outlet.
            pdata = "id=" & id_produk
            pdata &= "&barcode="
            pdata &= "&available_only="
            pdata &= "&for_kasir="
            pdata = pdata & "&token=" & token
            pdata = pdata & "&id_outlet=" & base_api.id_outlet
            Dim json As JObject = baseUrlCRUD("produk/detail", pdata, "GET")
            If sukses = True Then
                token = json("token").ToString
                If json("sukses").ToString = "True" Then
                    Dim children = json.Children.ToList
                    ' Only the data property is used; token and sukses were already read above,
                    ' and any other properties are ignored.
                    For Each item In children
                        Dim peritem As JProperty = CType(item, JProperty)
                        peritem.CreateReader()
                        Select Case peritem.Name
                            Case "data"
                                ' Tables are cleared first so that a reload never duplicates rows.
                                table.Clear()
                                tableEtalase.Clear()
                                tableDisplay.Clear()
                                Dim data As ProdukDetail = JsonConvert.DeserializeObject(Of ProdukDetail)(peritem.Value.ToString)
                                For Each harga As HargaGrosir In data.harga_grosir
                                    ' is_paten arrives as a numeric string, so 1 becomes True.
                                    ' Stock swaps its dot for a comma before parsing in the
                                    ' current culture; for example, 12.5 becomes 12,5.
                                    table.Rows.Add(harga.id_satuan, Convert.ToBoolean(Convert.ToInt16(harga.is_paten)), Convert.ToDecimal(harga.harga_jual), Convert.ToDecimal(harga.qty_kemasan), Convert.ToDecimal(harga.stok.Replace(".", ",")), Convert.ToDecimal(harga.minimum_stok))
                                Next
                                For Each detstokes As DetailStokEtalase In data.detail_stok.etalase
                                    tableEtalase.Rows.Add(detstokes.satuan_nama, Convert.ToDecimal(detstokes.qty.Replace(".", ",")), detstokes.gudang_nama, detstokes.etalase_nama)
                                Next
                                For Each detstoked As DetailStokDisplay In data.detail_stok.display
                                    tableDisplay.Rows.Add(detstoked.satuan_nama, Convert.ToDecimal(detstoked.qty.Replace(".", ",")), detstoked.display_nama)
                                Next
                                GridControl1.DataSource = table
                                GridControl2.DataSource = tableDisplay
                                GridControl3.DataSource = tableEtalase

                                tbnamaproduk.Text = data.nama_produk
                                searchkategori.EditValue = data.id_kategori
                                tbbarcode.Text = data.barcode
                                cbjenis.SelectedItem = data.jenis_produk
                                cbstatus.Checked = If(data.is_available = "1", True, False)
                                tbhargapokok.Text = data.harga_pokok_produksi
                                searchstokawalsatuan.EditValue = data.stok_awal.id_satuan
                                tbqtystokawal.Text = data.stok_awal.qty
                                ' Any starting-stock unit in the response marks the starting stock
                                ' as already set, which blanks those fields on save.
                                is_stok_awal = If(data.stok_awal.id_satuan = "", False, True)
                        End Select

                    Next

                Else
                    MsgBox(json("gagal_detail"), MsgBoxStyle.Information, "Pesan")
                End If
            Else
                MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information)
            End If


        Catch ex As Exception
            viewErrorCatch(ex)
        End Try
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        enableopsi(False)
    End Sub
    ''' <summary>
    ''' status True is view mode: fields are read-only, the grid is not editable, there is no
    ''' new-item row, the edit button shows and save is hidden. False reverses all of this. The
    ''' starting-stock editors stay read-only in both modes until CheckEdit1 is ticked.
    ''' </summary>
    Private Sub enableopsi(status As Boolean)
        Label4.Text = If(status = True, "Lihat Detail Produk", "Edit Detail Produk")
        GridView1.OptionsBehavior.Editable = Not status
        tbnamaproduk.ReadOnly = status
        tbbarcode.ReadOnly = status
        cbjenis.ReadOnly = status
        searchkategori.ReadOnly = status
        cbstatus.ReadOnly = status
        tbhargapokok.ReadOnly = status
        CheckEdit1.ReadOnly = status

        ' Ticking the box here raises CheckedChanged, which makes the editors writable, and the
        ' next lines set them read-only again, so this order must stay. The disabled box keeps an
        ' existing starting stock from being changed.
        If Convert.ToString(searchstokawalsatuan.EditValue) <> "" Then
            CheckEdit1.Checked = True
            CheckEdit1.Enabled = False
            searchstokawalsatuan.ReadOnly = True
            tbqtystokawal.ReadOnly = True
        Else
            searchstokawalsatuan.ReadOnly = True
            tbqtystokawal.ReadOnly = True
            CheckEdit1.Checked = False
        End If
        Button3.Visible = status
        Button2.Visible = Not status

        GridView1.OptionsView.NewItemRowPosition = If(status, NewItemRowPosition.None, NewItemRowPosition.Top)
    End Sub

    ''' <summary>
    ''' The starting-stock editors are writable only while the box is ticked.
    ''' </summary>
    Private Sub CheckEdit1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit1.CheckedChanged
        searchstokawalsatuan.ReadOnly = Not CheckEdit1.Checked
        tbqtystokawal.ReadOnly = Not CheckEdit1.Checked
    End Sub
End Class
