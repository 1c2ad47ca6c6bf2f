' Maintains the outlet's list of units in a DevExpress grid backed by a local DataTable. Load
' builds the table's columns and then fetches the list from the server. A new row typed into the
' grid is validated and posted to the server, and closing the edit form with Update fetches the
' list again. Every request sends the shared token and stores the token that the response returns.
Imports Penjualanretail_lorvetor.Module_Function
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Public Class form_satuan
    ''' <summary>
    ''' Holds the rows the grid shows; createTable adds its columns, and each fetch replaces its
    ''' rows.
    ''' </summary>
    Dim table As New DataTable
    ''' <summary>
    ''' Request body shared by the fetch and the post; each of them rebuilds it from scratch before
    ''' sending.
    ''' </summary>
    Dim pdata As String = ""
    Private Sub tampilDataSatuan(ByVal katakunci As String)
        GridControl1.DataSource = Nothing

        pdata = "id_outlet=" & base_api.id_outlet
        pdata = pdata & "&token=" & token

        Dim readData As JObject = baseUrlCRUD("produk/satuan/list", pdata, "GET")

        If sukses Then
            ' The response's token replaces the stored one before the outcome is checked, so a
            ' refused request still updates it.
            token = readData("token").ToString
            If readData("sukses").ToString = "True" Then
                Dim AllData As List(Of JToken) = readData.Children().ToList
                Dim item As JProperty
                For Each item In AllData
                    item.CreateReader()
                    Select Case item.Name
                        Case "data"
                            ' Only rows are cleared and the columns stay, so createTable must
                            ' already have run.
                            table.Clear()
                            Dim data As List(Of Satuan) = JsonConvert.DeserializeObject(Of List(Of Satuan))(item.Value.ToString)
                            For Each x As Satuan In data
                                ' Values go in by position, and is_paten arrives as a numeric
                                ' string: "1" becomes 1 and then True, while "0" becomes False.
                                table.Rows.Add(x.id, x.nama, Convert.ToDecimal(x.qty), Convert.ToBoolean(Convert.ToInt16(x.is_paten)))
                            Next
                            GridControl1.DataSource = table
                    End Select

                Next
            Else
                MsgBox(readData("gagal_detail"), MsgBoxStyle.Information, "Pesan")
            End If
        Else
            MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information)
        End If


    End Sub

    Public Sub createTable()
        ' Column order must match the positional Rows.Add in tampilDataSatuan. id has no grid
        ' column but stays in the row.
        table.Columns.Add(New DataColumn("id", GetType(String)))
        table.Columns.Add(New DataColumn("nama", GetType(String)))
        table.Columns.Add(New DataColumn("qty", GetType(Decimal)))
        table.Columns.Add(New DataColumn("is_paten", GetType(Boolean)))
        GridControl1.DataSource = table
    End Sub

    Private Sub form_satuan_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The columns must exist before the fetch adds rows to the table.
        createTable()
        tampilDataSatuan("")
    End Sub

    Private Sub GridView1_EditFormPrepared(sender As Object, e As DevExpress.XtraGrid.Views.Grid.EditFormPreparedEventArgs) Handles GridView1.EditFormPrepared
        ' When the edit panel is hosted in its own Form, that form opens centred on the screen.
        Dim editForm As Form = TryCast(e.Panel.Parent, Form)
        If editForm IsNot Nothing Then editForm.StartPosition = FormStartPosition.CenterScreen
    End Sub

    Private Sub GridView1_EditFormHidden(sender As Object, e As DevExpress.XtraGrid.Views.Grid.EditFormHiddenEventArgs) Handles GridView1.EditFormHidden
        If e.Result = DevExpress.XtraGrid.Views.Grid.EditFormResult.Update Then
            ' After a saved edit, the grid rows are replaced with the server's current list.
            tampilDataSatuan("")
        End If
    End Sub

    Private Sub GridView1_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView1.ValidateRow
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        Dim nama_satuan, qty As String
        Dim is_paten As Boolean
        nama_satuan = View.GetRowCellValue(View.FocusedRowHandle, Me.nama).ToString()
        qty = View.GetRowCellValue(View.FocusedRowHandle, Me.qty).ToString()
        is_paten = Convert.ToBoolean(View.GetRowCellValue(View.FocusedRowHandle, Me.is_paten))
        Dim readData As JObject
        ' A blank or whitespace-only name blocks the row, and nothing is sent.
        If nama_satuan.Trim.Length = 0 Then
            e.Valid = False
            View.SetColumnError(Me.nama, "Nama harus diisi")
        End If
        ' Only the new-item row is posted; edits to existing rows pass validation without any
        ' request.
        If e.Valid AndAlso GridView1.IsNewItemRow(View.FocusedRowHandle) Then
            Try
                pdata = "nama=" & Uri.EscapeDataString(nama_satuan)
                pdata = pdata & "&is_paten=" & If(is_paten, "1", "0")
                ' qty is sent only for a fixed unit; with is_paten False and qty 5, the body
                ' carries "&qty=" with no value.
                pdata = pdata & "&qty=" & If(is_paten, qty, "")
                pdata = pdata & "&id_outlet=" & base_api.id_outlet
                pdata = pdata & "&token=" & token

                readData = baseUrlCRUD("produk/satuan/input", pdata, "POST")

                If sukses Then
                    token = readData("token").ToString
                    If readData("sukses").ToString = "True" Then
                        createXMLLog(base_api.nama & "MELAKUKAN PENAMBAHAN Satuan", pdata)
                        MsgBox("Input data berhasil!", MsgBoxStyle.Information, "Pesan")
                    Else
                        MsgBox(readData("gagal_detail"), MsgBoxStyle.Information, "Pesan")
                    End If
                Else
                    MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information)
                End If
            Catch ex As Exception
                ' Errors here are reported without setting e.Valid to False, so the row is still
                ' accepted into the grid.
                viewErrorCatch(ex)
            End Try
        End If
    End Sub

    Private Sub GridView1_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView1.InitNewRow
        ' New rows start with qty 0 and is_paten False, so ValidateRow reads set values rather
        ' than empty cells.
        GridView1.SetRowCellValue(e.RowHandle, qty, 0)
        GridView1.SetRowCellValue(e.RowHandle, is_paten, False)
    End Sub
End Class
