Public Class Form9

    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Mit tneu leer für einen weiteren Termin der Person, sonst mit Platz
    ''' ArztTerminAktuell(PersonIndex).
    ''' </summary>
    Private Sub Form9_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim s As Integer = ArztTerminAktuell(PersonIndex)
        Ärzte_anbieten(ComboBox1)
        If tneu Then
            ComboBox1.Text = ""
            DateTimePicker1.Value = Today
            TextBox1.Text = ""
            TextBox2.Text = ""
        Else
            ComboBox1.Text = ArztTerminArzt(PersonIndex, s)
            DateTimePicker1.Value = CDate(ArztTerminDate(PersonIndex, s))
            TextBox1.Text = ArztTerminTime(PersonIndex, s)
            TextBox2.Text = ArztTerminNotiz(PersonIndex, s)
        End If
    End Sub

    ''' <summary>
    ''' Der Druck erkennt einen belegten Platz an seinem Arzt, die Listen an seinem Datum: darum
    ''' wird ein Termin nur mit Arzt angenommen.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim p As Integer = PersonIndex
        Dim s As Integer = ArztTerminAktuell(p)

        If ComboBox1.Text.Trim = "" Then
            MsgBox("Bitte geben Sie den Arzt an.", MsgBoxStyle.Exclamation, "Hinweis")
            Exit Sub
        End If
        If tneu Then
            ArztTerminAnzahl(p) += 1
            s = ArztTerminAnzahl(p)
        End If
        ArztTerminArzt(p, s) = ComboBox1.Text.Trim
        ArztTerminDate(p, s) = DateTimePicker1.Value.ToShortDateString
        ArztTerminTime(p, s) = TextBox1.Text.Trim
        ' Unter Mono trennt ein getipptes Enter die Zeilen nur mit LF; Eingabe_überprüfen kodiert CR LF.
        ArztTerminNotiz(p, s) = String.Join(vbCrLf, TextBox2.Lines)
        Termin_sortieren()
        ArztTermin_Speichern()
        Menü_Control()
        Me.Close()
    End Sub

End Class
