''' <summary>
''' Plain data classes describe products, their stock breakdowns, unit-based wholesale prices,
''' initial stock, a product lookup row and preorders. They hold auto-properties only and have no
''' behaviour. Every scalar field is a String, so quantities, prices and flags must be converted by
''' whoever reads them. A product holds one DetailStok (lists of etalase and display stock rows), a
''' list of HargaGrosir and one StokAwalProduk. These reference properties start as Nothing until
''' assigned.
''' </summary>
Public Class Produk
    Public Property id_produk As String
    Public Property barcode As String
    Public Property nama_produk As String
    Public Property harga_pokok_produksi As String
    Public Property jenis_produk As String
    Public Property is_available As String
    Public Property id_kategori As String
    Public Property nama_kategori As String
    Public Property min_total_transaksi_per_poin As String
    ''' <summary>
    ''' These three flat stok_awal_* strings sit beside the nested stok_awal object, and nothing in
    ''' the class keeps the two in step.
    ''' </summary>
    Public Property stok_awal_id_satuan As String
    Public Property stok_awal_nama_satuan As String
    Public Property stok_awal_qty As String
    Public Property stok_keseluruhan As String
    Public Property detail_stok As DetailStok
    Public Property harga_grosir As List(Of HargaGrosir)
    Public Property stok_awal As StokAwalProduk
    Public Property estimasi_harga_pokok As String
End Class

''' <summary>
''' ProdukDetail repeats Produk's fields except the flat stok_awal_* ones and stok_keseluruhan. The
''' two classes share no base type, so moving data between them means copying field by field.
''' </summary>
Public Class ProdukDetail
    Public Property id_produk As String
    Public Property barcode As String
    Public Property nama_produk As String
    Public Property harga_pokok_produksi As String
    Public Property jenis_produk As String
    Public Property is_available As String
    Public Property id_kategori As String
    Public Property nama_kategori As String
    Public Property min_total_transaksi_per_poin As String
    Public Property detail_stok As DetailStok
    Public Property harga_grosir As List(Of HargaGrosir)
    Public Property estimasi_harga_pokok As String
    Public Property stok_awal As StokAwalProduk

End Class


''' <summary>
''' Neither list is created on construction, so readers must allow for Nothing as well as an empty
''' list.
''' </summary>
Public Class DetailStok
    Public Property etalase As List(Of DetailStokEtalase)
    Public Property display As List(Of DetailStokDisplay)
End Class

Public Class DetailStokDisplay
    Public Property satuan_id As String
    Public Property satuan_nama As String
    Public Property qty As String
    Public Property display_id As String
    Public Property display_nama As String
End Class

''' <summary>
''' Each etalase row also carries a gudang id and name, which display rows lack.
''' </summary>
Public Class DetailStokEtalase
    Public Property satuan_id As String
    Public Property satuan_nama As String
    Public Property qty As String
    Public Property gudang_id As String
    Public Property gudang_nama As String
    Public Property etalase_id As String
    Public Property etalase_nama As String
End Class

''' <summary>
''' qty_kemasan, harga_jual, stok and minimum_stok are text, so compare them only after numeric
''' conversion: as strings "10" sorts before "9".
''' </summary>
Public Class HargaGrosir
    Public Property id_satuan As String
    Public Property nama_satuan As String
    Public Property is_paten As String
    Public Property qty_kemasan As String
    Public Property harga_jual As String
    Public Property stok As String
    Public Property minimum_stok As String
End Class

Public Class StokAwalProduk
    Public Property id_satuan As String
    Public Property nama_satuan As String
    Public Property qty As String
    Public Property time_created As String
    Public Property nama_pegawai As String
End Class

Public Class ProdukDataSource
    Public Property id_produk As String
    Public Property nama_produk As String
    Public Property barcode As String
    Public Property jenis_produk As String
End Class

''' <summary>
''' ordered_datetime and deposit_supplier are stored as text with no format enforced by this class.
''' </summary>
Public Class Preorder
    Public Property id_preorder As String
    Public Property nomor_preorder As String
    Public Property status As String
    Public Property ordered_datetime As String
    Public Property keterangan As String
    Public Property id_supplier As String
    Public Property nama_supplier As String
    Public Property deposit_supplier As String
    Public Property id_pegawai_acc As String
    Public Property nama_pegawai_acc As String
End Class
