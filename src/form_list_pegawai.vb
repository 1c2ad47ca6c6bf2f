' Shows a grid of employees that have no linked account, fetched from the server's "pegawai/list"
' endpoint. On load, createTable gives the shared DataTable its three columns and binds it, then
' tampilDataPegawai builds the query, calls base_api, stores the returned token and adds matching
' rows. Double-clicking the grid sets DialogResult to OK.
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System

Public Class form_list_pegawai
    Dim pdata As String = ""
    ''' <summary>
    ''' Rows are added by column position, so createTable must run before tampilDataPegawai. Rows
    ''' are never cleared here, so each call appends.
    ''' </summary>
    Dim table As New DataTable
    Private Sub tampilDataPegawai(ByVal katakunci As String)
        Try
            GridControl1.DataSource = Nothing
            ' Plain assignment starts the query string afresh on each call.
            pdata = "katakunci=" + katakunci
            pdata = pdata + "&jabatan="
            pdata = pdata + "&lengkap="
            pdata = pdata + "&w_akun=1"
            pdata = pdata + "&no_deleted=1"
            pdata = pdata + "&deleted_only="
            pdata = pdata + "&id_outlet=" + base_api.id_outlet
            pdata = pdata + "&token=" + base_api.token

            Dim obj As JObject = base_api.baseUrlCRUD("pegawai/list", pdata, "GET")
            If base_api.sukses = True Then
                ' The token from each response replaces the stored one, so the next request sends
                ' the fresh value.
                base_api.token = obj("token").ToString()
                ' A JSON boolean's ToString gives "True", hence the string comparison.
                If obj("sukses").ToString() = "True" Then
                    Dim jData As List(Of JToken) = obj.Children().ToList()
                    For Each item As JProperty In jData
                        item.CreateReader()
                        Select Case item.Name
                            Case "data"
                                Dim listPegawai As List(Of Akun) = JsonConvert.DeserializeObject(Of List(Of Akun))(item.Value.ToString())
                                For Each itemPegawai As Akun In listPegawai
                                    ' In VB a Nothing string equals "", so a null id_akun passes
                                    ' as well as an empty one.
                                    If Convert.ToString(itemPegawai.id_akun) = "" Then
                                        table.Rows.Add(itemPegawai.id_pegawai, itemPegawai.nama_pegawai, itemPegawai.jabatan)
                                    End If
                                Next
                                GridControl1.DataSource = table
                        End Select
                    Next
                Else
                    MsgBox(obj("gagal_detail"), vbInformation, "Pesan")
                End If
            Else
                MsgBox("Tidak Tersambung Ke Server!", vbInformation)
            End If

        Catch ex As Exception
            viewErrorCatch(ex)
        End Try
    End Sub
    Sub createTable()
        table.Columns.Add(New DataColumn("id_pegawai", GetType(String)))
        table.Columns.Add(New DataColumn("nama_pegawai", GetType(String)))
        table.Columns.Add(New DataColumn("jabatan", GetType(String)))
        GridControl1.DataSource = table
    End Sub
    Private Sub form_list_pegawai_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        createTable()
        tampilDataPegawai("")
    End Sub

    Private Sub GridView1_DoubleClick(sender As Object, e As EventArgs) Handles GridView1.DoubleClick
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
