''' <summary>
''' Asks how a purchase is added: from an ordered pre-order ("preorder") or by hand ("manual").
''' The caller reads pilihan after an OK result.
''' </summary>
Public Class form_pilih_tambah_pembelian
    Public pilihan As String = ""

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If rbpreorder.Checked Then
            pilihan = "preorder"
        ElseIf rbmanual.Checked Then
            pilihan = "manual"
        Else
            MsgBox("Pilihan belum dipilih", MsgBoxStyle.Exclamation, "Informasi")
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
