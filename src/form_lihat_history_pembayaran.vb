Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

''' <summary>
''' Shows the payable payments recorded on one purchase. The caller sets id_pembelian before the
''' form loads.
''' </summary>
Public Class form_lihat_history_pembayaran
    ''' <summary>
    ''' Must be set before Load; with the empty default, an empty id is sent.
    ''' </summary>
    Public id_pembelian As String = ""
    ''' <summary>
    ''' Rebuilt on each call, so a value from an earlier request is never carried over.
    ''' </summary>
    Dim pdata As String = ""
    ''' <summary>
    ''' Typed columns make both amount columns Decimal, so the grid sorts and sums them as numbers.
    ''' </summary>
    Dim table As New DataTable

    Private Sub form_lihat_history_pembayaran_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        table.Columns.Add(New DataColumn("waktu_created", GetType(String)))
        table.Columns.Add(New DataColumn("pemakaian_deposit", GetType(Decimal)))
        table.Columns.Add(New DataColumn("nilai_bayar", GetType(Decimal)))
        table.Columns.Add(New DataColumn("keterangan", GetType(String)))
        table.Columns.Add(New DataColumn("nama_admin", GetType(String)))
        ' Bound first so the empty columns show at once; the call below unbinds the grid and binds
        ' it again after a successful reply.
        GridControl1.DataSource = table
        Call tampilDataHistoryPembayaran()
    End Sub

    Private Sub tampilDataHistoryPembayaran()
        Try
            ' The grid stays unbound unless the reply is accepted, so a failed, refused or
            ' throwing request leaves it empty.
            GridControl1.DataSource = Nothing
            pdata = "id_pembelian=" & id_pembelian
            pdata &= "&token=" & token
            Dim data As JObject = baseUrlCRUD("pembelian/list_pembayaran_utang", pdata, "GET")
            If sukses = True Then
                token = data("token").ToString
                If data("sukses").ToString = "True" Then
                    ' Walks every property of the reply but acts only on data; keys such as token
                    ' and sukses fall through the Select.
                    For Each item As JProperty In data.Children().ToList
                        Select Case item.Name
                            Case "data"
                                ' Clearing first means calling this again replaces the rows
                                ' instead of adding copies.
                                table.Clear()
                                For Each row As HistoryPembayaran In JsonConvert.DeserializeObject(Of List(Of HistoryPembayaran))(item.Value.ToString)
                                    ' An amount that Convert.ToDecimal cannot read throws into the
                                    ' Catch, and the grid stays unbound.
                                    table.Rows.Add(row.waktu_created, Convert.ToDecimal(row.pemakaian_deposit), Convert.ToDecimal(row.nilai_bayar), row.keterangan, row.nama_admin)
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

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
