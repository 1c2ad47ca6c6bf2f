''' <summary>
''' Plain data holder of four string properties, quantities included, with no logic or validation.
''' </summary>
Class Retur_detail
    Property nama_produk As String
    Property satuan As String
    Property jumlah_retur As String
    Property sisa_retur As String
End Class
