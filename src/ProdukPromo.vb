''' <summary>
''' Plain property holders forming a three-level tree: each ProdukPromo holds a list of
''' KemasanProdukPromo, and each of those holds a list of SyaratKemasan; every scalar, quantities
''' included, is a String.
''' </summary>
Public Class SyaratKemasan
    Public Property id_produk As String
    Public Property nama_produk As String
    Public Property id_satuan As String
    Public Property nama_kemasan As String
    Public Property req_qty As String
End Class

Public Class KemasanProdukPromo
    Public Property id_satuan As String
    Public Property nama_kemasan As String
    Public Property harga_promo As String
    Public Property kuota As String
    ''' <summary>
    ''' Not initialized, so it is Nothing until assigned.
    ''' </summary>
    Public Property syarat As List(Of SyaratKemasan)
End Class

Public Class ProdukPromo
    Public Property id_produk As String
    Public Property jenis_promo As String
    ''' <summary>
    ''' Not initialized, so it is Nothing until assigned.
    ''' </summary>
    Public Property kemasan As List(Of KemasanProdukPromo)
End Class
