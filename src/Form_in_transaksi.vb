' Lists sales transactions fetched from the server for a date range, then passes the
' double-clicked row to another form according to mode. Load sets both date pickers to now and
' builds the table's seven columns. Button1 checks the range and calls tampilDataPenjualan, which
' sends a GET request carrying the shared token, keeps the token that comes back, and refills the
' table from the reply's "data" array. The double-click handler reads the focused row's cells and
' fills the laporan form or opens a piutang or retur dialog. Set mode before the form is used,
' since it picks both the filter and the target.
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports MySql.Data.MySqlClient
Public Class Form_in_transaksi
    ''' <summary>
    ''' mode is "laporan", "piutang" or "retur", and is read by the search and
    ''' double-click handlers.
    ''' </summary>
    Public mode, id_penjualan_temp, id_customer_temp, nama, nomor As String
    Dim pdata As String = ""
    ''' <summary>
    ''' Built once on Load and reused by every search. Running createtable a second time would try
    ''' to add columns whose names already exist, which DataTable rejects.
    ''' </summary>
    Dim table As New DataTable
    Private Sub Form_in_transaksi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        DateEdit1.EditValue = Now
        DateEdit2.EditValue = Now
        createtable()

    End Sub
    Public Sub createtable()
        table.Columns.Add(New DataColumn("id_penjualan", GetType(String)))
        table.Columns.Add(New DataColumn("nomor_nota", GetType(String)))
        table.Columns.Add(New DataColumn("tanggal_transaksi", GetType(DateTime)))
        table.Columns.Add(New DataColumn("id_customer", GetType(String)))
        table.Columns.Add(New DataColumn("nama_customer", GetType(String)))
        table.Columns.Add(New DataColumn("jatuh_tempo", GetType(DateTime)))
        table.Columns.Add(New DataColumn("sisa_kredit", GetType(Decimal)))
        GridControl1.DataSource = table
    End Sub


    Private Sub tampilDataPenjualan(ByVal utang_only As String, ByVal start_date As String, ByVal end_date As String)
        Try
            ' The grid is unbound first, so a failed request or a reply with no "data" leaves it
            ' empty until the next successful search.
            GridControl1.DataSource = Nothing
            pdata = "utang_only=" & utang_only
            pdata = pdata & "&start_date=" & start_date
            pdata = pdata & "&end_date=" & end_date
            pdata = pdata & "&token=" & token
            Dim jReader As JObject = baseUrlCRUD("penjualan/list", pdata, "GET")
            If sukses = True Then
                token = jReader("token").ToString
                ' Newtonsoft renders a JSON true as "True", so this check matches a boolean sukses
                ' field.
                If jReader("sukses").ToString = "True" Then
                    Dim listRespons As List(Of JToken) = jReader.Children().ToList
                    For Each content As JProperty In listRespons
                        content.CreateReader()
                        Select Case content.Name
                            Case "data"
                                table.Clear()
                                ' A date that Convert.ToDateTime cannot parse throws inside the
                                ' loop. The catch then reports it, leaving the table holding only
                                ' the rows added so far and the grid unbound.
                                Dim listData = JsonConvert.DeserializeObject(Of List(Of Penjualan))(content.Value.ToString)
                                For Each data As Penjualan In listData
                                    table.Rows.Add({data.id_penjualan, data.nomor_nota, Convert.ToDateTime(data.tanggal_transaksi), data.id_customer, data.nama_customer, Convert.ToDateTime(data.jatuh_tempo), data.sisa_kredit})
                                Next
                                GridControl1.DataSource = table
                        End Select
                    Next
                Else
                    MsgBox(jReader("gagal_detail"), MsgBoxStyle.Information, "Pesan")
                End If
            Else
                MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            viewErrorCatch(ex)
        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Only a start later than the end is rejected. Equal dates pass, so the default of both
        ' pickers on today gives a one-day search.
        If Convert.ToDateTime(DateEdit1.EditValue) > Convert.ToDateTime(DateEdit2.EditValue) Then
            MsgBox("Tanggal yang dimasukkan keliru")
        Else
            ' Piutang asks the server for "1" in utang_only, while every other mode sends it
            ' empty. The dates lose their time part through the yyyy-MM-dd format.
            If mode = "piutang" Then
                tampilDataPenjualan("1", Format(Convert.ToDateTime(DateEdit1.EditValue), "yyyy-MM-dd"), Format(Convert.ToDateTime(DateEdit2.EditValue), "yyyy-MM-dd"))
            Else
                tampilDataPenjualan("", Format(Convert.ToDateTime(DateEdit1.EditValue), "yyyy-MM-dd"), Format(Convert.ToDateTime(DateEdit2.EditValue), "yyyy-MM-dd"))
            End If

        End If
    End Sub

    Private Sub GridView1_DoubleClick(sender As Object, e As EventArgs) Handles GridView1.DoubleClick
        ' Group or header rows are ignored, and the form then stays open.
        If Not GridView1.IsDataRow(GridView1.FocusedRowHandle) Then Exit Sub
        If mode = "laporan" Then
            form_laporan_penjualan.TextEdit1.Text = GridView1.GetRowCellValue(GridView1.FocusedRowHandle, id_penjualan).ToString
            form_laporan_penjualan.txttransaksi.EditValue = GridView1.GetRowCellValue(GridView1.FocusedRowHandle, nomor_nota).ToString
        ElseIf mode = "piutang" Then
            ' A new dialog is created on each double-click and shown modally, so this form closes
            ' only after that dialog returns.
            Dim input_piutang As New form_input_piutang
            input_piutang.TxtTransaksi.Text = GridView1.GetRowCellValue(GridView1.FocusedRowHandle, nomor_nota).ToString
            input_piutang.id = GridView1.GetRowCellValue(GridView1.FocusedRowHandle, id_penjualan).ToString
            input_piutang.id_customer = GridView1.GetRowCellValue(GridView1.FocusedRowHandle, id_customer).ToString
            input_piutang.TxtCustomer.Text = GridView1.GetRowCellValue(GridView1.FocusedRowHandle, nama_customer).ToString
            input_piutang.Txttgl.Text = GridView1.GetRowCellValue(GridView1.FocusedRowHandle, tanggal_transaksi).ToString
            input_piutang.TxtJatuh.Text = GridView1.GetRowCellValue(GridView1.FocusedRowHandle, jatuh_tempo).ToString
            input_piutang.TxtSisa.Text = GridView1.GetRowCellValue(GridView1.FocusedRowHandle, sisa_kredit).ToString
            input_piutang.ShowDialog()
        ElseIf mode = "retur" Then
            Dim input_retur As New form_input_retur_penjualan
            input_retur.id_penjualan = GridView1.GetRowCellValue(GridView1.FocusedRowHandle, id_penjualan).ToString
            input_retur.id_customer = GridView1.GetRowCellValue(GridView1.FocusedRowHandle, id_customer).ToString
            input_retur.txttransaksi.Text = GridView1.GetRowCellValue(GridView1.FocusedRowHandle, nomor_nota).ToString
            input_retur.Txtcustomer.Text = GridView1.GetRowCellValue(GridView1.FocusedRowHandle, nama_customer).ToString
            input_retur.ShowDialog()
        End If
        ' The picker closes after any double-click on a data row, whatever the mode.
        Me.Close()
    End Sub
End Class
