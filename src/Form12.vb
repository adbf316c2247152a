Public Class Form12

    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

    End Sub

    Private Sub Form12_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If LizenzDiff > Beschränkung Then
            Label1.Text = "Die Testzeit von " & Beschränkung & " Tagen ist abgelaufen. MediDate wird beendet."
        Else
            Label1.Text = "Sie verwenden MediDate seit " & LizenzDiff & " von " & Beschränkung & " Testtagen."
        End If
    End Sub

    ''' <summary>
    ''' Nach Ablauf der Testzeit endet das Programm, wie immer der Hinweis geschlossen wird.
    ''' </summary>
    Private Sub Form12_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        If LizenzDiff > Beschränkung Then End
    End Sub

End Class
