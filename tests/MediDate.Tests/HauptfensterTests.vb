''' <summary>
''' Checks what the main window shows after loading the test data, and how deleting a medication or
''' an appointment shifts the remaining entries and rewrites the data files. Each test shows
''' HauptForm modally through Zeigen and checks it from inside that dialog on the UI thread. The
''' files are inspected only after the window has closed. The Enabled state of menu items is checked
''' before and after the selection changes.
''' </summary>
Public Class HauptfensterTests

    ''' <summary>
    ''' Shows HauptForm modally and runs Bedienung once it is visible; Bedienen closes the form
    ''' afterwards if Bedienung left it open.
    ''' </summary>
    Private Sub Zeigen(ByVal Bedienung As Action)
        Bedienen(HauptForm, Sub() HauptForm.ShowDialog(), Bedienung)
    End Sub

    <Fact>
    Sub Laden_zeigt_Personen_Farben_und_passt_die_Höhe_an()
        UI(Sub()
               Testdaten_schreiben()
               Laden()
               Zeigen(Sub()
                          Assert.Equal("Müller", HauptForm.TextBox1.Text)
                          Assert.Equal("Karl", HauptForm.TextBox5.Text)
                          Assert.Equal("Anna Müller", HauptForm.MenuItem5.Text)
                          Assert.Equal("Karl Schmidt", HauptForm.MenuItem30.Text)
                          Assert.Equal("Person 3", HauptForm.MenuItem18.Text)
                          ' Testdaten_schreiben sets PersonenAnzahl to 2, and the window height
                          ' then ends 56 pixels below Panel2.
                          Assert.Equal(HauptForm.Panel2.Bottom + 56, HauptForm.Height)
                          Assert.Equal(Color.RosyBrown, HauptForm.Panel1.BackColor)
                          ' Ramipril reicht 5 Tage (bis W1), Aspirin 100
                          Assert.Equal(Color.Red, HauptForm.ListView1.Items(1).SubItems(4).BackColor)
                          Assert.Equal("5 Tage", HauptForm.ListView1.Items(1).SubItems(4).Text)
                          ' Aspirin's 100 tablets at 1 per day leave its cell white.
                          Assert.Equal(Color.White, HauptForm.ListView1.Items(0).SubItems(1).BackColor)
                      End Sub)
           End Sub)
    End Sub

    <Fact>
    Sub Löschen_eines_Medikaments_rückt_die_folgenden_auf()
        UI(Sub()
               Testdaten_schreiben()
               Laden()
               Zeigen(Sub()
                          ' No row is selected yet, so MenuItem20 starts disabled; selecting row 0
                          ' enables it together with MenuItem21.
                          Assert.False(HauptForm.MenuItem20.Enabled)
                          HauptForm.ListView1.Items(0).Selected = True
                          Assert.True(HauptForm.MenuItem20.Enabled)
                          Assert.True(HauptForm.MenuItem21.Enabled)
                          HauptForm.MenuItem21.PerformClick()
                          Assert.Equal(1, HauptForm.ListView1.Items.Count)
                          Assert.Equal("Ramipril", HauptForm.ListView1.Items(0).SubItems(1).Text)
                          ' After the delete no row is selected, so MenuItem21 is disabled again.
                          Assert.False(HauptForm.MenuItem21.Enabled)
                      End Sub)
               Dim Med = File.ReadAllLines(Pfad("Medikamente.ini"))
               Assert.Equal({"Ramipril", "10", "2", "", "True", "", "", "", "", "False"}, Med.Skip(1).Take(10).ToArray())
               Assert.Equal("1", File.ReadAllLines(Pfad("Person.ini"))(4).Trim)
           End Sub)
    End Sub

    <Fact>
    Sub Löschen_eines_Termins_über_das_Kontextmenü_rückt_die_folgenden_auf()
        UI(Sub()
               Testdaten_schreiben()
               Laden()
               Zeigen(Sub()
                          HauptForm.ListView4.Items(0).Selected = True
                          Assert.True(HauptForm.MenuItem36.Enabled)
                          ' Im offenen Kontextmenü "Löschen" wählen, dann das Menüfenster (unter Mono das
                          ' Feld Wnd) schließen, wie es ein Mausklick täte
                          Dim Frei As Boolean
                          ' ContextMenu.Show blocks while the menu is open, so the click has to
                          ' come from a timer that fires inside that loop.
                          Dim Klick As New System.Windows.Forms.Timer With {.Interval = 100}
                          AddHandler Klick.Tick, Sub()
                                                     Klick.Stop()
                                                     ' The Enabled state is stored before the click
                                                     ' because it is only asserted after Show returns.
                                                     Frei = HauptForm.MenuItem45.Enabled
                                                     HauptForm.MenuItem45.PerformClick()
                                                     ' Wnd is a non-public instance field of Menu that is
                                                     ' read by reflection; hiding that control closes the
                                                     ' menu, and Show can then return.
                                                     CType(GetType(Menu).GetField("Wnd", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(HauptForm.ContextMenu1), Control).Hide()
                                                 End Sub
                          Klick.Start()
                          HauptForm.ListView4.ContextMenu.Show(HauptForm.ListView4, New Point(5, 30))
                          Assert.True(Frei)
                          Assert.Equal(1, HauptForm.ListView4.Items.Count)
                          Assert.Equal("Dr. Weber", HauptForm.ListView4.Items(0).Text)
                      End Sub)
               Dim Termine = File.ReadAllLines(Pfad("Arzttermine.ini"))
               ' Row 0 was Dr. Roth, listed first for its earlier date although it is stored in
               ' slot 2. Deleting it leaves Dr. Weber in slot 1 and makes slot 2 blank.
               Assert.Equal({"Dr. Weber", Today.AddDays(20).ToShortDateString, "10:00", "", "", "", "", ""}, Termine.Skip(1).Take(8).ToArray())
               Assert.Equal(1, ArztTerminAnzahl(1))
           End Sub)
    End Sub

End Class
