Imports Newtonsoft.Json.Linq

' Test helpers: sign-in, and answers to the program's dialogs and message boxes.
Public Module TestEnv
    Private ReadOnly handlers As New List(Of KeyValuePair(Of Type, Action(Of Form)))
    Private ReadOnly seen As New HashSet(Of Form)
    Private answerWith As MsgBoxResult = 0
    Private texts As New List(Of String)
    Private timer As Timer

    ' The seeded account signs in as form_login does; base_api's session fields are set.
    Public Sub SignIn()
        If base_api.id_user <> "" Then Return
        Dim o As JObject = base_api.baseUrlCRUD("akun/login", "username=admin&password=admin", "POST")
        Dim d = o("data")
        base_api.token = o("token").ToString
        base_api.id_user = d("id_pegawai").ToString
        base_api.nama = d("nama").ToString
        base_api.jabatan = d("jabatan").ToString
        base_api.id_outlet = d("id_outlet").ToString
        getData()
    End Sub

    ' The handle of the row whose field holds value.
    Public Function RowOf(v As DevExpress.XtraGrid.Views.Grid.GridView, field As String, value As String) As Integer
        Return Enumerable.Range(0, v.RowCount).First(Function(i) Convert.ToString(v.GetRowCellValue(i, field)) = value)
    End Function

    ' Types text into field's cell of the last row of a grid (a GridControl), as the user does.
    Public Sub TypeInto(grid As Control, field As String, text As String)
        Dim g = grid.Controls.OfType(Of DataGridView).Single
        g.CurrentCell = g.Rows(g.Rows.Count - 1).Cells.Cast(Of DataGridViewCell).Single(Function(c) c.OwningColumn.DataPropertyName = field)
        g.BeginEdit(True)
        g.EditingControl.Text = text
        g.EndEdit()
        Application.DoEvents()
    End Sub

    ' The next time a form of type T is shown, handler runs on it.
    Public Sub OnDialog(Of T As Form)(handler As Action(Of T))
        handlers.Add(New KeyValuePair(Of Type, Action(Of Form))(GetType(T), Sub(f) handler(CType(f, T))))
        Watch()
    End Sub

    ' Every message box from now on is answered with result; the list collects their texts.
    Public Function Answer(result As MsgBoxResult) As List(Of String)
        answerWith = result
        texts = New List(Of String)
        Watch()
        Return texts
    End Function

    ' Drops the handlers of type T that no form has used.
    Public Sub Forget(Of T As Form)()
        handlers.RemoveAll(Function(p) p.Key Is GetType(T))
    End Sub

    Private Sub Watch()
        If timer IsNot Nothing Then Return
        timer = New Timer With {.Interval = 100}
        ' An exception in a handler is noted instead of opening mono's exception dialog, which would wait.
        AddHandler Application.ThreadException, Sub(s, e) texts.Add("Exception: " & e.Exception.ToString)
        AddHandler timer.Tick, AddressOf Tick
        timer.Start()
    End Sub

    Private Sub Tick(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Visible OrElse seen.Contains(f) Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                seen.Add(f)
                texts.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                f.DialogResult = If(answerWith = 0, DialogResult.OK, CType(answerWith, DialogResult))
                Continue For
            End If
            Dim h = handlers.FirstOrDefault(Function(p) p.Key.IsInstanceOfType(f))
            If h.Value Is Nothing Then Continue For
            seen.Add(f)
            handlers.Remove(h)
            f.BeginInvoke(h.Value, New Object() {f})
        Next
    End Sub
End Module
