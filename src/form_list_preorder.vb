' Shows purchase preorders for a date range in a grid, fetched from the server's preorder list
' endpoint. The caller sets the public flags before the form loads, and those flags choose the
' server-side filters. On load, the table columns are created once and today's preorders are
' fetched. The search button refetches using the chosen dates. Double-clicking the grid closes the
' form with an OK result.
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Public Class form_list_preorder
    ''' <summary>
    ''' Query string that each fetch rebuilds from scratch.
    ''' </summary>
    Dim pdata As String = ""
    Public is_pembelian As Boolean = False
    Public is_open As Boolean = False
    Public is_acc As Boolean = False
    Public is_order As Boolean = False
    Public is_done_force As Boolean = False
    ''' <summary>
    ''' Shared by every fetch: its columns are added once, then its rows are cleared and refilled on
    ''' each successful response.
    ''' </summary>
    Dim tablePO As New DataTable

    ''' <summary>
    ''' Call only once, because a second call would add columns with names that already exist.
    ''' </summary>
    Public Sub createtablePO()
        tablePO.Columns.Add(New DataColumn("id_preorder", GetType(String)))
        tablePO.Columns.Add(New DataColumn("nomor_preorder", GetType(String)))
        tablePO.Columns.Add(New DataColumn("status", GetType(String)))
        tablePO.Columns.Add(New DataColumn("ordered_datetime", GetType(String)))
        tablePO.Columns.Add(New DataColumn("keterangan", GetType(String)))
        tablePO.Columns.Add(New DataColumn("id_supplier", GetType(String)))
        tablePO.Columns.Add(New DataColumn("nama_supplier", GetType(String)))
        tablePO.Columns.Add(New DataColumn("deposit_supplier", GetType(String)))
        tablePO.Columns.Add(New DataColumn("nama_pegawai_acc", GetType(String)))
        GridControl4.DataSource = tablePO
    End Sub

    Private Sub tampilDataPoPembelian(start_date As String, end_date As String)
        Try
            ' The grid is detached first and reattached only when data arrives, so it stays empty
            ' after a failed request.
            GridControl4.DataSource = Nothing

            pdata = "no_preorder="
            pdata &= "&id_supplier="
            pdata &= "&id_pegawai="
            pdata &= "&id_produk="
            pdata &= "&ordered_only=" & If(is_pembelian, "1", If(is_done_force, "1", ""))
            pdata &= "&open_only=" & If(is_open, "1", "")
            ' Priority is is_acc, then is_done_force, then is_order; if none is set, the value is
            ' empty.
            pdata &= "&acc_only=" & If(is_acc, "1", If(is_done_force, "1", If(is_order, "1", "")))
            pdata &= "&start_date=" & start_date
            pdata &= "&end_date=" & end_date
            pdata &= "&id_outlet=" & base_api.id_outlet
            pdata &= "&token=" & token

            Dim json = baseUrlCRUD("pembelian/preorder/list", pdata, "GET")
            If sukses Then
                ' The token returned by the response replaces the stored one, so the next request
                ' sends the new token.
                token = json("token").ToString
                If json("sukses").ToString = "True" Then
                    Dim results = json.Children().ToList
                    For Each item As JProperty In results
                        item.CreateReader()
                        Select Case item.Name
                            Case "data"

                                tablePO.Clear()
                                Dim listPreorder As List(Of Preorder) = JsonConvert.DeserializeObject(Of List(Of Preorder))(item.Value.ToString)


                                For Each datax In listPreorder
                                    tablePO.Rows.Add({datax.id_preorder, datax.nomor_preorder, datax.status, datax.ordered_datetime, datax.keterangan, datax.id_supplier, datax.nama_supplier, datax.deposit_supplier, datax.nama_pegawai_acc})
                                Next

                                GridControl4.DataSource = tablePO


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

    Private Sub form_list_preorder_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        DateEdit1.EditValue = Now()
        DateEdit5.EditValue = Now()
        createtablePO()
        ' Both bounds are today, so the first list covers a single day.
        tampilDataPoPembelian(Format(Now(), "yyyy-MM-dd"), Format(Now(), "yyyy-MM-dd"))
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        ' DateEdit5 is the start date and DateEdit1 the end date; equal dates are accepted.
        If Convert.ToDateTime(DateEdit5.EditValue).Date > Convert.ToDateTime(DateEdit1.EditValue).Date Then
            MsgBox("Tanggal yang dimasukkan keliru")
        Else
            tampilDataPoPembelian(Format(Convert.ToDateTime(DateEdit5.EditValue), "yyyy-MM-dd"), Format(Convert.ToDateTime(DateEdit1.EditValue), "yyyy-MM-dd"))
        End If
    End Sub

    Private Sub GridView4_DoubleClick(sender As Object, e As EventArgs) Handles GridView4.DoubleClick
        ' Setting DialogResult closes the form when it is shown as a dialog.
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
