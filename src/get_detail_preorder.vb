''' <summary>
''' Holds one record in thirteen String auto-properties with no validation or conversion, so values
''' like qty, stok_produk and harga_pokok_produksi stay text that callers must parse themselves.
''' </summary>
Class get_detail_preorder
    Public Property id_produk As String
    Public Property nama_produk As String
    Public Property id_satuan As String
    Public Property nama_satuan As String
    Public Property jenis_produk As String
    Public Property stok_produk As String
    Public Property qty_kemasan As String
    Public Property qty As String
    Public Property harga_pokok_produksi As String
    Public Property acc_qty As String
    Public Property acc_keterangan As String
    Public Property id_pegawai_req As String
    Public Property nama_pegawai_req As String
End Class
