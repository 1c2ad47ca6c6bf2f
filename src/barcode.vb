Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting

Public Class barcode

    Private Sub Detail_BeforePrint(sender As Object, e As PrintEventArgs) Handles Detail.BeforePrint

    End Sub

    Private Sub DetailReport_BeforePrint(sender As Object, e As PrintEventArgs) Handles DetailReport.BeforePrint

        ' Uses the current row's "jumlah" value as the number of detail rows printed when the
        ' detail data source is empty; for example, 3 prints three rows.
        Me.DetailReport.ReportPrintOptions.DetailCountOnEmptyDataSource = Convert.ToInt32(GetCurrentColumnValue("jumlah"))

    End Sub
End Class
