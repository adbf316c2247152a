Public Class StartTests

    <Fact>
    Sub Start_füllt_die_Listen_des_Hauptfensters_aus_den_Datendateien()
        UI(Sub()
               Testdaten_schreiben()
               Dim Medikamente1, Medikamente2, Termine1 As String()
               Bedienen(HauptForm, AddressOf main,
                        Sub()
                            Medikamente1 = Spalte(HauptForm.ListView1, 1)
                            Medikamente2 = Spalte(HauptForm.ListView2, 1)
                            Termine1 = Spalte(HauptForm.ListView4, 0)
                            HauptForm.Close()
                        End Sub)
               Assert.Empty(Meldungen)
               Assert.Equal({"Aspirin", "Ramipril"}, Medikamente1)
               Assert.Equal({"Vitamin D"}, Medikamente2)
               Assert.Equal({"Dr. Roth", "Dr. Weber"}, Termine1)
           End Sub)
    End Sub

    Private Function Spalte(ByVal Liste As ListView, ByVal Nr As Integer) As String()
        Return Liste.Items.Cast(Of ListViewItem).Select(Function(Zeile) Zeile.SubItems(Nr).Text).ToArray()
    End Function

End Class
