''' <summary>
''' Drives the settings dialog from the main window's menu and checks that its values reach the main
''' window, the saved settings and the shortcut in the Startup folder. Each test writes fresh data
''' files and loads them on the UI thread. It then calls Einstellen, which opens the dialog, applies
''' a change and confirms with Button1. Later assertions read the global state and the files that
''' the dialog changed.
''' </summary>
Public Class EinstellungTests

    ''' <summary>
    ''' Path of the shortcut in the user's Startup folder; the autostart tests read it as text lines
    ''' such as "Arguments=-m 14" and check whether it exists.
    ''' </summary>
    Private ReadOnly Link As String = Environment.GetFolderPath(Environment.SpecialFolder.Startup) & "\MediDate.lnk"

    ''' <summary>
    ''' Opens the dialog through MenuItem8, runs Bedienung once the dialog is visible and confirms
    ''' with Button1; Bedienen closes the dialog if it is still open and rethrows any failure from
    ''' Bedienung.
    ''' </summary>
    Private Sub Einstellen(ByVal Bedienung As Action)
        Bedienen(Einstellung, Sub() HauptForm.MenuItem8.PerformClick(),
                 Sub()
                     Bedienung()
                     Einstellung.Button1.PerformClick()
                 End Sub)
    End Sub

    <Fact>
    Sub Geänderte_Einstellungen_wirken_sofort_und_überstehen_Speichern_und_Lesen()
        UI(Sub()
               Testdaten_schreiben()
               Laden()
               Einstellen(Sub()
                              Einstellung.TextBox2.Text = "3"
                              Einstellung.TextBox3.Text = "10"
                              Einstellung.Button6.BackColor = Color.LightBlue
                              Einstellung.NumericUpDown1.Value = 1
                              Einstellung.CheckBox1.Checked = False
                          End Sub)
               Assert.Equal(Color.LightBlue, HauptForm.Panel2.BackColor)
               ' With NumericUpDown1 at 1 the window ends 56 pixels below Panel1; with the two
               ' persons of the test data it ends below Panel2.
               Assert.Equal(HauptForm.Panel1.Bottom + 56, HauptForm.Height)
               ' Ramipril reicht 5 Tage: nun über W1 = 3, aber bis W2 = 10
               Assert.Equal(Color.Orange, HauptForm.ListView1.Items(1).SubItems(1).BackColor)
               ' The globals are overwritten first, so the assertions below only pass if
               ' Einstellungen_lesen takes its values from what the dialog saved.
               W1 = 0
               P2Farbe = Color.Black
               PersonenAnzahl = 3
               Einstellungen_lesen()
               Assert.Equal({3, 10, 1}, {W1, W2, CInt(PersonenAnzahl)})
               Assert.Equal(Color.LightBlue, P2Farbe)
               ' The dialog never touched W1Farbe, so it must still be the Red that
               ' Testdaten_schreiben saved.
               Assert.Equal(Color.Red, W1Farbe)
           End Sub)
    End Sub

    <Fact>
    Sub Autostart_legt_den_Link_mit_Programm_und_Tagen_an_und_entfernt_ihn()
        UI(Sub()
               Testdaten_schreiben()
               Laden()
               Einstellen(Sub()
                              Einstellung.CheckBox1.Checked = True
                              Einstellung.TextBox1.Text = "14"
                          End Sub)
               Dim Zeilen = File.ReadAllLines(Link)
               Assert.Contains("Arguments=-m 14", Zeilen)
               Assert.Contains(Zeilen, Function(z) z.StartsWith("TargetPath=") AndAlso z.EndsWith("MediDate.exe"))
               Dim Angezeigt As Boolean
               ' Reopening the dialog checks that CheckBox1 reflects the existing shortcut;
               ' clearing it must then delete the file.
               Einstellen(Sub()
                              Angezeigt = Einstellung.CheckBox1.Checked
                              Einstellung.CheckBox1.Checked = False
                          End Sub)
               Assert.True(Angezeigt)
               Assert.False(File.Exists(Link))
           End Sub)
    End Sub

    <Fact>
    Sub Ungültige_Tage_legen_keinen_Link_an_und_werden_abgewiesen()
        UI(Sub()
               Testdaten_schreiben()
               Laden()
               ' The test starts without a shortcut, so its absence afterwards proves that no link
               ' was created.
               File.Delete(Link)
               Einstellen(Sub()
                              Einstellung.CheckBox1.Checked = True
                              Einstellung.TextBox1.Text = "zwei"
                          End Sub)
               Assert.False(File.Exists(Link))
               ' Leerer Text: Link_Autostart setzt 7 und nimmt den Haken weg
               Einstellen(Sub()
                              Einstellung.CheckBox1.Checked = True
                              Einstellung.TextBox1.Text = ""
                          End Sub)
               Assert.False(File.Exists(Link))
               Assert.Equal("7", Einstellung.TextBox1.Text)
               Assert.False(Einstellung.CheckBox1.Checked)
               ' Meldungen is only cleared when the UI step starts, so the count of 1 covers all
               ' three dialog rounds of this test, while W1 keeps the 8 from Testdaten_schreiben.
               Einstellen(Sub() Einstellung.TextBox2.Text = "acht")
               Assert.Equal(1, Meldungen.Count)
               Assert.Equal(8, W1)
           End Sub)
    End Sub

End Class
