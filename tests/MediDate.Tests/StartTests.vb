''' <summary>
''' Tests start-up. This covers main with the fixed data files, the reduction of tablet stocks by
''' the days since Medikamente.ini was last written, the warning window for -m, and the trial-period
''' notice Form12. Tests change the file's write time or the globals directly before calling the
''' load routines, then read the main window or the Watcher lists. Meldungen shows which message
''' boxes, notices and standard dialogs appeared during a step.
''' </summary>
Public Class StartTests

    <Fact>
    Sub Start_füllt_die_Listen_des_Hauptfensters_aus_den_Datendateien()
        UI(Sub()
               Testdaten_schreiben()
               Dim Medikamente1 As String() = Nothing
               Dim Medikamente2 As String() = Nothing
               Dim Termine1 As String() = Nothing
               ' main shows HauptForm itself, so main is the opening action. The lists are copied
               ' while the form is visible, and closing the form ends the modal show.
               Bedienen(HauptForm, AddressOf main,
                        Sub()
                            Medikamente1 = Spalte(HauptForm.ListView1, 1)
                            Medikamente2 = Spalte(HauptForm.ListView2, 1)
                            Termine1 = Spalte(HauptForm.ListView4, 0)
                            HauptForm.Close()
                        End Sub)
               ' Keine Hinweise auf neue Dateien; ab dem zweiten Tag erinnert main an die Testzeit
               Assert.All(Meldungen, Sub(Titel) Assert.Equal("MediDate - Testversion", Titel))
               Assert.Equal({"Aspirin", "Ramipril"}, Medikamente1)
               Assert.Equal({"Vitamin D"}, Medikamente2)
               ' Dr. Roth (today + 3) is listed before Dr. Weber (today + 20), although the file
               ' stores it second.
               Assert.Equal({"Dr. Roth", "Dr. Weber"}, Termine1)
           End Sub)
    End Sub

    <Fact>
    Sub Vorrat_wird_um_die_Tage_seit_dem_letzten_Speichern_einmal_verringert()
        UI(Sub()
               Testdaten_schreiben()
               ' The medication file is made to look as if it was last written three days ago.
               File.SetLastWriteTime(Pfad("Medikamente.ini"), Now.AddDays(-3))
               Laden()
               ' A second Laden must not subtract the three days again; the file checked below
               ' already holds the reduced stock.
               Laden()
               ' Aspirin loses 3 × 1 and drops to 97, and Ramipril loses 3 × 2 and drops to 4,
               ' while person 2's Vitamin D stays at 50.
               Assert.Equal({"97", "4", "50"}, {MedicAnzTabl(1, 1), MedicAnzTabl(1, 2), MedicAnzTabl(2, 1)})
               ' Ramipril's 4 remaining tablets at 2 per day last 2 days.
               Assert.Equal("2 Tage", HauptForm.ListView1.Items(1).SubItems(4).Text)
               Assert.Equal("97", File.ReadAllLines(Pfad("Medikamente.ini"))(2))
               ' Eine halbe Tablette am Tag, vier Tage später: zwei weniger
               Dim Med = File.ReadAllLines(Pfad("Medikamente.ini"))
               Med(3) = (0.5).ToString
               File.WriteAllLines(Pfad("Medikamente.ini"), Med)
               File.SetLastWriteTime(Pfad("Medikamente.ini"), Now.AddDays(-4))
               Laden()
               ' 4 days at 0.5 per day take 2 tablets, so 97 − 2 = 95.
               Assert.Equal("95", MedicAnzTabl(1, 1))
               ' Eine Datei ohne Kopfzeile meldet Medi_Laden und lässt sie unverändert
               Med(0) = "Medikamente"
               File.WriteAllLines(Pfad("Medikamente.ini"), Med)
               ' Datum_Berechnen runs first, as it does in Laden. Medi_Laden is then the opening
               ' action of Bedienen so that its error box appears while the timers can answer it.
               Datum_Berechnen()
               Bedienen(HauptForm, AddressOf Medi_Laden, Sub() Return)
               Assert.Equal({"Fehler"}, Meldungen)
               Assert.Equal(Med, File.ReadAllLines(Pfad("Medikamente.ini")))
           End Sub)
    End Sub

    <Fact>
    Sub Warnung_mit_m_zeigt_nahe_Termine_und_knappe_Medikamente()
        UI(Sub()
               Testdaten_schreiben()
               ' Vitamin D (nicht beobachtet) reicht nur noch 3 Tage
               Dim Med = File.ReadAllLines(Pfad("Medikamente.ini"))
               Med(102) = "3"
               File.WriteAllLines(Pfad("Medikamente.ini"), Med)
               Laden()
               ' Person 3 hat alle zehn Termine in vier Tagen
               For s = 1 To 10
                   ArztTerminArzt(3, s) = "Dr. " & s
                   ArztTerminDate(3, s) = Today.AddDays(4).ToShortDateString
               Next
               ' Argumente mimics a command line carrying -m 7.
               Argumente = {"MediDate.exe", "-m", "7"}
               Warnung = False
               Watch_Termin()
               Watch_Medic()
               Dim Termine As String() = Nothing
               Dim Medikamente As String() = Nothing
               Bedienen(Watcher, Sub() Watcher.ShowDialog(),
                        Sub()
                            Termine = Spalte(Watcher.ListView212, 2)
                            Medikamente = Spalte(Watcher.ListView211, 1)
                        End Sub)
               Assert.True(Warnung)
               ' The list holds person 3's ten appointments at 4 days plus Dr. Roth at 3 days,
               ' sorted by date; Dr. Weber at 20 days is not listed.
               Assert.Equal(11, Termine.Length)
               Assert.Equal("Dr. Roth", Termine(0))
               Assert.Equal("Dr. 10", Termine(10))
               ' Ramipril at 5 days is listed, while Vitamin D is left out despite its 3 days.
               Assert.Equal({"Ramipril"}, Medikamente)
           End Sub)
    End Sub

    <Fact>
    Sub Testzeit_Hinweis_nennt_die_verbrauchten_Tage()
        UI(Sub()
               LizenzDiff = 5
               Dim Text As String = ""
               Dim Hinweis As New Form12
               Bedienen(Hinweis, Sub() Hinweis.ShowDialog(), Sub() Text = Hinweis.Label1.Text)
               ' With LizenzDiff at 5, the notice counts 5 of 29 days.
               Assert.Contains("seit 5 von 29", Text)
               LizenzDiff = 30
               Hinweis = New Form12
               Bedienen(Hinweis, Sub() Hinweis.ShowDialog(),
                        Sub()
                            Text = Hinweis.Label1.Text
                            ' Sonst beendet das Schließen den Testlauf
                            LizenzDiff = 0
                        End Sub)
               ' At 30, past the 29 days, the notice reports the trial period as over.
               Assert.Contains("Testzeit von 29 Tagen ist abgelaufen", Text)
           End Sub)
    End Sub

End Class
