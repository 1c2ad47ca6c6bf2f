''' <summary>
''' Carries eight string fields that pair a product and its satuan with a display entry, with no
''' validation or type conversion.
''' </summary>
Public Class CariProdukDisplay

    Public Property id_produk As String
    Public Property id_satuan As String
    Public Property nama_satuan As String
    Public Property nama_produk As String
    Public Property nama_display As String
    Public Property id_display As String
    Public Property barcode_produk As String
    Public Property qty As String

End Class
