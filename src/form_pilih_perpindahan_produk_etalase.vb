''' <summary>
''' Asks where an etalase row goes: to a display ("etalase_2_display"), back to the gudang penerimaan
''' ("etalase_2_gudang_penerimaan") or to another etalase ("etalase_2_etalase").
''' The caller reads pilihan after an OK result.
''' </summary>
Public Class form_pilih_perpindahan_produk_etalase
    Public pilihan As String = ""

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If rbdisplay.Checked Then
            pilihan = "etalase_2_display"
        ElseIf rbgudangpenerimaan.Checked Then
            pilihan = "etalase_2_gudang_penerimaan"
        ElseIf rbetalase.Checked Then
            pilihan = "etalase_2_etalase"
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
