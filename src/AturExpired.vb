''' <summary>
''' Holds eight string properties for a product with its barcode, kemasan and qty; numeric-looking
''' fields stay text, so callers must parse them first.
''' </summary>
Public Class AturExpired

    Public Property id_produk As String
    Public Property qty_kemasan As String
    Public Property id_satuan As String
    Public Property nama_produk As String
    Public Property jenis_produk As String
    Public Property nama_kemasan As String
    Public Property barcode_produk As String
    Public Property qty As String

End Class
