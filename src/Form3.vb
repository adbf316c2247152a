Public Class Form3

    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Mit neu leer für einen weiteren Platz der Person, sonst mit Platz MedAktuell(PersonIndex).
    ''' </summary>
    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim s As Integer = MedAktuell(PersonIndex)
        Ärzte_anbieten(ComboBox1)
        If neu Then
            TextBox1.Text = ""
            TextBox2.Text = ""
            TextBox3.Text = ""
            ComboBox1.Text = ""
            CheckBox1.Checked = False
        Else
            TextBox1.Text = MedicPräperat(PersonIndex, s)
            TextBox2.Text = MedicAnzTabl(PersonIndex, s)
            TextBox3.Text = MedicEinahme(PersonIndex, s)
            ComboBox1.Text = MedicArzt(PersonIndex, s)
            CheckBox1.Checked = MedicWatch(PersonIndex, s)
        End If
    End Sub

    ''' <summary>
    ''' Medi_Laden liest Anzahl und Einnahme beim nächsten Start mit CDbl und teilt durch die
    ''' Einnahme, darum werden nur Zahlen und keine Einnahme 0 angenommen.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim p As Integer = PersonIndex
        Dim s As Integer = MedAktuell(p)

        If TextBox1.Text.Trim = "" Then
            MsgBox("Bitte geben Sie das Präparat an.", MsgBoxStyle.Exclamation, "Hinweis")
        ElseIf Not IsNumeric(TextBox2.Text) Or Not IsNumeric(TextBox3.Text) Then
            MsgBox("Anzahl und Einnahme pro Tag müssen Zahlen sein.", MsgBoxStyle.Exclamation, "Hinweis")
        ElseIf CDbl(TextBox3.Text) = 0 Then
            MsgBox("Die Einnahme pro Tag darf nicht 0 sein.", MsgBoxStyle.Exclamation, "Hinweis")
        Else
            If neu Then
                PersonAnzMedic(p) += 1
                s = PersonAnzMedic(p)
            End If
            MedicPräperat(p, s) = TextBox1.Text.Trim
            MedicAnzTabl(p, s) = TextBox2.Text.Trim
            MedicEinahme(p, s) = TextBox3.Text.Trim
            MedicArzt(p, s) = ComboBox1.Text.Trim
            MedicWatch(p, s) = CheckBox1.Checked
            Medi_Speichern()
            Person_Speichern()
            Medi_Laden()
            Menü_Control()
            Me.Close()
        End If
    End Sub

End Class
