''' <summary>
''' A card payment as FormBayar sends it in penggunaan_kartu_debit / penggunaan_kartu_kredit.
''' </summary>
Public Class Temp_bank
    Public Property nominal As String
    Public Property bank As String
    Public Property nomor_kartu As String

    Public Sub New(nominal As String, bank As String, nomor_kartu As String)
        Me.nominal = nominal
        Me.bank = bank
        Me.nomor_kartu = nomor_kartu
    End Sub
End Class
