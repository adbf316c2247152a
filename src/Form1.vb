Public Class Form1

    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Personal_aktuell()
        Menü_Control()
        HauptForm_Fenstergröße()
        HG_imHauptfenster()
    End Sub

#Region "Datei, Personen, Extras, ?"

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        DruckE.ShowDialog()
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        PrintAuto = True
        DruckE.ShowDialog()
        PrintAuto = False
    End Sub

    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
        Einstellung.ShowDialog()
    End Sub

    Private Sub MenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem9.Click
        Me.Close()
    End Sub

    ' MenuItem5/6/7 stehen an Stelle 0/1/2 im Menü "Personen"
    Private Sub Person_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click, MenuItem6.Click, MenuItem7.Click
        PersonIndex = CType(sender, MenuItem).Index + 1
        PersonForm.ShowDialog()
    End Sub

    Private Sub MenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem11.Click
        ArztForm.ShowDialog()
    End Sub

    Private Sub MenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem12.Click
        MedizinDB.ShowDialog()
    End Sub

    Private Sub MenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem14.Click
        Info.ShowDialog()
    End Sub

#End Region
#Region "Medikamente und Termine"

    ''' <summary>
    ''' Person 1..3 eines Eintrags unter "Medikamente" oder "Termine": sein Obermenü (MenuItem16..18
    ''' bzw. 29..31) steht an Stelle 0..2.
    ''' </summary>
    Private Function Person_von(ByVal Eintrag As Object) As Integer
        Return CType(CType(Eintrag, MenuItem).Parent, MenuItem).Index + 1
    End Function

    ''' <summary>
    ''' Das Personenmenü zu einer Liste: ListView1..3 gehören zu "Medikamente", ListView4..6 zu
    ''' "Termine"; darin stehen "Hinzufügen...", "Bearbeiten...", "Löschen" an Stelle 0, 1, 2.
    ''' </summary>
    Private Function Menü_von(ByVal Liste As Object) As MenuItem
        Dim n As Integer = Array.IndexOf(New ListView() {ListView1, ListView2, ListView3, ListView4, ListView5, ListView6}, Liste)
        If n < 3 Then Return MenuItem15.MenuItems(n)
        Return MenuItem28.MenuItems(n - 3)
    End Function

    Private Sub Medikament_Hinzufügen(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem19.Click, MenuItem22.Click, MenuItem25.Click
        PersonIndex = Person_von(sender)
        neu = True
        MedicEingabe.ShowDialog()
    End Sub

    Private Sub Medikament_Bearbeiten(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem20.Click, MenuItem23.Click, MenuItem26.Click
        PersonIndex = Person_von(sender)
        neu = False
        MedicEingabe.ShowDialog()
    End Sub

    Private Sub Medikament_Löschen(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem21.Click, MenuItem24.Click, MenuItem27.Click
        Dim p As Integer = Person_von(sender)
        For Each Feld As Array In New Array() {MedicPräperat, MedicAnzTabl, MedicEinahme, MedicAusrFür, MedicBisDate, MedicArzt}
            Aufrücken(Feld, p, MedAktuell(p), PersonAnzMedic(p), "")
        Next
        Aufrücken(MedicWatch, p, MedAktuell(p), PersonAnzMedic(p), False)
        PersonAnzMedic(p) -= 1
        Medi_Speichern()
        Person_Speichern()
        Liste1_aufbauen()
        Liste2_aufbauen()
        Liste3_aufbauen()
        Menü_Control()
    End Sub

    Private Sub Termin_Hinzufügen(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem34.Click, MenuItem37.Click, MenuItem40.Click
        PersonIndex = Person_von(sender)
        tneu = True
        Termin.ShowDialog()
    End Sub

    Private Sub Termin_Bearbeiten(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem35.Click, MenuItem38.Click, MenuItem41.Click
        PersonIndex = Person_von(sender)
        tneu = False
        Termin.ShowDialog()
    End Sub

    Private Sub Termin_Löschen(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem36.Click, MenuItem39.Click, MenuItem42.Click
        Dim p As Integer = Person_von(sender)
        For Each Feld As Array In New Array() {ArztTerminArzt, ArztTerminDate, ArztTerminTime, ArztTerminNotiz}
            Aufrücken(Feld, p, ArztTerminAktuell(p), ArztTerminAnzahl(p), "")
        Next
        ArztTerminAnzahl(p) -= 1
        ArztTermin_Speichern()
        Termin_sortieren()
        Menü_Control()
    End Sub

    ''' <summary>
    ''' Schließt die Lücke eines gelöschten Eintrags: Person p rückt von Platz "ab" bis zum
    ''' letzten belegten Platz "bis" um eins auf, der letzte wird geleert.
    ''' </summary>
    Private Sub Aufrücken(ByVal Feld As Array, ByVal p As Integer, ByVal ab As Integer, ByVal bis As Integer, ByVal Leer As Object)
        For s As Integer = ab To bis - 1
            Feld.SetValue(Feld.GetValue(p, s + 1), p, s)
        Next
        Feld.SetValue(Leer, p, bis)
    End Sub

    ''' <summary>
    ''' Eine gewählte Zeile r ist Platz r + 1 der Person; nur dann sind ihr "Bearbeiten..." und
    ''' "Löschen" frei.
    ''' </summary>
    Private Sub Liste_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged, ListView2.SelectedIndexChanged, ListView3.SelectedIndexChanged, ListView4.SelectedIndexChanged, ListView5.SelectedIndexChanged, ListView6.SelectedIndexChanged
        Dim Liste As ListView = CType(sender, ListView)
        Dim Menü As MenuItem = Menü_von(Liste)
        Dim Gewählt As Boolean = Liste.SelectedItems.Count > 0
        If Gewählt And Menü.Parent Is MenuItem15 Then MedAktuell(Menü.Index + 1) = Liste.SelectedIndices(0) + 1
        If Gewählt And Menü.Parent Is MenuItem28 Then ArztTerminAktuell(Menü.Index + 1) = Liste.SelectedIndices(0) + 1
        Menü.MenuItems(1).Enabled = Gewählt
        Menü.MenuItems(2).Enabled = Gewählt
    End Sub

#End Region
#Region "Kontextmenü der Listen"

    Private Sub ContextMenu1_Popup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenu1.Popup
        Dim Gewählt As Boolean = CType(ContextMenu1.SourceControl, ListView).SelectedItems.Count > 0
        MenuItem44.Enabled = Gewählt
        MenuItem45.Enabled = Gewählt
    End Sub

    Private Sub MenuItem44_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem44.Click
        Menü_von(ContextMenu1.SourceControl).MenuItems(1).PerformClick()
    End Sub

    Private Sub MenuItem45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem45.Click
        Menü_von(ContextMenu1.SourceControl).MenuItems(2).PerformClick()
    End Sub

#End Region

End Class
