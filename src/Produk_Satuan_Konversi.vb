''' <summary>
''' One target row of Konversi Satuan, sent in detail_produk_akhir. All fields are strings.
''' </summary>
Public Class Produk_Satuan_Konversi
    Public Property id_satuan As String
    Public Property qty As String
End Class
