''' <summary>
''' Plain data holder for one returned product line; every field is kept as text.
''' </summary>
Public Class Produk_Retur

    Public Property id_produk As String
    Public Property id_satuan As String
    Public Property qty As String
    Public Property expiry_date As String
    Public Property jenis_sumber As String
    Public Property id_etalase_display As String
End Class
