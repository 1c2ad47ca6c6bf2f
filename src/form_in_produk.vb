''' <summary>
''' Picks one product line for a purchase or pre-order: product, one of its units, quantity and
''' price. The caller reads SearchLookUpEdit1/2 and TextEdit1/2 after an OK result.
''' </summary>
Public Class form_in_produk
    Private Sub form_in_produk_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call InitLookUpProduk(SearchLookUpEdit1)
        TextEdit1.Text = "0"
        TextEdit2.Text = "0"
    End Sub

    Private Sub SearchLookUpEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles SearchLookUpEdit1.EditValueChanged
        ' The units offered are the chosen product's own units.
        If Convert.ToString(SearchLookUpEdit1.EditValue) <> "" Then
            Dim prod = dataDetailProduk(SearchLookUpEdit1.EditValue.ToString)
            Call InitLookUpSatuanByProduk(SearchLookUpEdit2, dataSatuanByProduk(prod))
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If Convert.ToString(SearchLookUpEdit1.EditValue) = "" Then
            MsgBox("Produk belum dipilih", MsgBoxStyle.Exclamation, "Informasi")
            SearchLookUpEdit1.Select()
            Exit Sub
        End If
        If Convert.ToString(SearchLookUpEdit2.EditValue) = "" Then
            MsgBox("Satuan belum dipilih", MsgBoxStyle.Exclamation, "Informasi")
            SearchLookUpEdit2.Select()
            Exit Sub
        End If
        ' The callers convert both boxes with Convert.ToDecimal, so each must hold a number.
        If Not IsNumeric(TextEdit1.Text) OrElse Convert.ToDecimal(TextEdit1.Text) <= 0 Then
            MsgBox("Qty harus diatas 0", MsgBoxStyle.Exclamation, "Informasi")
            TextEdit1.Select()
            Exit Sub
        End If
        If Not IsNumeric(TextEdit2.Text) Then
            MsgBox("Harga belum diinput", MsgBoxStyle.Exclamation, "Informasi")
            TextEdit2.Select()
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
