''' <summary>
''' Exercises the medication database dialog MedizinDB and its subdialogs HerstE and Zusammen, which
''' are opened from inside MedizinDB while Bedienen is showing it. Entries made in the dialogs are
''' checked first in the dialog's lists. After Medi_DB_Laden they are checked again in the global
''' Mediz arrays. Limits on names and on the number of manufacturers are tested by counting the
''' message boxes collected in Meldungen.
''' </summary>
Public Class MedizinDBTests

    ''' <summary>
    ''' Opens HerstE through Button4 of MedizinDB, enters Name in ComboBox1 and confirms with
    ''' Button1; the nested Bedienen starts its own timers while the inner dialog is modal.
    ''' </summary>
    Private Sub Hersteller_eintragen(ByVal Name As String)
        Bedienen(HerstE, Sub() MedizinDB.Button4.PerformClick(),
                 Sub()
                     HerstE.ComboBox1.Text = Name
                     HerstE.Button1.PerformClick()
                 End Sub)
    End Sub

    <Fact>
    Sub Neues_Präparat_mit_Packung_Herstellern_und_Zusammensetzung_übersteht_Speichern_und_Laden()
        UI(Sub()
               Testdaten_schreiben()
               Laden()
               Bedienen(MedizinDB, Sub() HauptForm.MenuItem12.PerformClick(),
                        Sub()
                            ' Button3, which opens Zusammen, starts disabled; it is only used
                            ' after Button1 has added Aspirin.
                            Assert.False(MedizinDB.Button3.Enabled)
                            MedizinDB.TextBox1.Text = "Aspirin"
                            MedizinDB.Button1.PerformClick()
                            ' The new preparation lands in slot 1 of the empty database that
                            ' Testdaten_schreiben wrote.
                            Assert.Equal(1, MedizAktuell)
                            MedizinDB.TextBox2.Text = "20"
                            MedizinDB.Button2.PerformClick()
                            Hersteller_eintragen("Bayer")
                            Hersteller_eintragen("Hexal")
                            Bedienen(Zusammen, Sub() MedizinDB.Button3.PerformClick(),
                                     Sub()
                                         Zusammen.TextBox1.Text = "W"
                                         Zusammen.TextBox2.Text = "Acetylsalicylsäure"
                                         Zusammen.TextBox3.Text = "500 mg"
                                         Zusammen.TextBox4.Text = "H"
                                         Zusammen.TextBox5.Text = "Maisstärke"
                                         Zusammen.Button1.PerformClick()
                                     End Sub)
                            Assert.Equal(2, MedizinDB.ListView162.Items.Count)
                            Assert.Equal("20", MedizinDB.ListView163.Items(0).SubItems(1).Text)
                            ' The composition was entered as a W row and an H row, which appear as
                            ' two items.
                            Assert.Equal(2, MedizinDB.ListView164.Items.Count)
                        End Sub)
               ' Reloading the database replaces the globals, so the assertions below check what
               ' was saved.
               Medi_DB_Laden()
               Assert.Equal(1, MedizAnzahl)
               Assert.Equal("Aspirin", MedizName(1))
               Assert.Equal(20, MedizStük(1, 1))
               Assert.Equal({"Bayer", "Hexal", ""}, {MedizFirm(1, 1), MedizFirm(1, 2), MedizFirm(1, 3)})
               ' MedizZusa holds the three fields of the first composition row at indices 1 to 3.
               Assert.Equal({"W", "Acetylsalicylsäure", "500 mg"}, {MedizZusa(1, 1, 1), MedizZusa(1, 1, 2), MedizZusa(1, 1, 3)})
               Assert.Equal(2, MedizZusaANz(1))
           End Sub)
    End Sub

    <Fact>
    Sub Hersteller_werden_über_alle_Präparate_einmal_und_sortiert_angeboten()
        UI(Sub()
               Testdaten_schreiben()
               Laden()
               ' Bayer belongs to two preparations but must be offered only once, and the offered
               ' list must come out sorted.
               MedizFirm(1, 1) = "Ratiopharm"
               MedizFirm(1, 2) = "Bayer"
               MedizFirm(2, 1) = "Bayer"
               MedizFirm(2, 2) = "Hexal"
               Dim Angebot As String() = Nothing
               ' HerstE is shown directly rather than from MedizinDB, and only its ComboBox1 items
               ' are read.
               Bedienen(HerstE, Sub() HerstE.ShowDialog(), Sub() Angebot = HerstE.ComboBox1.Items.Cast(Of String).ToArray())
               Assert.Equal({"Bayer", "Hexal", "Ratiopharm"}, Angebot)
           End Sub)
    End Sub

    <Fact>
    Sub Leere_Namen_und_ein_sechster_Hersteller_werden_abgewiesen()
        UI(Sub()
               Testdaten_schreiben()
               Laden()
               MedizName(1) = "Aspirin"
               ' All five manufacturer slots of Aspirin are filled, so a sixth has no room.
               For f = 1 To 5
                   MedizFirm(1, f) = "Firma " & f
               Next
               Bedienen(MedizinDB, Sub() MedizinDB.ShowDialog(),
                        Sub()
                            MedizinDB.Button1.PerformClick()
                            MedizinDB.ListView161.Items(0).Selected = True
                            Hersteller_eintragen("")
                            Hersteller_eintragen("Firma 6")
                        End Sub)
               ' Meldungen counts every message box in this step; ListView161 still lists only
               ' Aspirin, so Button1 added no preparation.
               Assert.Equal(3, Meldungen.Count)
               Assert.Equal(1, MedizinDB.ListView161.Items.Count)
               Assert.Equal("Firma 5", MedizFirm(1, 5))
               ' Firma 6 must appear neither in slot 5 nor in the saved database file.
               Assert.DoesNotContain("Firma 6", File.ReadAllLines(Pfad("MediDB.ini")))
           End Sub)
    End Sub

End Class
