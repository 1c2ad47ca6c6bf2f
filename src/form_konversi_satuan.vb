' Form that converts a product's stock between units. The user picks a product, adds source rows
' (id_etalase, unit, quantity) from a product-location dialog, fills target unit rows in
' GridView3, and sets an expiry date. Button2 validates these and posts everything to
' produk/konversi_satuan through base_api. Load binds the product lookup and the unit repository
' lookup, then builds the two grid tables. While any source row exists the product lookup is
' disabled, so all source rows belong to the selected product.
Imports Newtonsoft.Json

Public Class form_konversi_satuan
    'dim untuk detail item
    Dim tableProdukEtalase As New DataTable
    ''' <summary>
    ''' tableProdukEtalase carries the source rows and tableProdukSatuan the target rows; both start
    ''' without columns until the create methods run.
    ''' </summary>
    Dim tableProdukSatuan As New DataTable

    ''' <summary>
    ''' Keeps the body of the most recent submit, which is also what gets logged on success.
    ''' </summary>
    Dim pdata As String = ""

    ''' <summary>
    ''' Must run once per form instance, because adding the same column names again to the table
    ''' raises an exception.
    ''' </summary>
    Public Sub createTableProdukEtalase()
        tableProdukEtalase.Columns.Add(New DataColumn("id_etalase", GetType(String)))
        tableProdukEtalase.Columns.Add(New DataColumn("nama_etalase", GetType(String)))
        tableProdukEtalase.Columns.Add(New DataColumn("id_satuan", GetType(String)))
        tableProdukEtalase.Columns.Add(New DataColumn("nama_satuan", GetType(String)))
        tableProdukEtalase.Columns.Add(New DataColumn("qty", GetType(Decimal)))
        GridControl1.DataSource = tableProdukEtalase
    End Sub

    ''' <summary>
    ''' Target rows need no id_etalase, only the unit and its quantity.
    ''' </summary>
    Public Sub createTableSatuanProduk()
        tableProdukSatuan.Columns.Add(New DataColumn("id_satuan", GetType(String)))
        tableProdukSatuan.Columns.Add(New DataColumn("nama_satuan", GetType(String)))
        tableProdukSatuan.Columns.Add(New DataColumn("qty", GetType(Decimal)))
        GridControl2.DataSource = tableProdukSatuan
    End Sub

    ''' <summary>
    ''' InitLookUpRepositorySatuan runs second, so after Load the module's dtProduk refers to the
    ''' unit table. The product lookup keeps its own table, but that table is no longer reachable
    ''' through dtProduk.
    ''' </summary>
    Private Sub form_konversi_satuan_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InitLookUpProduk(SearchLookUpEdit1)
        InitLookUpRepositorySatuan(RepositoryItemSearchLookUpEdit1)

        ' The expiry date starts at the current moment, which passes the date check in Button2.
        DateEdit1.EditValue = Now
        createTableProdukEtalase()
        createTableSatuanProduk()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Adds one source row from the dialog's focused row; it needs a selected product because the
    ''' dialog is given its id.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If Convert.ToString(SearchLookUpEdit1.EditValue) = "" Then
            MsgBox("Produk belum dipilih", vbExclamation, "Informasi")
            Exit Sub
        End If

        Dim dialog As New form_list_produk_etalase()
        dialog.id_produk = Convert.ToString(SearchLookUpEdit1.EditValue)
        If dialog.ShowDialog() = DialogResult.OK Then
            ' AddNewRow opens the new-item row, so the values below are written to
            ' NewItemRowHandle before UpdateCurrentRow commits them as a real row.
            GridView2.AddNewRow()
            GridView2.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, GridView2.Columns("id_satuan"), Convert.ToString(dialog.GridView33.GetRowCellValue(dialog.GridView33.FocusedRowHandle, "id_satuan")))
            ' The grid's nama_satuan takes the dialog's nama_kemasan column.
            GridView2.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, GridView2.Columns("nama_satuan"), Convert.ToString(dialog.GridView33.GetRowCellValue(dialog.GridView33.FocusedRowHandle, "nama_kemasan")))
            ' Quantity starts at 0 for the user to edit in the grid.
            GridView2.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, GridView2.Columns("qty"), 0)
            GridView2.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, GridView2.Columns("nama_etalase"), Convert.ToString(dialog.GridView33.GetRowCellValue(dialog.GridView33.FocusedRowHandle, "nama_etalase")))
            GridView2.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, GridView2.Columns("id_etalase"), Convert.ToString(dialog.GridView33.GetRowCellValue(dialog.GridView33.FocusedRowHandle, "id_etalase")))
            GridView2.UpdateCurrentRow()
        End If
    End Sub

    ''' <summary>
    ''' Checks run in order: product chosen, at least one source row, at least one target row, then
    ''' expiry date. The first failure shows a message and stops.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If Convert.ToString(SearchLookUpEdit1.EditValue) = "" Then
            MsgBox("Produk belum dipilih", vbExclamation, "Informasi")
            Exit Sub
        End If

        If GridView2.RowCount = 0 Then
            MsgBox("Data produk etalase belum ada diinput", vbExclamation, "Informasi")
            Exit Sub
        End If

        If GridView3.RowCount = 0 Then
            MsgBox("Data produk satuan belum ada diinput", vbExclamation, "Informasi")
            Exit Sub
        End If

        ' The cutoff is exactly 24 hours before now. At 10:00 today, a value dated yesterday 09:00
        ' is rejected while yesterday 11:00 passes. An empty editor converts to DateTime.MinValue
        ' and is rejected.
        If Convert.ToDateTime(DateEdit1.EditValue) < Now.AddDays(-1) Then
            MsgBox("Tanggal Expired sudah kurang dari tanggal hari ini", vbExclamation, "Informasi")
            Exit Sub
        End If


        Try
            Dim detail_produk_sumber As New List(Of Produk_Etalase_Konversi)()
            ' Row handles 0 to RowCount - 1 are read as the source rows; each cell value is turned
            ' into a string with ToString.
            For i As Integer = 0 To GridView2.RowCount - 1
                Dim detail As New Produk_Etalase_Konversi()
                detail.id_satuan = GridView2.GetRowCellValue(i, "id_satuan").ToString()
                detail.qty = GridView2.GetRowCellValue(i, "qty").ToString()
                detail.id_etalase = GridView2.GetRowCellValue(i, "id_etalase").ToString()
                detail_produk_sumber.Add(detail)
            Next

            Dim detail_produk_akhir As New List(Of Produk_Satuan_Konversi)()
            For i As Integer = 0 To GridView3.RowCount - 1
                Dim detail As New Produk_Satuan_Konversi()
                detail.id_satuan = GridView3.GetRowCellValue(i, "id_satuan").ToString()
                detail.qty = GridView3.GetRowCellValue(i, "qty").ToString()
                detail_produk_akhir.Add(detail)
            Next

            ' Builds an ampersand-joined key=value body; the two detail lists go in as JSON arrays
            ' produced by JsonConvert.
            pdata = "id_produk=" + Convert.ToString(SearchLookUpEdit1.EditValue)
            pdata += "&expiry_date=" + Format(Convert.ToDateTime(DateEdit1.EditValue), "yyyy-MM-dd")
            pdata += "&detail_produk_sumber=" + JsonConvert.SerializeObject(detail_produk_sumber)
            pdata += "&detail_produk_akhir=" + JsonConvert.SerializeObject(detail_produk_akhir)
            ' Employee, outlet and token come from the shared base_api state rather than this
            ' form.
            pdata += "&id_pegawai=" + base_api.id_user
            pdata += "&id_outlet=" + base_api.id_outlet

            pdata += "&token=" + base_api.token
            Console.WriteLine(pdata)

            ' The POST returns a parsed JSON reply; base_api.sukses reports whether the call
            ' itself reached the server.
            Dim json = base_api.baseUrlCRUD("produk/konversi_satuan", pdata, "POST")
            If base_api.sukses = True Then
                ' The token from the reply replaces the stored one whenever the server answered,
                ' even if the conversion was refused, so the next request sends the fresh token.
                base_api.token = json("token").ToString()
                ' A JSON boolean true in the reply renders as "True" here; anything else counts as
                ' refusal and shows gagal_detail.
                If json("sukses").ToString() = "True" Then
                    base_xml.createXMLLog(base_api.nama + "MELAKUKAN KONVERSI SATUAN PRODUK", pdata)
                    MsgBox("Input data berhasil!", MsgBoxStyle.Information, "Pesan")
                    ' Setting DialogResult closes the form when it was opened with ShowDialog and
                    ' reports OK to the caller.
                    Me.DialogResult = DialogResult.OK
                Else
                    MsgBox(json("gagal_detail"), MsgBoxStyle.Information, "Pesan")
                End If
            Else
                MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            ' Exceptions, including a missing reply key or a null cell value, go only to the
            ' console log; the user gets no message.
            viewErrorCatch(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Delete removes the focused source row, which can unlock the product lookup through
    ''' RowCountChanged.
    ''' </summary>
    Private Sub GridView2_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView2.KeyDown
        If e.KeyCode = Keys.Delete Then
            GridView2.DeleteRow(GridView2.FocusedRowHandle)
        End If
    End Sub

    Private Sub GridView3_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView3.KeyDown
        If e.KeyCode = Keys.Delete Then
            GridView3.DeleteRow(GridView3.FocusedRowHandle)
        End If
    End Sub

    ''' <summary>
    ''' Locks the product choice while source rows exist and unlocks it once they are all deleted;
    ''' target rows in GridView3 do not affect the lock.
    ''' </summary>
    Private Sub GridView2_RowCountChanged(sender As Object, e As EventArgs) Handles GridView2.RowCountChanged
        If GridView2.RowCount = 0 Then
            SearchLookUpEdit1.Enabled = True
        Else
            SearchLookUpEdit1.Enabled = False
        End If
    End Sub
End Class
