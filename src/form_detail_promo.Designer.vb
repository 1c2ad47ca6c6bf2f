<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class form_detail_promo
    Inherits form_promo

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'form_detail_promo
        '
        Me.Name = "form_detail_promo"
        Me.Text = "Detail Promo"
        Me.ResumeLayout(False)

    End Sub
End Class
