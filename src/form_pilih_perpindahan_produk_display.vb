''' <summary>
''' Asks where a display row goes: to an etalase ("display_2_etalase") or back to the gudang
''' penerimaan ("display_2_gudang_penerimaan").
''' The caller reads pilihan after an OK result.
''' </summary>
Public Class form_pilih_perpindahan_produk_display
    Public pilihan As String = ""

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If rbetalase.Checked Then
            pilihan = "display_2_etalase"
        ElseIf rbgudangpenerimaan.Checked Then
            pilihan = "display_2_gudang_penerimaan"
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
