Public Class produk_preorder
    Public Property id_produk As String
    Public Property id_satuan As String
    ''' <summary>
    ''' qty and harga_pokok_produksi are strings, so parse them before arithmetic.
    ''' </summary>
    Public Property qty As String
    Public Property harga_pokok_produksi As String
End Class
