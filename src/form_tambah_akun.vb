Public Class form_tambah_akun
    ' form_akun sets the employee chosen in form_list_pegawai before the dialog opens.
    Public id_pegawai As String = ""

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If tbusername.Text.Trim.Length = 0 Then
            MsgBox("Username harus diisi", MsgBoxStyle.Information, "Informasi")
            tbusername.Select()
        ElseIf tbpassword.Text.Trim.Length = 0 Then
            MsgBox("Password harus diisi", MsgBoxStyle.Information, "Informasi")
            tbpassword.Select()
        ElseIf simpanMaster("akun/input", "username=" & Uri.EscapeDataString(tbusername.Text) & "&id_pegawai=" & id_pegawai, "&password=" & Uri.EscapeDataString(tbpassword.Text)) Then
            ' Setting DialogResult closes the dialog; form_akun then reloads its list.
            Me.DialogResult = DialogResult.OK
        End If
    End Sub
End Class
