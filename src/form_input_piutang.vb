' Records payments against one sale's receivable and shows its payment history. Load builds the
' grid table and fills it from the server with a GET, and each save posts a payment, recalculates
' the remaining balance locally and reloads the history. Every server call sends the shared token
' and replaces it with the one returned. The two check boxes fill the cash or deposit amount
' before saving, and the print button previews a report for the same sale.
Imports DevExpress.XtraReports.UI
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Public Class form_input_piutang
    ''' <summary>
    ''' Query-string buffer that is rebuilt from scratch by each request method before use.
    ''' </summary>
    Dim pdata As String = ""
    ''' <summary>
    ''' Must be set before the form loads, because Load uses it at once; it is sent as id_transaksi
    ''' when listing and as id_penjualan when paying or printing.
    ''' </summary>
    Public id As String
    Public id_customer As String
    ''' <summary>
    ''' Columns are added once by create_table; each reload clears and refills the rows, so the grid
    ''' keeps the same schema.
    ''' </summary>
    Dim table As New DataTable
    Private Sub form_input_piutang_Load(sender As Object, e As EventArgs) Handles Me.Load
        TextEdit4.EditValue = nama
        create_table()
        TxtDeposit.EditValue = "0"
        Txtbayar.EditValue = "0"

        tampilDataPiutang(Me.id)
        ' Whatever TxtSisa holds at load time decides whether payment entry is possible; a balance
        ' of 0 locks every input that could post a payment.
        If Convert.ToDecimal(TxtSisa.EditValue) = 0 Then
            Txtbayar.Enabled = False
            CheckEdit1.Enabled = False
            CheckEdit2.Enabled = False
            Button3.Enabled = False
            RichTextBox1.Enabled = False
        End If

    End Sub
    Public Sub create_table()
        table.Columns.Add(New DataColumn("waktu_created", GetType(String)))
        table.Columns.Add(New DataColumn("penggunaan_deposit", GetType(Decimal)))
        table.Columns.Add(New DataColumn("nilai_bayar", GetType(Decimal)))
        table.Columns.Add(New DataColumn("keterangan", GetType(String)))

        GridControl1.DataSource = table

    End Sub
    Private Sub tampilDataPiutang(id As String)
        Try
            ' The grid is detached while loading and reattached only when the response has a
            ' "data" property.
            GridControl1.DataSource = Nothing
            pdata = "id_transaksi=" + id
            pdata &= "&token=" + token
            Dim data As JObject = baseUrlCRUD("penjualan/list_piutang", pdata, "GET")

            If sukses = True Then
                token = data("token").ToString
                ' The response flag is compared as text, so only the exact string "True" counts as
                ' success.
                If data("sukses").ToString = "True" Then
                    Dim res As List(Of JToken) = data.Children().ToList
                    For Each item As JProperty In res
                        item.CreateReader()
                        Select Case item.Name
                            Case "data"
                                table.Clear()
                                ' Values are added in the same order as the columns in
                                ' create_table; changing either order misaligns the grid.
                                Dim Data_pembayaran As List(Of PembayaranPiutang) = JsonConvert.DeserializeObject(Of List(Of PembayaranPiutang))(item.Value.ToString())
                                For Each row As PembayaranPiutang In Data_pembayaran
                                    table.Rows.Add(row.waktu_created, row.penggunaan_deposit, row.nilai_bayar, row.keterangan)
                                Next
                                GridControl1.DataSource = table
                        End Select
                    Next

                Else
                    MsgBox(data("gagal_detail"), MsgBoxStyle.Information, "Pesan")
                End If
            Else
                MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            viewErrorCatch(ex)
        End Try
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Me.Close()

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        'Validasi
        If Convert.ToDecimal(Txtbayar.EditValue) > Convert.ToDecimal(TxtSisa.EditValue) Then
            MsgBox("Tidak boleh mengisi nilai bayar melebihi sisa pembayaran.", MsgBoxStyle.Information)
            Txtbayar.Select()
        ElseIf Convert.ToDecimal(Txtbayar.EditValue) = 0 And Convert.ToDecimal(TxtDeposit.EditValue) = 0 Then
            MsgBox("Silakan mengisi terlebih dahulu jumlah bayar.", MsgBoxStyle.Information)
            Txtbayar.Select()
        Else
            Try
                pdata = "id_penjualan=" + id
                pdata &= "&id_pegawai=" + id_user
                pdata &= "&penggunaan_deposit=" & Decimal.Parse(TxtDeposit.Text, Globalization.NumberStyles.Currency)
                ' Only the free-text note is URL-escaped; the amounts are plain decimals.
                pdata &= "&keterangan=" + Uri.EscapeDataString(RichTextBox1.Text)
                pdata &= "&nilai_bayar=" & Decimal.Parse(Txtbayar.Text, Globalization.NumberStyles.Currency)
                pdata &= "&token=" + token
                Dim data As JObject = baseUrlCRUD("penjualan/pembayaran_piutang", pdata, "POST")
                If sukses = True Then
                    token = data("token").ToString
                    If data("sukses").ToString = "True" Then
                        MsgBox("Input data berhasil!", MsgBoxStyle.Information, "Pesan")
                        ' Remaining balance is worked out locally rather than re-read from the
                        ' server, e.g. remaining 500,000 − deposit 100,000 − cash 150,000 =
                        ' 250,000. The server uses no more deposit than is still owed, so it
                        ' never goes below 0. Currency style lets the masked text, with symbol
                        ' and group separators, parse.
                        Dim sisabayar As Decimal = Math.Max(0D, Decimal.Parse(TxtSisa.Text, Globalization.NumberStyles.Currency) - Decimal.Parse(TxtDeposit.Text, Globalization.NumberStyles.Currency) - Decimal.Parse(Txtbayar.Text, Globalization.NumberStyles.Currency))
                        TxtSisa.EditValue = sisabayar

                        If sisabayar = 0 Then
                            Txtbayar.Enabled = False
                            CheckEdit1.Enabled = False
                            CheckEdit2.Enabled = False
                            Button3.Enabled = False
                            RichTextBox1.Enabled = False
                        End If

                        ' The inputs are reset before the history reloads. Unchecking the boxes
                        ' also fires their handlers, which set the same zero values again.
                        RichTextBox1.Text = ""
                        Txtbayar.EditValue = "0"
                        TxtDeposit.EditValue = "0"
                        CheckEdit1.Checked = False
                        CheckEdit2.Checked = False
                        tampilDataPiutang(id)
                    Else
                        MsgBox(data("gagal_detail"), MsgBoxStyle.Information, "Pesan")
                    End If
                Else
                    MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information)
                End If
            Catch ex As Exception
                viewErrorCatch(ex)
            End Try
        End If
    End Sub

    Private Sub CheckEdit1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit1.CheckedChanged
        If CheckEdit1.Checked = True Then
            ' Copies the whole remaining balance into the cash field; unchecking sets it back to 0
            ' and discards any amount typed by hand.
            Txtbayar.EditValue = TxtSisa.EditValue
        Else
            Txtbayar.EditValue = 0
        End If
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ' Printing needs at least one payment row in the history grid.
        If GridView3.RowCount = 0 Then
            MsgBox("Silakan melakukan pembayaran piutang terlebih dahulu sebelum melakukan cetak.", MsgBoxStyle.Information, "Pesan")
        Else

            ' Create a report.
            Dim report As New report_piutang

            report.Parameters("id_penjualan").Value = id
            ' Hiding the parameter keeps the preview from asking the user for the sale id.
            report.Parameters("id_penjualan").Visible = False

            ' The document is built before the preview tool is created, so the preview opens
            ' already rendered.
            report.CreateDocument()

            ' Create a print tool.
            Dim tool As New ReportPrintTool(report)

            ' Invoke the Preview form.
            tool.ShowPreviewDialog()
        End If
    End Sub

    Private Sub CheckEdit2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit2.CheckedChanged
        If CheckEdit2.Checked = True Then
            Dim url_customer As String = "customer/list?id_customer=" & id_customer
            Dim dtCustomer As DataTable = dataMaster(url_customer)
            ' Reads the customer's first row and uses column 6 as the deposit balance. Only an
            ' exact "0" string counts as no deposit; in that case the box is unchecked again,
            ' which reruns this handler and clears the deposit field.
            If dtCustomer.Rows(0).Item(6).ToString = "0" Then
                TxtDeposit.Text = "0"
                MsgBox("Customer ini tidak mempunyai deposit yang dapat digunakan.", MsgBoxStyle.Information, "Pesan")
                CheckEdit2.Checked = False
            Else
                TxtDeposit.Text = dtCustomer.Rows(0).Item(6).ToString
            End If
        Else
            TxtDeposit.Text = "0"
        End If
    End Sub
End Class
