''' <summary>
''' Carries one promotion record as mutable auto-properties with no logic; unlike temp_produk,
''' is_promo here is a String, while potongan_harga, subtotal_potongan and poin are Integers.
''' </summary>
Class temp_promo
    Public Property id_produk As String
    Public Property namaProduk As String
    Public Property jenis_promo As String
    Public Property qty_kemasan As String
    Public Property qty_belanja_kena_promo As String
    Public Property satuan_qty As String
    Public Property potongan_harga As Integer
    Public Property is_promo As String
    Public Property subtotal_potongan As Integer
    Public Property poin As Integer
End Class
