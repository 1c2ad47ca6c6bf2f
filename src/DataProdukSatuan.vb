''' <summary>
''' Carries a product unit's id, quantity, selling price and minimum stock as strings.
''' </summary>
Public Class DataProdukSatuan
    Public Property id_satuan As String
    Public Property qty As String
    Public Property harga_jual As String
    Public Property minimum_stok As String
End Class
