Public Class Form5

    ' Die Verknüpfung, die Link_Autostart im Autostart-Ordner anlegt
    Private ReadOnly Link As String = Environment.GetFolderPath(Environment.SpecialFolder.Startup) & "\MediDate.lnk"

    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Die Farben stehen bis OK in den Farbknöpfen (Button3 bis Button7).
    ''' </summary>
    Private Sub Form5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox2.Text = W1
        TextBox3.Text = W2
        Button3.BackColor = CType(W1Farbe, Color)
        Button4.BackColor = CType(W2Farbe, Color)
        Button5.BackColor = CType(P1Farbe, Color)
        Button6.BackColor = CType(P2Farbe, Color)
        Button7.BackColor = CType(P3Farbe, Color)
        NumericUpDown1.Value = PersonenAnzahl
        CheckBox1.Checked = System.IO.File.Exists(Link)
    End Sub

    Private Sub Farbe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click, Button4.Click, Button5.Click, Button6.Click, Button7.Click
        Dim Knopf As Button = CType(sender, Button)
        ColorDialog1.Color = Knopf.BackColor
        If ColorDialog1.ShowDialog() = DialogResult.OK Then Knopf.BackColor = ColorDialog1.Color
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Not IsNumeric(TextBox2.Text) Or Not IsNumeric(TextBox3.Text) Then
            MsgBox("Die Warnungen brauchen eine Zahl von Tagen.", MsgBoxStyle.Exclamation, "Hinweis")
            Exit Sub
        End If
        W1 = CInt(TextBox2.Text)
        W2 = CInt(TextBox3.Text)
        W1Farbe = Button3.BackColor
        W2Farbe = Button4.BackColor
        P1Farbe = Button5.BackColor
        P2Farbe = Button6.BackColor
        P3Farbe = Button7.BackColor
        PersonenAnzahl = CShort(NumericUpDown1.Value)
        Einstellungen_speichern()
        If CheckBox1.Checked Then
            Link_Autostart()
        ElseIf System.IO.File.Exists(Link) Then
            System.IO.File.Delete(Link)
        End If

        ' Das Hauptfenster zeigt die Änderung sofort
        HauptForm_Fenstergröße()
        HG_imHauptfenster()
        Liste1_aufbauen()
        Liste2_aufbauen()
        Liste3_aufbauen()
        Me.Close()
    End Sub

End Class
