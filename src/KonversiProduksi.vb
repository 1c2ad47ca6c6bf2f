''' <summary>
''' One material row of Konversi Produksi, sent as JSON in bahan_operasional. All fields are strings.
''' </summary>
Public Class KonversiProduksi
    Public Property id_produk_operasional As String
    Public Property qty As String
End Class
