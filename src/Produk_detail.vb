''' <summary>
''' One sold line as penjualan/detail returns it to the sales-return form.
''' </summary>
Public Class Produk_detail
    Public Property id_produk As String
    Public Property nama_produk As String
    Public Property id_satuan As String
    Public Property nama_satuan As String
    Public Property harga As String
    Public Property qty As String
End Class
