Imports System.Globalization
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
''' <summary>
''' Adds a promo (promo/input/promo) or, with id_promo set (form_detail_promo), shows and changes
''' one (promo/detail/promo, promo/edit/promo). Each grid row is one promo pack of a product
''' (form_in_produk: qty = kuota, harga = harga promo) with at most one required pack of
''' another product; rows of the same pack are one KemasanProdukPromo with several syarat.
''' </summary>
Public Class form_promo
    ''' <summary>
    ''' Empty means a new promo. A value makes Load fetch that promo and makes btnsimpan post to
    ''' promo/edit/promo instead of promo/input/promo. It must be set before the form loads, because
    ''' Load reads it.
    ''' </summary>
    Public id_promo As String = ""
    ''' <summary>
    ''' Flat grid source with one row per pack and requirement. A pack with no requirement has one
    ''' row whose four requirement columns are left as DBNull.
    ''' </summary>
    Dim table As New DataTable

    Private Sub form_promo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Rows are added by position in Load and ButtonTambah_Click, so the order of these names
        ' must match the argument order in those Rows.Add calls.
        For Each kolom In {"id_produk", "nama_produk", "id_satuan", "nama_kemasan", "harga_promo", "kuota", "syarat_id_produk", "syarat_id_satuan", "req_qty", "syarat"}
            ' The three amount columns are Decimal so that the CDec calls in btnsimpan_Click read
            ' numbers. All other columns hold text.
            table.Columns.Add(New DataColumn(kolom, If(kolom = "harga_promo" Or kolom = "kuota" Or kolom = "req_qty", GetType(Decimal), GetType(String))))
        Next
        GridControl1.DataSource = table
        ' With no id_promo, both dates default to today and nothing is fetched, so the grid starts
        ' empty.
        If id_promo = "" Then
            dtawal.EditValue = Now
            dtakhir.EditValue = Now
            Return
        End If
        Try
            Dim hasil As JObject = baseUrlCRUD("promo/detail/promo", "id=" & id_promo & "&token=" & token, "GET")
            If sukses Then
                ' The response's token replaces the session token before its sukses flag is
                ' checked, so the next request sends the new token even when the server refuses
                ' this one.
                token = hasil("token").ToString
                If hasil("sukses").ToString = "True" Then
                    For Each produk As ProdukPromo In JsonConvert.DeserializeObject(Of List(Of ProdukPromo))(hasil("data").ToString)
                        Dim nama_produk = GetdataProduk(produk.id_produk).nama_produk
                        For Each kemasan In produk.kemasan
                            ' The server sends amounts as invariant text such as "12500.50", which
                            ' parses the same way whatever the machine's decimal separator;
                            ' btnsimpan_Click writes them back with the same culture.
                            Dim harga = Decimal.Parse(kemasan.harga_promo, CultureInfo.InvariantCulture), kuota = Decimal.Parse(kemasan.kuota, CultureInfo.InvariantCulture)
                            ' A pack without requirements still needs one row, or it would
                            ' disappear from the grid and be left out of the next save. For
                            ' example, a pack with two syarat gives two rows with the same harga
                            ' and kuota, and a pack with none gives one row.
                            If kemasan.syarat.Count = 0 Then table.Rows.Add(produk.id_produk, nama_produk, kemasan.id_satuan, kemasan.nama_kemasan, harga, kuota)
                            For Each syarat In kemasan.syarat
                                Dim req_qty = Decimal.Parse(syarat.req_qty, CultureInfo.InvariantCulture)
                                ' The syarat text is built as "qty pack product", the same shape
                                ' ButtonSyarat_Click writes.
                                table.Rows.Add(produk.id_produk, nama_produk, kemasan.id_satuan, kemasan.nama_kemasan, harga, kuota, syarat.id_produk, syarat.id_satuan, req_qty, req_qty & " " & syarat.nama_kemasan & " " & syarat.nama_produk)
                            Next
                        Next
                    Next
                Else
                    MsgBox(hasil("gagal_detail"), MsgBoxStyle.Information, "Pesan")
                End If
            Else
                MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            viewErrorCatch(ex)
        End Try
    End Sub

    Private Sub ButtonTambah_Click(sender As Object, e As EventArgs) Handles ButtonTambah.Click
        Dim frm As New form_in_produk
        If frm.ShowDialog = DialogResult.OK Then
            ' In the picker, SearchLookUpEdit1 is the product and SearchLookUpEdit2 is its unit.
            ' TextEdit2 goes to harga_promo and TextEdit1 to kuota, and both are read with the
            ' current culture. The requirement columns stay empty.
            table.Rows.Add(Convert.ToString(frm.SearchLookUpEdit1.EditValue), frm.SearchLookUpEdit1.Properties.GetDisplayText(frm.SearchLookUpEdit1.EditValue), Convert.ToString(frm.SearchLookUpEdit2.EditValue),
                           frm.SearchLookUpEdit2.Properties.GetDisplayText(frm.SearchLookUpEdit2.EditValue), Convert.ToDecimal(frm.TextEdit2.Text), Convert.ToDecimal(frm.TextEdit1.Text))
        End If
    End Sub

    ' The focused pack needs the chosen qty of the chosen unit of another product in the cart.
    Private Sub ButtonSyarat_Click(sender As Object, e As EventArgs) Handles ButtonSyarat.Click
        ' A requirement is written onto an existing pack row, so at least one row must be present.
        If GridView1.RowCount = 0 Then
            MsgBox("Pilih produk promo terlebih dahulu.", MsgBoxStyle.Exclamation, "Informasi")
            Exit Sub
        End If
        Dim frm As New form_in_produk
        If frm.ShowDialog = DialogResult.OK Then
            ' The chosen values overwrite any requirement already on the focused row. Several
            ' syarat for one pack therefore need several rows with the same product and unit.
            Dim baris = GridView1.FocusedRowHandle
            GridView1.SetRowCellValue(baris, "syarat_id_produk", Convert.ToString(frm.SearchLookUpEdit1.EditValue))
            GridView1.SetRowCellValue(baris, "syarat_id_satuan", Convert.ToString(frm.SearchLookUpEdit2.EditValue))
            ' Only the picker's first text field is used here, as the required quantity. Its price
            ' field is ignored.
            GridView1.SetRowCellValue(baris, "req_qty", Convert.ToDecimal(frm.TextEdit1.Text))
            GridView1.SetRowCellValue(baris, "syarat", frm.TextEdit1.Text & " " & frm.SearchLookUpEdit2.Properties.GetDisplayText(frm.SearchLookUpEdit2.EditValue) & " " & frm.SearchLookUpEdit1.Properties.GetDisplayText(frm.SearchLookUpEdit1.EditValue))
        End If
    End Sub

    Private Sub GridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView1.KeyDown
        ' The RowCount check makes Delete on an empty grid do nothing.
        If e.KeyCode = Keys.Delete AndAlso GridView1.RowCount > 0 Then
            If MessageBox.Show("Ingin hapus data?", "Konfirmasi", MessageBoxButtons.YesNo) = DialogResult.Yes Then GridView1.DeleteRow(GridView1.FocusedRowHandle)
        End If
    End Sub

    Private Sub btnsimpan_Click(sender As Object, e As EventArgs) Handles btnsimpan.Click
        If tbkodeproduk.Text.Trim = "" Then
            MsgBox("Kode promo harus diisi.", MsgBoxStyle.Exclamation, "Informasi")
            tbkodeproduk.Select()
            Exit Sub
        ElseIf Convert.ToString(dtawal.EditValue) = "" Or Convert.ToString(dtakhir.EditValue) = "" Then
            MsgBox("Silakan Pilih tanggal terlebih dahulu.", MsgBoxStyle.Exclamation, "Informasi")
            Exit Sub
        ElseIf Convert.ToDateTime(dtawal.EditValue).Date > Convert.ToDateTime(dtakhir.EditValue).Date Then
            MsgBox("Tanggal yang dimasukkan keliru", MsgBoxStyle.Exclamation, "Informasi")
            Exit Sub
        ElseIf table.Rows.Count = 0 Then
            MsgBox("Produk promo belum diinput.", MsgBoxStyle.Exclamation, "Informasi")
            Exit Sub
        End If
        ' Regroups the flat rows by product id, then by unit id within each product. For example,
        ' rows (P1,U1,A), (P1,U1,B) and (P1,U2,none) become one product P1 with packs U1 [A,B] and
        ' U2 [].
        Dim list As New List(Of ProdukPromo)
        For Each row As DataRow In table.Rows
            Dim produk = list.Find(Function(x) x.id_produk = row("id_produk").ToString)
            If produk Is Nothing Then
                produk = New ProdukPromo With {.id_produk = row("id_produk").ToString, .jenis_promo = "HARGA KHUSUS", .kemasan = New List(Of KemasanProdukPromo)}
                list.Add(produk)
            End If
            Dim kemasan = produk.kemasan.Find(Function(x) x.id_satuan = row("id_satuan").ToString)
            If kemasan Is Nothing Then
                ' Harga and kuota are taken from the first row of each pack. Later rows of the
                ' same pack add only their requirement.
                kemasan = New KemasanProdukPromo With {.id_satuan = row("id_satuan").ToString, .harga_promo = CDec(row("harga_promo")).ToString(CultureInfo.InvariantCulture), .kuota = CDec(row("kuota")).ToString(CultureInfo.InvariantCulture), .syarat = New List(Of SyaratKemasan)}
                produk.kemasan.Add(kemasan)
            End If
            ' Convert.ToString turns DBNull into "", so a row without a requirement adds only its
            ' pack.
            If Convert.ToString(row("syarat_id_produk")) <> "" Then kemasan.syarat.Add(New SyaratKemasan With {.id_produk = row("syarat_id_produk").ToString, .id_satuan = row("syarat_id_satuan").ToString, .req_qty = CDec(row("req_qty")).ToString(CultureInfo.InvariantCulture)})
        Next
        Try
            ' An empty id is sent for a new promo. The code and the note are URL-escaped.
            Dim pdata As String = "id=" & id_promo & "&kode_promo=" & Uri.EscapeDataString(tbkodeproduk.Text) & "&keterangan=" & Uri.EscapeDataString(TextEdit1.Text)
            pdata &= "&date_start=" & Format(Convert.ToDateTime(dtawal.EditValue), "yyyy-MM-dd") & "&date_end=" & Format(Convert.ToDateTime(dtakhir.EditValue), "yyyy-MM-dd")
            pdata &= "&produk_promo=" & JsonConvert.SerializeObject(list) & "&token=" & token
            Dim hasil As JObject = baseUrlCRUD(If(id_promo = "", "promo/input/promo", "promo/edit/promo"), pdata, "POST")
            If sukses Then
                ' The token is updated before the result is checked, as in Load.
                token = hasil("token").ToString
                If hasil("sukses").ToString = "True" Then
                    MsgBox("Input data berhasil!", MsgBoxStyle.Information, "Pesan")
                    ' Setting DialogResult closes the dialog and tells the caller that the promo
                    ' was saved.
                    Me.DialogResult = DialogResult.OK
                Else
                    MsgBox(hasil("gagal_detail"), MsgBoxStyle.Information, "Pesan")
                End If
            Else
                MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            viewErrorCatch(ex)
        End Try
    End Sub

    Private Sub btnbatal_Click(sender As Object, e As EventArgs) Handles btnbatal.Click
        Me.Close()
    End Sub
End Class
