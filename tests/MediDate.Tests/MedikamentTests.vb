''' <summary>
''' Covers editing a person and adding, editing and rejecting medications through the dialogs opened
''' from the main window. Each test writes and loads the fixed data and drives PersonForm or
''' MedicEingabe with Bedienen. It then checks the global arrays, the main window's lists and the
''' lines written to Person.ini and Medikamente.ini. The slot layout of Medikamente.ini, five lines
''' per medication and 100 lines per person, decides which lines each test reads back.
''' </summary>
Public Class MedikamentTests

    <Fact>
    Sub Bearbeiten_einer_Person_erreicht_Person_ini_und_Hauptfenster()
        UI(Sub()
               Testdaten_schreiben()
               Laden()
               Bedienen(PersonForm, Sub() HauptForm.MenuItem6.PerformClick(),
                        Sub()
                            ' MenuItem6 opens the dialog for the second person, whose surname
                            ' Schmidt is prefilled.
                            Assert.Equal("Schmidt", PersonForm.TextBox1.Text)
                            PersonForm.TextBox1.Text = "Meier"
                            PersonForm.TextBox2.Text = "Eva"
                            PersonForm.TextBox3.Text = "05.06.1960"
                            PersonForm.Button1.PerformClick()
                        End Sub)
               Assert.Equal("Meier", HauptForm.TextBox4.Text)
               Assert.Equal("Eva Meier", HauptForm.MenuItem17.Text)
               Assert.Equal({"Meier", "Eva", "05.06.1960"}, File.ReadAllLines(Pfad("Person.ini")).Skip(5).Take(3).ToArray())
           End Sub)
    End Sub

    <Fact>
    Sub Hinzufügen_eines_überwachten_Medikaments_berechnet_Vorrat_und_Enddatum()
        UI(Sub()
               Testdaten_schreiben()
               Laden()
               Bedienen(MedicEingabe, Sub() HauptForm.MenuItem22.PerformClick(),
                        Sub()
                            Assert.Equal("", MedicEingabe.TextBox1.Text)
                            Assert.Contains("Weber", MedicEingabe.ComboBox1.Items.Cast(Of String))
                            MedicEingabe.TextBox1.Text = "Metformin"
                            MedicEingabe.TextBox2.Text = "30"
                            MedicEingabe.TextBox3.Text = "2"
                            MedicEingabe.ComboBox1.Text = "Weber"
                            MedicEingabe.CheckBox1.Checked = True
                            MedicEingabe.Button1.PerformClick()
                        End Sub)
               ' Metformin becomes person 2's second medication, after Vitamin D.
               Assert.Equal(2, PersonAnzMedic(2))
               Dim Zeile = HauptForm.ListView2.Items(1)
               Assert.Equal("Metformin", Zeile.SubItems(1).Text)
               ' 30 tablets at 2 per day last 30 / 2 = 15 days, and the end date shown is today
               ' plus 14, the last of those days.
               Assert.Equal("15 Tage", Zeile.SubItems(4).Text)
               Assert.Equal(Today.AddDays(14).ToShortDateString, Zeile.SubItems(5).Text)
               ' Person 2, Platz 2 beginnt in Zeile 1 + 100 + 5
               Assert.Equal({"Metformin", "30", "2", "Weber", "True"}, File.ReadAllLines(Pfad("Medikamente.ini")).Skip(106).Take(5).ToArray())
               Assert.Equal("2", File.ReadAllLines(Pfad("Person.ini"))(8).Trim)
           End Sub)
    End Sub

    <Fact>
    Sub Bearbeiten_eines_Medikaments_überschreibt_seinen_Platz()
        UI(Sub()
               Testdaten_schreiben()
               Laden()
               ' Selects slot 2 of person 1 (Ramipril) as the entry that MenuItem20 edits.
               MedAktuell(1) = 2
               Bedienen(MedicEingabe, Sub() HauptForm.MenuItem20.PerformClick(),
                        Sub()
                            Assert.Equal("Ramipril", MedicEingabe.TextBox1.Text)
                            Assert.True(MedicEingabe.CheckBox1.Checked)
                            MedicEingabe.TextBox2.Text = "20"
                            MedicEingabe.Button1.PerformClick()
                        End Sub)
               Assert.Equal(2, PersonAnzMedic(1))
               ' 20 tablets at 2 per day now give 10 days.
               Assert.Equal("10 Tage", HauptForm.ListView1.Items(1).SubItems(4).Text)
               Assert.Equal({"Ramipril", "20", "2", "", "True"}, File.ReadAllLines(Pfad("Medikamente.ini")).Skip(6).Take(5).ToArray())
           End Sub)
    End Sub

    <Fact>
    Sub Ungültige_Eingaben_werden_mit_Meldung_abgewiesen()
        UI(Sub()
               Testdaten_schreiben()
               Laden()
               Dim Vorher = File.ReadAllText(Pfad("Medikamente.ini"))
               ' Each row gives the name, count and per-day value: an empty name, a non-numeric
               ' count, an empty per-day value, and a per-day value of 0.
               For Each Eingabe In {({"", "10", "1"}), ({"Aspirin", "zehn", "1"}), ({"Aspirin", "10", ""}), ({"Aspirin", "10", "0"})}
                   Bedienen(MedicEingabe, Sub() HauptForm.MenuItem19.PerformClick(),
                            Sub()
                                MedicEingabe.TextBox1.Text = Eingabe(0)
                                MedicEingabe.TextBox2.Text = Eingabe(1)
                                MedicEingabe.TextBox3.Text = Eingabe(2)
                                MedicEingabe.Button1.PerformClick()
                            End Sub)
               Next
               ' There is one message per rejected input, nothing is added to person 1's slot 3,
               ' and the file is unchanged byte for byte.
               Assert.Equal(4, Meldungen.Count)
               Assert.Equal(2, PersonAnzMedic(1))
               Assert.Equal("", MedicPräperat(1, 3))
               Assert.Equal(Vorher, File.ReadAllText(Pfad("Medikamente.ini")))
           End Sub)
    End Sub

End Class
