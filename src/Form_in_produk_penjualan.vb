''' <summary>
''' Picks one product and its quantity for the sale screen. The caller reads SearchLookUpEdit1
''' and TextEdit2 after an OK result.
''' </summary>
Public Class Form_in_produk_penjualan
    Private Sub Form_in_produk_penjualan_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call InitLookUpProduk(SearchLookUpEdit1)
        TextEdit2.Text = "1"
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If Convert.ToString(SearchLookUpEdit1.EditValue) = "" Then
            MsgBox("Produk belum dipilih", MsgBoxStyle.Exclamation, "Informasi")
            SearchLookUpEdit1.Select()
            Exit Sub
        End If
        If Not IsNumeric(TextEdit2.Text) OrElse Convert.ToDecimal(TextEdit2.Text) <= 0 Then
            MsgBox("Qty harus diatas 0", MsgBoxStyle.Exclamation, "Informasi")
            TextEdit2.Select()
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
