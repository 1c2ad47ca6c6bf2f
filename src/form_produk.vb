Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' Adds a new product: the fields of form_detail_produk, its unit prices and an optional opening
''' stock, saved through produk/input. The dialog returns OK only after the server stored it.
''' </summary>
Public Class form_produk
    ''' <summary>
    ''' The request text, rebuilt on each save.
    ''' </summary>
    Dim pdata As String = ""
    ''' <summary>
    ''' Unit-price rows; the Decimal columns let the validation below compare prices as numbers.
    ''' </summary>
    Dim table As New DataTable

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub form_produk_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Categories come from kategori/list; the grid's unit column and the opening-stock box get
        ' their own unit lookups.
        InitLookUpData(searchkategori, dataMaster("kategori/list"))
        Module_Function.InitLookUpRepositorySatuan(RepositoryItemSearchLookUpEdit1)
        Module_Function.InitLookUpSatuan(searchstokawalsatuan)
        table.Columns.Add(New DataColumn("id_satuan", GetType(String)))
        table.Columns.Add(New DataColumn("harga_jual", GetType(Decimal)))
        table.Columns.Add(New DataColumn("qty_kemasan", GetType(Decimal)))
        table.Columns.Add(New DataColumn("minimum_stok", GetType(Decimal)))
        GridControl1.DataSource = table
        ' Defaults: the first product type, available, and a harga pokok of 0, which the unit-row
        ' check compares against.
        cbjenis.SelectedIndex = 0
        cbstatus.Checked = True
        tbhargapokok.Text = "0"
    End Sub

    ''' <summary>
    ''' New unit rows start with pack quantity 1, price 0 and minimum stock 0, so every numeric cell
    ''' holds a number before validation runs.
    ''' </summary>
    Private Sub GridView1_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView1.InitNewRow
        GridView1.SetRowCellValue(e.RowHandle, qty_kemasan, 1)
        GridView1.SetRowCellValue(e.RowHandle, harga_jual, 0)
        GridView1.SetRowCellValue(e.RowHandle, minimum_stok, 0)
    End Sub

    Private Sub GridView1_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView1.ValidateRow
        Dim view As GridView = TryCast(sender, GridView)
        ' Compares each row with the harga pokok as typed now: with a harga pokok of 5000, a
        ' harga_jual of 4500 is refused and 5000 passes.
        If Convert.ToDecimal(view.GetRowCellValue(view.FocusedRowHandle, harga_jual)) < Convert.ToDecimal(tbhargapokok.Text) Then
            e.Valid = False
            view.SetColumnError(harga_jual, "Harga jual tidak boleh dibawah harga pokok")
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Try
            If tbnamaproduk.Text.Trim.Length = 0 Then
                MsgBox("Nama Produk harus diisi", MsgBoxStyle.Information, "Informasi")
                tbnamaproduk.Select()
                Exit Sub
            End If
            ' Only the length is checked: exactly 13 characters.
            If tbbarcode.Text.Length <> 13 Then
                MsgBox("Kode barcode harus memiliki panjang 13 karakter")
                tbbarcode.Select()
                Exit Sub
            End If
            ' A category is needed unless the type is BAHAN OPERASIONAL, which is later sent with
            ' id_kategori 0.
            If Convert.ToString(searchkategori.EditValue) = "" And Convert.ToString(cbjenis.SelectedItem) <> "BAHAN OPERASIONAL" Then
                MsgBox("Kategori belum dipilih", MsgBoxStyle.Information, "Informasi")
                searchkategori.Select()
                Exit Sub
            End If
            If GridView1.RowCount = 0 Then
                MsgBox("Data satuan belum diinput / kosong", MsgBoxStyle.Exclamation, "Informasi")
                Return
            End If
            ' The opening stock is optional; once its unit is chosen the quantity must be above 0.
            If Convert.ToString(searchstokawalsatuan.EditValue) <> "" AndAlso Convert.ToDecimal(tbqtystokawal.Text) <= 0 Then
                MsgBox("Qty harus diatas 0", MsgBoxStyle.Exclamation, "Informasi")
                tbqtystokawal.Select()
                Exit Sub
            End If
            Dim ListHarga As New List(Of DataProdukSatuan)
            ' Each grid row becomes one DataProdukSatuan, with every value turned into a string
            ' and the satuan column giving id_satuan.
            For i As Integer = 0 To GridView1.RowCount - 1
                ListHarga.Add(New DataProdukSatuan With {.id_satuan = Convert.ToString(GridView1.GetRowCellValue(i, satuan)), .qty = Convert.ToString(GridView1.GetRowCellValue(i, qty_kemasan)),
                              .harga_jual = Convert.ToString(GridView1.GetRowCellValue(i, harga_jual)), .minimum_stok = Convert.ToString(GridView1.GetRowCellValue(i, minimum_stok))})
            Next
            pdata = "nama=" & Uri.EscapeDataString(tbnamaproduk.Text)
            pdata = pdata & "&is_available=" & If(cbstatus.Checked = True, "1", "0")
            pdata = pdata & "&id_kategori=" & If(cbjenis.SelectedItem.ToString = "BAHAN OPERASIONAL", "0", Convert.ToString(searchkategori.EditValue))
            pdata = pdata & "&harga_pokok_produksi=" & tbhargapokok.Text
            pdata = pdata & "&jenis_produk=" & cbjenis.SelectedItem.ToString
            pdata = pdata & "&barcode=" & tbbarcode.Text
            pdata = pdata & "&stok_awal_id_satuan=" & Convert.ToString(searchstokawalsatuan.EditValue)
            ' With no opening-stock unit, both stok_awal fields go empty, whatever quantity was
            ' typed.
            pdata = pdata & "&stok_awal_qty=" & If(Convert.ToString(searchstokawalsatuan.EditValue) = "", "", tbqtystokawal.Text)
            pdata = pdata & "&id_pegawai=" & id_user
            ' The whole unit list travels as one JSON array in harga_jual_grosir.
            pdata = pdata & "&harga_jual_grosir=" & JsonConvert.SerializeObject(ListHarga)
            pdata = pdata & "&id_outlet=" & base_api.id_outlet
            ' The log copy is taken before the token is appended, so the log never holds the
            ' token.
            Dim pdataLog As String = pdata
            pdata = pdata & "&token=" & token
            Dim json As JObject = baseUrlCRUD("produk/input", pdata, "POST")
            If sukses = True Then
                token = json("token").ToString
                If json("sukses").ToString = "True" Then
                    ' Logged only after the server accepted the product; nama is the user name
                    ' stored at login.
                    createXMLLog(nama & " MELAKUKAN INPUT Produk", pdataLog)
                    MsgBox("Input data berhasil!", MsgBoxStyle.Information, "Pesan")
                    ' OK closes the dialog, so the caller knows the product was stored; a refusal
                    ' leaves the form open with its entries.
                    Me.DialogResult = DialogResult.OK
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
End Class
