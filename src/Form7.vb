Public Class Form7

    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Feld f (1 bis 10) eines Arztes steht in TextBox f.
    ''' </summary>
    Private Function Felder() As TextBox()
        Return New TextBox() {Nothing, TextBox1, TextBox2, TextBox3, TextBox4, TextBox5, TextBox6, TextBox7, TextBox8, TextBox9, TextBox10}
    End Function

    Private Sub Form7_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Liste71_aufbauen()
        Neuer_Arzt()
    End Sub

    ''' <summary>
    ''' Zeigt die eingetragenen Ärzte (Feld 1 nicht leer) mit ihrem Platz im Tag; ArztAnzahl ist
    ''' ihre Zahl.
    ''' </summary>
    Private Sub Liste71_aufbauen()
        ListView71.Items.Clear()
        For a As Integer = 1 To 20
            If Arzt(a, 1) <> "" Then
                item71 = ListView71.Items.Add(Arzt(a, 1))
                item71.SubItems.Add(Arzt(a, 2))
                item71.SubItems.Add(Arzt(a, 3))
                item71.Tag = a
            End If
        Next
        ArztAnzahl = ListView71.Items.Count
    End Sub

    Private Sub Neuer_Arzt()
        ArztNeu = True
        ArztAktuell = 0
        ListView71.SelectedItems.Clear()
        For f As Integer = 1 To 10
            Felder()(f).Text = ""
        Next
    End Sub

    Private Sub ListView71_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView71.SelectedIndexChanged
        If ListView71.SelectedItems.Count = 0 Then Exit Sub
        ArztNeu = False
        ArztAktuell = CInt(ListView71.SelectedItems(0).Tag)
        For f As Integer = 1 To 10
            Felder()(f).Text = Arzt(ArztAktuell, f)
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Neuer_Arzt()
        TextBox1.Focus()
    End Sub

    ''' <summary>
    ''' Übernimmt die Felder in den gewählten Platz, einen neuen Arzt in den ersten freien der 20.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim a As Integer = ArztAktuell

        If TextBox1.Text.Trim = "" Then
            MsgBox("Bitte geben Sie den Namen des Arztes an.", MsgBoxStyle.Exclamation, "Hinweis")
            Exit Sub
        End If
        If ArztNeu Then
            a = Erster_freier(20, Function(n) Arzt(n, 1) <> "")
            If a > 20 Then
                MsgBox("Es können höchstens 20 Ärzte eingetragen werden.", MsgBoxStyle.Exclamation, "Hinweis")
                Exit Sub
            End If
        End If
        ' Zeilen wie in Form9 mit CR LF, das Arzt_Speichern für die Notizen kodiert
        For f As Integer = 1 To 10
            Arzt(a, f) = String.Join(vbCrLf, Felder()(f).Lines).Trim
        Next
        Arzt_Speichern()
        Liste71_aufbauen()
        ArztNeu = False
        ArztAktuell = a
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If ArztAktuell = 0 Then Exit Sub
        For f As Integer = 1 To 10
            Arzt(ArztAktuell, f) = ""
        Next
        Arzt_Speichern()
        Liste71_aufbauen()
        Neuer_Arzt()
    End Sub

End Class
