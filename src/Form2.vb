Public Class Form2

    ' Das gewählte Bild gilt erst mit OK
    Private Bild As String

    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

    End Sub

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Person " & PersonIndex
        TextBox1.Text = PersonName(PersonIndex)
        TextBox2.Text = PersonVName(PersonIndex)
        TextBox3.Text = PersonGeb(PersonIndex)
        Bild = BildPfad(PersonIndex)
        Vorschau()
    End Sub

    Private Sub Vorschau()
        If Bild <> "" Then
            PictureBox1.Image = Image.FromFile(Bild)
        Else
            PictureBox1.Image = Nothing
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Bild = OpenFileDialog1.FileName
            Vorschau()
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        PersonName(PersonIndex) = TextBox1.Text.Trim
        PersonVName(PersonIndex) = TextBox2.Text.Trim
        PersonGeb(PersonIndex) = TextBox3.Text.Trim
        BildPfad(PersonIndex) = Bild
        Person_Speichern()
        Personal_aktuell()
        Me.Close()
    End Sub

End Class
