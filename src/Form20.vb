Public Class Form20

    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Bietet jeden Hersteller der Datenbank einmal an; ein neuer kann eingetippt werden.
    ''' </summary>
    Private Sub Form20_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Firmen_Einlesen()
        ComboBox1.Items.Clear()
        For h As Integer = 1 To 500
            If Hersteller(h) <> "" Then ComboBox1.Items.Add(Hersteller(h))
        Next
        ComboBox1.Text = ""
    End Sub

    ''' <summary>
    ''' Trägt den Hersteller in den ersten freien der 5 Plätze des gewählten Präparates ein.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim f As Integer = Erster_freier(5, Function(n) MedizFirm(MedizAktuell, n).Trim <> "")

        If ComboBox1.Text.Trim = "" Then
            MsgBox("Bitte geben Sie den Hersteller an.", MsgBoxStyle.Exclamation, "Hinweis")
            Exit Sub
        End If
        If f > 5 Then
            MsgBox("Es können höchstens 5 Hersteller eingetragen werden.", MsgBoxStyle.Exclamation, "Hinweis")
            Exit Sub
        End If
        MedizFirm(MedizAktuell, f) = ComboBox1.Text.Trim
        Liste164_Füllen()
        Me.Close()
    End Sub

End Class
