' Lists products that need an expiry date in an editable grid and sends each edited row to the
' server. On load, createTable builds the columns of the shared table, then
' tampilDataExpiredProduk fills it from produk/list_need_ed. Committing a row makes
' GridView1_ValidateRow post its product, unit, whole quantity and date to produk/set_ed, and an
' edit form closed with an update refetches the list. Both requests rebuild pdata and carry token,
' which is taken back from the response.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Math
Imports DevExpress.Utils

Public Class form_atur_expired
    Dim pdata As String = ""
    ''' <summary>
    ''' Backs the grid; reloads clear and refill it rather than replace it, so the columns built
    ''' once stay in place.
    ''' </summary>
    Dim table As New DataTable

    ''' <summary>
    ''' Must run once, before any load, because adding a column name the table already has throws.
    ''' </summary>
    Public Sub createTable()
        table.Columns.Add(New DataColumn("id_produk", GetType(String)))
        table.Columns.Add(New DataColumn("qty_kemasan", GetType(Decimal)))
        table.Columns.Add(New DataColumn("id_satuan", GetType(String)))
        table.Columns.Add(New DataColumn("nama_produk", GetType(String)))
        table.Columns.Add(New DataColumn("jenis_produk", GetType(String)))
        table.Columns.Add(New DataColumn("nama_kemasan", GetType(String)))
        table.Columns.Add(New DataColumn("barcode_produk", GetType(String)))
        table.Columns.Add(New DataColumn("qty", GetType(Decimal)))
        ' The only value the user is expected to set; each loaded row starts with the current date
        ' and time here.
        table.Columns.Add(New DataColumn("expiry_date", GetType(Date)))
        GridControl1.DataSource = table
    End Sub

    Private Sub tampilDataExpiredProduk()
        Try
            GridControl1.DataSource = Nothing
            pdata = "kata_kunci="
            pdata &= "&token=" & token
            pdata &= "&id_outlet=" & base_api.id_outlet
            Dim respon As JObject = baseUrlCRUD("produk/list_need_ed", pdata, "GET")
            If sukses = True Then
                ' The token is taken before the success flag is checked, so a refused reply still
                ' refreshes it.
                token = respon("token").ToString
                If respon("sukses").ToString = "True" Then
                    Dim jproduk As List(Of JToken) = respon.Children().ToList
                    For Each item As JProperty In jproduk
                        item.CreateReader()
                        Select Case item.Name
                            Case "data"
                                ' Clearing here makes a reload replace the rows instead of
                                ' appending to them.
                                table.Clear()
                                Dim detail As List(Of AturExpired) = JsonConvert.DeserializeObject(Of List(Of AturExpired))(item.Value.ToString)
                                For Each data As AturExpired In detail
                                    ' qty arrives as text and its dots become commas before
                                    ' parsing with the current culture, so "12.5" becomes "12,5",
                                    ' read as twelve and a half where the comma is the decimal
                                    ' separator.
                                    table.Rows.Add(data.id_produk, Convert.ToDecimal(data.qty_kemasan), data.id_satuan,
                                                   data.nama_produk, data.jenis_produk, data.nama_kemasan, data.barcode_produk, Decimal.Parse(data.qty.Replace(".", ",")), Now)
                                Next
                                GridControl1.DataSource = table
                        End Select
                    Next
                Else
                    MsgBox(respon("gagal_detail"), MsgBoxStyle.Information, "Pesan")
                End If
            Else
                MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            viewErrorCatch(ex)
        End Try
    End Sub

    Private Sub form_atur_expired_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        createTable()
        tampilDataExpiredProduk()
    End Sub

    Private Sub GridView1_EditFormPrepared(sender As Object, e As DevExpress.XtraGrid.Views.Grid.EditFormPreparedEventArgs) Handles GridView1.EditFormPrepared
        Dim parent As Form = TryCast(e.Panel.Parent, Form)
        If parent IsNot Nothing Then parent.StartPosition = FormStartPosition.CenterScreen
    End Sub

    Private Sub GridView1_EditFormHidden(sender As Object, e As DevExpress.XtraGrid.Views.Grid.EditFormHiddenEventArgs) Handles GridView1.EditFormHidden
        If e.Result = DevExpress.XtraGrid.Views.Grid.EditFormResult.Update Then
            ' Reloading shows the server's rows and drops any local edits.
            tampilDataExpiredProduk()
        End If
    End Sub

    Private Sub GridView1_InvalidRowException(sender As Object, e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles GridView1.InvalidRowException
        ' Suppresses the grid's own error dialog, so the column error set during validation is the
        ' only feedback and the row stays in edit.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub GridView1_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView1.ValidateRow
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        Dim id_produk As String = View.GetRowCellValue(View.FocusedRowHandle, "id_produk").ToString
        Dim id_satuan As String = View.GetRowCellValue(View.FocusedRowHandle, "id_satuan").ToString
        ' Convert.ToInt64 rounds to the nearest whole number with ties to even, so 0.5 becomes 0
        ' and is rejected below, while 2.5 is sent as 2.
        Dim qty_value As Int64 = Convert.ToInt64(View.GetRowCellValue(View.FocusedRowHandle, "qty"))
        Dim expiry_date As DateTime = Convert.ToDateTime(View.GetRowCellValue(View.FocusedRowHandle, "expiry_date"))

        ' Rejects the row before any request is made.
        If qty_value = 0 Then
            e.Valid = False
            View.SetColumnError(qty, "Qty masih 0")
            Exit Sub
        End If

        Try
            Dim iseleksi As Integer = GridView1.FocusedRowHandle
            pdata = "id_produk=" & id_produk
            pdata &= "&id_satuan=" & id_satuan
            pdata &= "&qty=" & qty_value
            ' Only the date is sent; the time of day is dropped.
            pdata &= "&expiry_date=" & Format(expiry_date, "yyyy-MM-dd")
            pdata &= "&id_outlet=" & base_api.id_outlet
            pdata &= "&token=" & token
            Dim respon As JObject = baseUrlCRUD("produk/set_ed", pdata, "POST")
            ' The row stays valid even when the server refuses or is unreachable; only the message
            ' reports it.
            If sukses = True Then
                If respon("sukses").ToString = "True" Then
                    token = respon("token").ToString
                    ' Logged only after the server accepts the change.
                    createXMLLog(nama & "MELAKUKAN update tanggal expired", pdata)
                    MsgBox("Data berhasil diubah!", vbInformation, "Pesan")
                Else
                    MsgBox(respon("gagal_detail"), MsgBoxStyle.Information, "Pesan")
                End If
            Else
                MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            viewErrorCatch(ex)
        End Try
    End Sub
End Class
