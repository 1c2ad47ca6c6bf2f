' Holds one payment history record, with every field, including amounts and the creation time,
' kept as a string.
Imports System
Imports Newtonsoft.Json

Public Class HistoryPembayaran
    Public Property id_pembeliam As String

    Public Property waktu_created As String

    Public Property nilai_bayar As String

    Public Property pemakaian_deposit As String

    Public Property keterangan As String

    Public Property nama_admin As String
End Class
