Class detail_preorder_acc
    Public Property id_produk As String
    Public Property nama_produk As String
    Public Property id_satuan As String
    Public Property nama_kemasan As String
    Public Property jenis_produk As String
    Public Property stok_produk As String
    Public Property qty_kemasan As String
    ''' <summary>
    ''' Quantities here are strings; parse qty_order and delivered before comparing, since text
    ''' ordering puts "10" before "9".
    ''' </summary>
    Public Property qty_order As String
    Public Property delivered As String
    Public Property harga_pokok_produksi As String 'langsung simpan total hpp nya disini jadi jika satuannya kg atau liter harga totalnya bukan per kg/liternya
End Class
