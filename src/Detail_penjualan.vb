''' <summary>
''' Plain data holder with four auto-implemented properties: two String values and two Decimal
''' values.
''' </summary>
Class Detail_penjualan
    Property nama_produk As String
    Property qty As Decimal
    Property nama_satuan As String
    Property harga As Decimal
End Class
