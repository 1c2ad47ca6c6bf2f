''' <summary>
''' A plain record of ten auto-implemented String properties with no logic, so numeric-looking
''' values such as qty_order and stok_produk stay unvalidated text.
''' </summary>
Class get_detail_acc_preorder
    Public Property id_produk As String
    Public Property nama_produk As String
    Public Property id_satuan As String
    Public Property nama_kemasan As String
    Public Property jenis_produk As String
    Public Property stok_produk As String
    Public Property qty_kemasan As String
    Public Property qty_order As String
    Public Property delivered As String
    Public Property harga_pokok_produksi As String
End Class
