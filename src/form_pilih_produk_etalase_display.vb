' Lets the user pick a product stock line from one of two sources, display or etalase, each listed
' in its own grid. On load, the two DataTables get their column schemas and are bound to
' GridControl22 and GridControl23. Each table is then filled from its own server list call,
' filtered by the caller-set id_produk_pembelian and sending the current session token, which
' every successful response replaces. A double-click on either grid view closes the dialog with OK
' and records the chosen source in jenis_sumber, for the caller to read after the dialog returns.
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Public Class form_pilih_produk_etalase_display
    ''' <summary>
    ''' Set by the caller before the form loads; both list requests send it as the id_produk filter,
    ''' and the row loops compare it against empty.
    ''' </summary>
    Public id_produk_pembelian As String = ""
    Public id_satuan_produk As String = ""
    ''' <summary>
    ''' Stays empty until a double-click sets it to DISPLAY or ETALASE.
    ''' </summary>
    Public jenis_sumber As String = ""
    ''' <summary>
    ''' Query string shared by both list calls and rebuilt from scratch at the start of each one.
    ''' </summary>
    Dim pdata As String = ""
    Dim tableCariProdukDisplay As New DataTable
    Dim tableCariProdukEtalase As New DataTable

    ''' <summary>
    ''' Fetches the display stock list and reloads tableCariProdukDisplay; the grid is unbound first
    ''' and rebound only after every row is added.
    ''' </summary>
    Private Sub tampilDataCariProdukDisplay(ByVal id_produk As String, ByVal id_display As String)
        GridControl22.DataSource = Nothing
        pdata = "id_produk=" & id_produk_pembelian
        pdata += "&id_display=" & id_display
        pdata += "&token=" & base_api.token
        pdata += "&id_outlet=" & base_api.id_outlet
        Dim data As JObject = base_api.baseUrlCRUD("etalase/list_produk_display", pdata, "GET")
        If base_api.sukses Then
            ' Each response carries a fresh token that later calls must send, so it is stored
            ' before the sukses flag is checked.
            base_api.token = data("token").ToString
            If data("sukses").ToString = "True" Then
                Dim items As List(Of JToken) = data.Children().ToList
                ' Only the data property becomes rows; token, sukses and any other property fall
                ' through the Select Case.
                For Each item As JProperty In items
                    item.CreateReader()
                    Select Case item.Name
                        Case "data"
                            ' Clear drops the old rows but keeps the columns made by
                            ' createTableCariProdukDisplay.
                            tableCariProdukDisplay.Clear()
                            Dim units As List(Of CariProdukDisplay) = JsonConvert.DeserializeObject(Of List(Of CariProdukDisplay))(item.Value.ToString)
                            For Each unit As CariProdukDisplay In units
                                If id_satuan_produk = unit.id_satuan And Not id_produk_pembelian = "" Then
                                    ' Values are passed in the table's column order. A qty of
                                    ' "2.5" becomes "2,5", and Convert.ToDecimal parses it with
                                    ' the current culture, so the result depends on that culture
                                    ' using a comma as the decimal separator.
                                    tableCariProdukDisplay.Rows.Add(unit.id_produk, unit.nama_produk, unit.barcode_produk, unit.id_satuan, unit.nama_satuan, Convert.ToDecimal(unit.qty.Replace(".", ",")), unit.id_display, unit.nama_display)
                                Else
                                    tableCariProdukDisplay.Rows.Add(unit.id_produk, unit.nama_produk, unit.barcode_produk, unit.id_satuan, unit.nama_satuan, Convert.ToDecimal(unit.qty.Replace(".", ",")), unit.id_display, unit.nama_display)
                                End If
                            Next
                            GridControl22.DataSource = tableCariProdukDisplay
                    End Select
                Next

            Else
                MsgBox(data("gagal_detail"), MsgBoxStyle.Information, "Pesan")
            End If
        Else
            MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Must run once before any fill, because Rows.Add relies on this column order; a second call
    ''' throws a DuplicateNameException.
    ''' </summary>
    Public Sub createTableCariProdukDisplay()
        tableCariProdukDisplay.Columns.Add(New DataColumn("id_produk", GetType(String)))
        tableCariProdukDisplay.Columns.Add(New DataColumn("nama_produk", GetType(String)))
        tableCariProdukDisplay.Columns.Add(New DataColumn("barcode_produk", GetType(String)))
        tableCariProdukDisplay.Columns.Add(New DataColumn("id_satuan", GetType(String)))
        tableCariProdukDisplay.Columns.Add(New DataColumn("nama_satuan", GetType(String)))
        tableCariProdukDisplay.Columns.Add(New DataColumn("qty", GetType(Decimal)))
        tableCariProdukDisplay.Columns.Add(New DataColumn("id_display", GetType(String)))
        tableCariProdukDisplay.Columns.Add(New DataColumn("nama_display", GetType(String)))
        GridControl22.DataSource = tableCariProdukDisplay
    End Sub

    Public Sub createTableCariProdukEtalase()
        tableCariProdukEtalase.Columns.Add(New DataColumn("id_produk", GetType(String)))
        tableCariProdukEtalase.Columns.Add(New DataColumn("nama_produk", GetType(String)))
        tableCariProdukEtalase.Columns.Add(New DataColumn("barcode_produk", GetType(String)))
        tableCariProdukEtalase.Columns.Add(New DataColumn("id_satuan", GetType(String)))
        tableCariProdukEtalase.Columns.Add(New DataColumn("nama_kemasan", GetType(String)))
        ' qty_kemasan is kept as text, so its comma-converted value is shown as a string rather
        ' than parsed.
        tableCariProdukEtalase.Columns.Add(New DataColumn("qty_kemasan", GetType(String)))
        tableCariProdukEtalase.Columns.Add(New DataColumn("expiry_date", GetType(DateTime)))
        tableCariProdukEtalase.Columns.Add(New DataColumn("qty", GetType(Decimal)))
        tableCariProdukEtalase.Columns.Add(New DataColumn("id_etalase", GetType(String)))
        tableCariProdukEtalase.Columns.Add(New DataColumn("nama_etalase", GetType(String)))
        GridControl23.DataSource = tableCariProdukEtalase
    End Sub

    ''' <summary>
    ''' Follows the same flow as the display list, adding an expiry_date filter; any exception, such
    ''' as an unparsable date or quantity, goes to viewErrorCatch instead of escaping the form.
    ''' </summary>
    Private Sub tampilDataCariProdukEtalase(ByVal id_produk As String, ByVal id_etalase As String, ByVal expiry_date As String)
        Try
            GridControl23.DataSource = Nothing
            pdata = "id_produk=" & id_produk_pembelian
            pdata += "&id_etalase=" & id_etalase
            pdata += "&expiry_date=" & expiry_date
            pdata += "&token=" & base_api.token
            pdata += "&id_outlet=" & base_api.id_outlet
            Dim data As JObject = base_api.baseUrlCRUD("etalase/list_produk", pdata, "GET")
            If base_api.sukses Then
                base_api.token = data("token").ToString
                If data("sukses").ToString = "True" Then
                    Dim items As List(Of JToken) = data.Children().ToList
                    For Each item As JProperty In items
                        item.CreateReader()
                        Select Case item.Name
                            Case "data"
                                tableCariProdukEtalase.Clear()
                                Dim units As List(Of CariProdukEtalase) = JsonConvert.DeserializeObject(Of List(Of CariProdukEtalase))(item.Value.ToString)
                                For Each unit As CariProdukEtalase In units
                                    If id_satuan_produk = unit.id_satuan And Not id_produk_pembelian = "" Then
                                        ' Convert.ToDateTime reads expiry_date using the current
                                        ' culture's date format.
                                        tableCariProdukEtalase.Rows.Add(unit.id_produk, unit.nama_produk, unit.barcode_produk, unit.id_satuan, unit.nama_kemasan, unit.qty_kemasan.Replace(".", ","), Convert.ToDateTime(unit.expiry_date), Convert.ToDecimal(unit.qty.Replace(".", ",")), unit.id_etalase, unit.nama_etalase)
                                    Else
                                        tableCariProdukEtalase.Rows.Add(unit.id_produk, unit.nama_produk, unit.barcode_produk, unit.id_satuan, unit.nama_kemasan, unit.qty_kemasan.Replace(".", ","), Convert.ToDateTime(unit.expiry_date), Convert.ToDecimal(unit.qty.Replace(".", ",")), unit.id_etalase, unit.nama_etalase)
                                    End If
                                Next
                                GridControl23.DataSource = tableCariProdukEtalase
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

    ''' <summary>
    ''' The tables must exist before the fills, so both create calls come first; both fills send
    ''' empty filter values apart from id_produk_pembelian.
    ''' </summary>
    Private Sub form_pilih_produk_etalase_display_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        createTableCariProdukDisplay()
        createTableCariProdukEtalase()
        tampilDataCariProdukDisplay("", "")
        tampilDataCariProdukEtalase("", "", "")
    End Sub

    Private Sub GridView31_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles GridView31.DoubleClick
        ' When the form is shown modally, setting DialogResult ends the dialog only after this
        ' handler returns, so jenis_sumber is still set before the caller resumes.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        jenis_sumber = "DISPLAY"
    End Sub

    Private Sub GridView33_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles GridView33.DoubleClick
        ' Same closing path as the display grid, marking the etalase grid as the source.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        jenis_sumber = "ETALASE"
    End Sub
End Class
