''' <summary>
''' Holds six String auto-properties without validation; every value, including qty, stays unparsed
''' text.
''' </summary>
Class produk_detail_preorder
    Public Property id_produk As String
    Public Property id_satuan As String
    Public Property qty As String
    Public Property harga_pokok_produksi As String
    Public Property id_pegawai_req As String
    Public Property keterangan As String
End Class
