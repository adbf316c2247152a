''' <summary>
''' Checks adding and editing appointments through Termin and adding doctors through ArztForm,
''' including how multi-line notes survive the files. Each test writes and loads the fixed data and
''' drives a dialog with Bedienen. It then compares the globals, HauptForm.ListView4 and the lines
''' of Arzttermine.ini or Arzt.ini. Notes typed with a bare LF come back from the loaders with CRLF,
''' so the reloaded text is compared with Notiz rather than Getippt.
''' </summary>
Public Class TerminArztTests

    ' Ein unter Mono getipptes Enter trennt die Zeilen mit LF allein
    Private ReadOnly Getippt As String = "Zeile 1" & vbLf & "Zeile 2"
    ''' <summary>
    ''' This is the expected note after reloading: the same two lines joined by CRLF.
    ''' </summary>
    Private ReadOnly Notiz As String = "Zeile 1" & vbCrLf & "Zeile 2"

    <Fact>
    Sub Neuer_Termin_wird_nach_Datum_einsortiert_und_behält_seine_Notiz()
        UI(Sub()
               Testdaten_schreiben()
               Laden()
               Dim Morgen = Today.AddDays(1)
               Bedienen(Termin, Sub() HauptForm.MenuItem34.PerformClick(),
                        Sub()
                            Termin.ComboBox1.Text = "Weber"
                            Termin.DateTimePicker1.Value = Morgen
                            Termin.TextBox1.Text = "09:15"
                            Termin.TextBox2.Text = Getippt
                            Termin.Button1.PerformClick()
                        End Sub)
               ' Person 1 now has three appointments.
               Assert.Equal(3, ArztTerminAnzahl(1))
               ' Tomorrow sorts before Dr. Roth (today + 3) and Dr. Weber (today + 20); the new
               ' row shows the ComboBox text Weber as it was entered.
               Assert.Equal({"Weber", "Dr. Roth", "Dr. Weber"}, Spalte(HauptForm.ListView4, 0))
               Assert.Equal(Morgen.ToShortDateString & "; 09:15", HauptForm.ListView4.Items(0).SubItems(1).Text)
               ' The new appointment is saved in the first four lines, with its line break written
               ' as _|| so that the note stays on one file line.
               Assert.Equal({"Weber", Morgen.ToShortDateString, "09:15", "Zeile 1_||Zeile 2"}, File.ReadAllLines(Pfad("Arzttermine.ini")).Skip(1).Take(4).ToArray())
               ArztTermin_Laden()
               ' Reloading turns _|| back into CRLF.
               Assert.Equal(Notiz, ArztTerminNotiz(1, 1))
           End Sub)
    End Sub

    <Fact>
    Sub Bearbeiten_eines_Termins_überschreibt_seinen_Platz()
        UI(Sub()
               Testdaten_schreiben()
               Laden()
               ' Index 1 refers to the loaded, date-sorted order, in which Dr. Roth comes first.
               ArztTerminAktuell(1) = 1
               Bedienen(Termin, Sub() HauptForm.MenuItem35.PerformClick(),
                        Sub()
                            Assert.Equal("Dr. Roth", Termin.ComboBox1.Text)
                            Assert.Equal("nüchtern", Termin.TextBox2.Text)
                            Termin.TextBox1.Text = "09:00"
                            Termin.Button1.PerformClick()
                        End Sub)
               Assert.Equal(2, ArztTerminAnzahl(1))
               ' Saving follows that sorted order, so Dr. Roth now occupies the first four lines.
               Assert.Equal({"Dr. Roth", Today.AddDays(3).ToShortDateString, "09:00", "nüchtern"}, File.ReadAllLines(Pfad("Arzttermine.ini")).Skip(1).Take(4).ToArray())
           End Sub)
    End Sub

    <Fact>
    Sub Arzt_mit_mehrzeiliger_Notiz_übersteht_Speichern_und_Laden()
        UI(Sub()
               Testdaten_schreiben()
               Laden()
               Bedienen(ArztForm, Sub() HauptForm.MenuItem11.PerformClick(),
                        Sub()
                            ArztForm.Button1.PerformClick()
                            ArztForm.TextBox1.Text = "Roth"
                            ArztForm.TextBox3.Text = "Innere Medizin"
                            ArztForm.TextBox9.Text = Getippt
                            ArztForm.Button2.PerformClick()
                            ' The list shows Weber from Arzt.ini plus the new Roth.
                            Assert.Equal(2, ArztForm.ListView71.Items.Count)
                        End Sub)
               Assert.Equal(2, ArztAnzahl)
               Arzt_Laden()
               ' Field 3 holds the text from TextBox3, and field 9 holds the note from TextBox9
               ' with its line break restored as CRLF.
               Assert.Equal("Innere Medizin", Arzt(2, 3))
               Assert.Equal(Notiz, Arzt(2, 9))
           End Sub)
    End Sub

    <Fact>
    Sub Leerer_Arzt_und_ein_21_Arzt_werden_abgewiesen()
        UI(Sub()
               Testdaten_schreiben()
               Laden()
               ' Doctors 2 to 20 fill the list so that a 21st has no room; Arzt_Speichern writes
               ' them before Vorher is taken.
               For a = 2 To 20
                   Arzt(a, 1) = "Arzt " & a
               Next
               Arzt_Speichern()
               Dim Vorher = File.ReadAllText(Pfad("Arzt.ini"))
               Bedienen(ArztForm, Sub() HauptForm.MenuItem11.PerformClick(),
                        Sub()
                            ArztForm.TextBox1.Text = ""
                            ArztForm.Button2.PerformClick()
                            ArztForm.TextBox1.Text = "Neumann"
                            ArztForm.Button2.PerformClick()
                        End Sub)
               Bedienen(Termin, Sub() HauptForm.MenuItem34.PerformClick(), Sub() Termin.Button1.PerformClick())
               ' Three messages appear in all, while neither Arzt.ini nor person 1's appointment
               ' count changes.
               Assert.Equal(3, Meldungen.Count)
               Assert.Equal(Vorher, File.ReadAllText(Pfad("Arzt.ini")))
               Assert.Equal(2, ArztTerminAnzahl(1))
           End Sub)
    End Sub

End Class
