' A DevExpress grid form that lists, adds, edits and deletes user accounts through the remote API
' wrapped by base_api. On load, createTable builds the bound DataTable and tampilDataAkun fills it
' from "pegawai/list". Inline edits are checked in ValidateRow and posted to "akun/input" for the
' new-item row or "akun/edit" otherwise, while Ctrl+Delete posts to "akun/delete". Each successful
' response carries a token that replaces base_api.token, so later requests use the newest one.
' Successful changes are logged through base_xml.createXMLLog.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Public Class form_akun
    ''' <summary>
    ''' Form-encoded request body shared by every API call in this form; each request overwrites it
    ''' before sending.
    ''' </summary>
    Private pdata As String
    ''' <summary>
    ''' Single table bound to GridControl1. createTable adds its columns once, and tampilDataAkun
    ''' clears and refills its rows.
    ''' </summary>
    Dim table As DataTable = New DataTable()

    Private Sub GridView1_EditFormPrepared(sender As Object, e As DevExpress.XtraGrid.Views.Grid.EditFormPreparedEventArgs) Handles GridView1.EditFormPrepared
        ' The edit-form panel sits inside a pop-up form, so its parent is the window being
        ' centered.
        TryCast(e.Panel.Parent, Form).StartPosition = FormStartPosition.CenterScreen
    End Sub

    ''' <summary>
    ''' Must run before tampilDataAkun, because rows are added by position in this column order. A
    ''' second call would fail because the column names already exist.
    ''' </summary>
    Public Sub createTable()
        table.Columns.Add(New DataColumn("id_akun", GetType(String)))
        table.Columns.Add(New DataColumn("id_pegawai", GetType(String)))
        table.Columns.Add(New DataColumn("nama_pegawai", GetType(String)))
        table.Columns.Add(New DataColumn("username", GetType(String)))
        table.Columns.Add(New DataColumn("password", GetType(String)))
        GridControl1.DataSource = table
    End Sub

    Private Sub GridView1_EditFormHidden(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.EditFormHiddenEventArgs) Handles GridView1.EditFormHidden
        ' Reloads from the server only when the edit form closes with Update. The grid then shows
        ' server state, with the password cell blank again.
        If e.Result = DevExpress.XtraGrid.Views.Grid.EditFormResult.Update Then tampilDataAkun()
    End Sub

    Private Sub GridView1_InvalidRowException(sender As Object, e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles GridView1.InvalidRowException
        ' NoAction suppresses the grid's default error dialog, so the user stays on the row and
        ' sees the column errors set in ValidateRow.
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    Private Sub GridView1_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView1.ValidateRow
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)

        Dim isiPegawai As String = view.GetRowCellValue(view.FocusedRowHandle, id_pegawai).ToString()
        Dim isiUsername As String = view.GetRowCellValue(view.FocusedRowHandle, username).ToString()
        Dim isiPassword As String = view.GetRowCellValue(view.FocusedRowHandle, password).ToString()

        ' Only the first missing field is flagged. If both employee and username are blank, only
        ' the employee error appears.
        If isiPegawai.Trim().Length = 0 Then
            e.Valid = False
            view.SetColumnError(id_pegawai, "Pegawai harus diisi")
        ElseIf isiUsername.Trim().Length = 0 Then
            e.Valid = False
            view.SetColumnError(username, "Username harus diisi")
        End If
        ' Stops before any server request when a required field is empty.
        If Not e.Valid Then Exit Sub

        ' The new-item row creates an account. Only this path requires a password.
        If GridView1.IsNewItemRow(view.FocusedRowHandle) Then
            Try
                If isiPassword.Trim().Length = 0 Then
                    e.Valid = False
                    view.SetColumnError(password, "Password harus diisi")
                Else
                    ' Escaping keeps characters such as & or = in user input from splitting
                    ' fields. For example, "a&b" becomes "a%26b". The token is appended without
                    ' escaping.
                    pdata = "username=" & Uri.EscapeDataString(isiUsername)
                    pdata = pdata & "&password=" & Uri.EscapeDataString(isiPassword)
                    pdata = pdata & "&id_pegawai=" & Uri.EscapeDataString(isiPegawai)
                    pdata = pdata & "&token=" & base_api.token
                    Dim jsonData As JObject = base_api.baseUrlCRUD("akun/input", pdata, "POST")
                    ' base_api.sukses reports whether the server was reached. jsonData("sukses")
                    ' is the server's own verdict, compared as the text "True".
                    If base_api.sukses Then
                        If jsonData("sukses").ToString() = "True" Then
                            ' Store the refreshed token; later calls send it.
                            base_api.token = jsonData("token").ToString()
                            Dim dataLog As String = "username=" & isiUsername & "&id_pegawai=" & isiPegawai
                            ' The log records username and employee id but not the password.
                            base_xml.createXMLLog(base_api.nama & "MELAKUKAN PENAMBAHAN AKUN", dataLog)
                            MsgBox("Input data berhasil!", MsgBoxStyle.Information, "Pesan")
                        Else
                            MsgBox(jsonData("gagal_detail"), MsgBoxStyle.Information, "Pesan")
                        End If
                    Else
                        MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information)
                    End If
                End If
            Catch ex As Exception
                viewErrorCatch(ex)
            End Try
        Else
            Try
                ' Existing rows are identified by id_akun. The password is sent as typed, and rows
                ' loaded by tampilDataAkun hold an empty password, so an untouched password is
                ' sent as an empty value.
                Dim id As String = Me.GridView1.GetRowCellValue(Me.GridView1.FocusedRowHandle, "id_akun").ToString
                pdata = "id=" & id
                pdata = pdata & "&username=" & Uri.EscapeDataString(isiUsername)
                pdata = pdata & "&password=" & Uri.EscapeDataString(isiPassword)
                pdata = pdata & "&token=" & base_api.token
                Dim jsonData As JObject = base_api.baseUrlCRUD("akun/edit", pdata, "POST")
                If base_api.sukses Then
                    If jsonData("sukses").ToString() = "True" Then
                        base_api.token = jsonData("token").ToString()
                        Dim dataLog As String = "id=" & id & "&username=" & isiUsername
                        base_xml.createXMLLog(base_api.nama & "MELAKUKAN EDIT AKUN", dataLog)
                        MsgBox("Data berhasil diubah!", MsgBoxStyle.Information, "Pesan")
                    Else
                        MsgBox(jsonData("gagal_detail"), MsgBoxStyle.Information, "Pesan")
                    End If
                Else
                    MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information)
                End If
            Catch ex As Exception
                viewErrorCatch(ex)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Binds a search lookup editor to a table in which "id" is the stored value and "nama" is
    ''' shown. The popup lists only the name and "jabatan" columns, captioned Pegawai and Jabatan.
    ''' </summary>
    Sub InitLookUpPegawai(ByRef repositorysearch As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit, ByVal dc As DataTable)
        repositorysearch.DataSource = dc
        repositorysearch.DisplayMember = "nama"
        repositorysearch.ValueMember = "id"

        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = repositorysearch.PopupView
        view.Columns.Clear()
        Dim col1 As DevExpress.XtraGrid.Columns.GridColumn = view.Columns.AddField("nama")
        col1.VisibleIndex = 0
        col1.Caption = "Pegawai"

        Dim col2 As DevExpress.XtraGrid.Columns.GridColumn = view.Columns.AddField("jabatan")
        col2.VisibleIndex = 1
        col2.Caption = "Jabatan"

        repositorysearch.PopupFormWidth = 300

    End Sub

    Private Sub form_akun_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Columns must exist before tampilDataAkun adds rows.
        createTable()
        tampilDataAkun()

    End Sub

    ''' <summary>
    ''' katakunci is sent as given, without escaping. The default "" sends an empty search term.
    ''' </summary>
    Private Sub tampilDataAkun(Optional ByVal katakunci As String = "")
        Try
            ' The grid stays unbound until a "data" property is processed. A successful response
            ' without "data" leaves the grid empty.
            Me.GridControl1.DataSource = Nothing
            pdata = "katakunci=" & katakunci
            pdata = pdata & "&w_akun=1"
            pdata = pdata & "&token=" & base_api.token
            Dim jsonData As JObject = base_api.baseUrlCRUD("pegawai/list", pdata, "GET")

            If base_api.sukses Then
                If jsonData("sukses").ToString() = "True" Then

                    base_api.token = jsonData("token").ToString()
                    ' Walks the response's top-level properties. Only "data" is handled, and
                    ' "sukses" and "token" are read directly above.
                    Dim jval As List(Of JToken) = jsonData.Children().ToList
                    For Each item As JProperty In jval
                        item.CreateReader()
                        Select Case item.Name
                            Case "data"
                                ' Old rows are dropped before refilling, so repeated loads do not
                                ' duplicate accounts.
                                table.Clear()
                                Dim kary = JsonConvert.DeserializeObject(Of List(Of Akun))(item.Value.ToString)
                                For Each k In kary
                                    ' Employees without an account are skipped. An entry with a
                                    ' null id_akun converts to "" and adds no row.
                                    If Convert.ToString(k.id_akun) <> "" Then
                                        ' Values follow the createTable column order, and the
                                        ' password cell is always filled with "".
                                        table.Rows.Add(k.id_akun, k.id_pegawai, k.nama_pegawai, k.username, "")
                                    End If
                                Next
                                Me.GridControl1.DataSource = table
                        End Select
                    Next
                Else
                    MsgBox(jsonData("gagal_detail"), MsgBoxStyle.Information, "Pesan")
                End If
            Else
                MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            viewErrorCatch(ex)
        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Adding takes two dialogs: choose an employee, then complete form_tambah_akun prefilled
        ' with that employee's id and name. The list reloads only if both dialogs return OK.
        Dim form_list As form_list_pegawai = New form_list_pegawai()
        If (form_list.ShowDialog() = DialogResult.OK) Then
            Dim form_add As New form_tambah_akun
            form_add.id_pegawai = Convert.ToString(form_list.GridView1.GetRowCellValue(form_list.GridView1.FocusedRowHandle, "id_pegawai"))
            form_add.tbpegawai.Text = Convert.ToString(form_list.GridView1.GetRowCellValue(form_list.GridView1.FocusedRowHandle, "nama_pegawai"))
            If (form_add.ShowDialog() = DialogResult.OK) Then
                tampilDataAkun()
            End If
        End If
    End Sub

    Private Sub GridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView1.KeyDown
        ' Only Ctrl+Delete triggers deletion, and the user must confirm with Yes first.
        If e.KeyCode = Keys.Delete And e.Modifiers = Keys.Control Then
            If (MessageBox.Show("Apakah anda yakin ingin hapus data ini?", "Konfirmasi", MessageBoxButtons.YesNo) <> System.Windows.Forms.DialogResult.Yes) Then
                Exit Sub
            End If
            Try
                pdata = ""
                pdata = "id=" & Convert.ToString(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "id_akun"))
                pdata = pdata & "&id_outlet=" & base_api.id_outlet
                ' The log text is captured before the token is appended, so the token is never
                ' logged.
                Dim dataLog As String = pdata
                pdata = pdata & "&token=" & base_api.token

                Dim jsonData As JObject = base_api.baseUrlCRUD("akun/delete", pdata, "POST")

                If base_api.sukses Then
                    If jsonData("sukses").ToString() = "True" Then
                        base_api.token = jsonData("token").ToString()
                        base_xml.createXMLLog(base_api.nama & " MELAKUKAN PENGHAPUSAN AKUN", dataLog)
                        MsgBox("Hapus data berhasil!", MsgBoxStyle.Information, "Pesan")
                        Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
                        ' The row is removed locally only after the server confirms deletion,
                        ' without reloading the list.
                        gv.DeleteRow(gv.FocusedRowHandle)
                    Else
                        MsgBox(jsonData("gagal_detail"), MsgBoxStyle.Information, "Pesan")
                        Exit Sub
                    End If
                Else
                    MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information)
                End If
            Catch ex As Exception
                viewErrorCatch(ex)
            End Try
        End If
    End Sub
End Class
