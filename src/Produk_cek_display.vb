''' <summary>
''' Plain data holder with five string properties; even qty is stored as text.
''' </summary>
Public Class Produk_cek_display
    Public Property id_produk As String

    Public Property id_satuan As String

    Public Property qty As String

    Public Property nama_display As String

    Public Property id_display As String

End Class
