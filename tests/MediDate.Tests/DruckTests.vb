Imports System.Drawing.Printing

Public Class DruckTests

    <Fact>
    Sub Kurze_Liste_passt_auf_eine_Seite_lange_geht_auf_weiteren_Seiten_weiter()
        UI(Sub()
               Testdaten_schreiben()
               Laden()
               PersonDruck(1) = True
               PersonDruck(2) = True
               MedDruck = True
               TerminDruck = True
               ' Druckt in eine Vorschau und gibt deren Seiten zurück
               Dim Seiten = Function()
                                Dim Vorher = DruckE.PrintDocument1.PrintController
                                Dim Vorschau As New PreviewPrintController
                                DruckE.PrintDocument1.PrintController = Vorschau
                                Try
                                    DruckE.PrintDocument1.Print()
                                Finally
                                    DruckE.PrintDocument1.PrintController = Vorher
                                End Try
                                Return Vorschau.GetPreviewPageInfo()
                            End Function
               Assert.Single(Seiten())
               ' Drei Personen mit je 20 Medikamenten und 10 Terminen brauchen drei Seiten
               For p = 1 To 3
                   PersonDruck(p) = True
                   For s = 1 To 20
                       MedicPräperat(p, s) = "Präparat " & s
                       If s <= 10 Then ArztTerminArzt(p, s) = "Dr. " & s
                   Next
               Next
               Assert.Equal(3, Seiten().Length)
           End Sub)
    End Sub

    <Fact>
    Sub Gespeicherte_Auswahl_gilt_beim_Sofortdruck()
        UI(Sub()
               Testdaten_schreiben()
               Laden()
               Bedienen(DruckE, Sub() HauptForm.MenuItem2.PerformClick(),
                        Sub()
                            DruckE.Button1.PerformClick()
                            DruckE.CheckBox2.Checked = True
                            DruckE.CheckBox4.Checked = True
                            DruckE.CheckBox5.Checked = False
                            DruckE.Button3.PerformClick()
                        End Sub)
               PersonDruck(2) = False
               TerminDruck = False
               MedDruck = True
               ' Der Sofortdruck zeigt nur den Druckdialog, den Bedienen abbricht
               Bedienen(DruckE, Sub() HauptForm.MenuItem3.PerformClick(), Sub() Return)
               Assert.Single(Meldungen)
               Assert.Equal({False, True, False}, {PersonDruck(1), PersonDruck(2), PersonDruck(3)})
               Assert.True(TerminDruck)
               Assert.False(MedDruck)
               Assert.False(PrintAuto)
           End Sub)
    End Sub

    <Fact>
    Sub Vorschau_ohne_Person_wird_abgewiesen()
        UI(Sub()
               Testdaten_schreiben()
               Laden()
               Bedienen(DruckE, Sub() HauptForm.MenuItem2.PerformClick(),
                        Sub()
                            DruckE.Button1.PerformClick()
                            DruckE.CheckBox4.Checked = True
                            DruckE.Button6.PerformClick()
                        End Sub)
               Assert.Equal({"Hinweis"}, Meldungen)
           End Sub)
    End Sub

End Class
