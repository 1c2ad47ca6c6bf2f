''' <summary>
''' Carries one product record as mutable auto-properties with no logic of its own; the identifier,
''' name, qty and harga_satuan fields are Strings, while subtotal_potongan, subtotal_sebelum_promo,
''' subtotal_setelah_promo and is_promo are Integers.
''' </summary>
Class temp_produk
    Public Property id_produk As String
    Public Property barcode As String
    Public Property namaProduk As String
    Public Property jenis_produk As String
    Public Property qty As String
    Public Property satuan_qty As String
    Public Property subtotal_potongan As Integer
    Public Property harga_satuan As String
    Public Property qty_kemasan As String
    Public Property subtotal_setelah_promo As Integer
    Public Property subtotal_sebelum_promo As Integer
    Public Property is_promo As Integer
End Class
