Partial Public Class Form16
    Inherits System.Windows.Forms.Form

    Friend WithEvents ListView162 As System.Windows.Forms.ListView
    Friend WithEvents ListView163 As System.Windows.Forms.ListView
    Friend WithEvents ListView164 As System.Windows.Forms.ListView
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.ListView162 = New System.Windows.Forms.ListView
        Me.ListView163 = New System.Windows.Forms.ListView
        Me.ListView164 = New System.Windows.Forms.ListView
        Me.Name = "Form16"
        Me.Text = "Medikamenten-Datenbank"
    End Sub

End Class
