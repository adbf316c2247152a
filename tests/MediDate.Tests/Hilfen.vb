Imports System.Collections.Concurrent
Imports System.Runtime.ExceptionServices
Imports System.Threading

' Die Tests teilen sich Global und die Datendateien, deshalb laufen sie nacheinander.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Hilfen

    Private ReadOnly Aufträge As New BlockingCollection(Of Action)
    Private Oberfläche As Thread

    ''' <summary>
    ''' Titel der Meldungsfenster (MsgBox), Testzeit-Hinweise (Form12), Standarddialoge (unter Mono
    ''' DialogForm, etwa der Druckdialog) und Druckvorschauen, die Bedienen geschlossen hat.
    ''' </summary>
    Public Meldungen As New List(Of String)

    ''' <summary>
    ''' Führt jeden Testschritt auf demselben STA-Thread aus: Global legt alle Formulare beim ersten
    ''' Zugriff an, und unter Mono verarbeitet nur der Thread, der ein Fenster erzeugt hat, dessen
    ''' Nachrichten.
    ''' </summary>
    Sub UI(ByVal Schritt As Action)
        If Oberfläche Is Nothing Then
            Oberfläche = New Thread(Sub()
                                        ' Fehler sollen den Test beenden, nicht ein Fehlerfenster öffnen.
                                        Application.SetUnhandledExceptionMode(UnhandledExceptionMode.ThrowException)
                                        For Each Auftrag In Aufträge.GetConsumingEnumerable()
                                            Auftrag()
                                        Next
                                    End Sub)
            Oberfläche.SetApartmentState(ApartmentState.STA)
            Oberfläche.IsBackground = True
            Oberfläche.Start()
        End If
        Dim Fehler As Exception = Nothing
        Using Fertig As New ManualResetEventSlim
            Aufträge.Add(Sub()
                             Try
                                 Meldungen.Clear()
                                 Schritt()
                             Catch ex As Exception
                                 Fehler = ex
                             End Try
                             Fertig.Set()
                         End Sub)
            Fertig.Wait()
        End Using
        If Fehler IsNot Nothing Then ExceptionDispatchInfo.Capture(Fehler).Throw()
    End Sub

    ''' <summary>
    ''' Ruft Öffnen auf, das Dialog modal zeigt, führt Bedienung aus, sobald er sichtbar ist, und
    ''' schließt ihn danach, falls er noch offen ist. Meldungen und Testzeit-Hinweise, die dabei
    ''' erscheinen, werden mit OK beantwortet, Standarddialoge und Druckvorschauen abgebrochen;
    ''' ihre Titel kommen in Meldungen. Ein Fehler der Bedienung wird danach geworfen.
    ''' </summary>
    Sub Bedienen(ByVal Dialog As Form, ByVal Öffnen As Action, ByVal Bedienung As Action)
        Dim Fehler As Exception = Nothing
        ' Zwei Uhren: unter Mono tickt eine Uhr nicht, solange ihr eigener Tick eine Meldung zeigt.
        Dim Wächter As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler Wächter.Tick, Sub()
                                     For Each Fenster As Form In Application.OpenForms.Cast(Of Form).ToList()
                                         If Fenster Is Dialog Then Continue For
                                         Select Case Fenster.GetType().Name
                                             Case "MessageBoxForm", "Form12"
                                                 Fenster.DialogResult = DialogResult.OK
                                             Case "DialogForm", "PrintPreviewDialog"
                                                 Fenster.DialogResult = DialogResult.Cancel
                                             Case Else
                                                 Continue For
                                         End Select
                                         Meldungen.Add(Fenster.Text)
                                     Next
                                 End Sub
        Dim Uhr As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler Uhr.Tick, Sub()
                                 If Not Dialog.Visible Then Return
                                 Uhr.Stop()
                                 Try
                                     Bedienung()
                                 Catch ex As Exception
                                     Fehler = ex
                                 End Try
                                 If Dialog.Visible Then Dialog.Close()
                             End Sub
        Wächter.Start()
        Uhr.Start()
        Try
            Öffnen()
        Finally
            Uhr.Dispose()
            Wächter.Dispose()
        End Try
        If Fehler IsNot Nothing Then ExceptionDispatchInfo.Capture(Fehler).Throw()
    End Sub

    ''' <summary>Die Texte der Spalte Nr aller Zeilen einer Liste.</summary>
    Function Spalte(ByVal Liste As ListView, ByVal Nr As Integer) As String()
        Return Liste.Items.Cast(Of ListViewItem).Select(Function(Zeile) Zeile.SubItems(Nr).Text).ToArray()
    End Function

    Function Pfad(ByVal Datei As String) As String
        Return Path.Combine(Application.StartupPath, Datei)
    End Function

    ''' <summary>
    ''' Legt die Datendateien neben MediDate.exe in den Formaten an, die die Speicherroutinen
    ''' schreiben: zwei Personen, drei Medikamente (Ramipril reicht nur 5 Tage), zwei Termine der
    ''' Person 1 (nicht nach Datum geordnet), ein Arzt und die Standard-Einstellungen.
    ''' </summary>
    Sub Testdaten_schreiben()
        File.WriteAllLines(Pfad("Person.ini"), {"[Person]", "Müller", "Anna", "01.02.1950", "2",
            "Schmidt", "Karl", "03.04.1948", "1", "", "", "", "0", "", "", ""})
        Dim Med(300) As String
        For z = 1 To 300
            Med(z) = If(z Mod 5 = 0, "False", "")
        Next
        Med(0) = "[Medikamente]"
        ' Ein Medikament belegt fünf Zeilen, ab 1 + (Person - 1) * 100 + (Platz - 1) * 5.
        Array.Copy({"Aspirin", "100", "1", "Dr. Weber", "True"}, 0, Med, 1, 5)
        Array.Copy({"Ramipril", "10", "2", "", "True"}, 0, Med, 6, 5)
        Array.Copy({"Vitamin D", "50", "1", "", "False"}, 0, Med, 101, 5)
        File.WriteAllLines(Pfad("Medikamente.ini"), Med)
        Dim Ter(120) As String
        Ter(0) = "[Termin]"
        Array.Copy({"Dr. Weber", Today.AddDays(20).ToShortDateString, "10:00", ""}, 0, Ter, 1, 4)
        Array.Copy({"Dr. Roth", Today.AddDays(3).ToShortDateString, "08:30", "nüchtern"}, 0, Ter, 5, 4)
        File.WriteAllLines(Pfad("Arzttermine.ini"), Ter)
        Dim Ärzte(200) As String
        Ärzte(0) = "[Arzt]"
        Array.Copy({"Weber", "Hans", "Allgemeinmedizin"}, 0, Ärzte, 1, 3)
        File.WriteAllLines(Pfad("Arzt.ini"), Ärzte)
        Dim DB(7600) As String
        DB(0) = "[MedikamenteDB]"
        File.WriteAllLines(Pfad("MediDB.ini"), DB)
        W1 = 8
        W2 = 22
        W1Farbe = Color.Red
        W2Farbe = Color.Orange
        P1Farbe = Color.RosyBrown
        P2Farbe = Color.RosyBrown
        P3Farbe = Color.RosyBrown
        PersonenAnzahl = 2
        Einstellungen_speichern()
        File.Delete(Pfad("print.ini"))
    End Sub

    ''' <summary>Lädt alle Daten in der Reihenfolge von main.</summary>
    Sub Laden()
        Einstellungen_lesen()
        Person_Laden()
        Datum_Berechnen()
        Medi_Laden()
        Arzt_Laden()
        ArztTermin_Laden()
        Medi_DB_Laden()
    End Sub

End Module
