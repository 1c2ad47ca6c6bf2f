''' <summary>
''' Carries ten string fields tying a product, its kemasan, expiry_date and qty to an etalase entry;
''' dates and quantities stay unparsed text, so comparing or summing them needs conversion first.
''' </summary>
Public Class CariProdukEtalase

    Public Property id_produk As String
    Public Property nama_produk As String
    Public Property barcode_produk As String
    Public Property id_satuan As String
    Public Property nama_kemasan As String
    Public Property qty_kemasan As String
    Public Property expiry_date As String
    Public Property qty As String
    Public Property id_etalase As String
    Public Property nama_etalase As String

End Class
