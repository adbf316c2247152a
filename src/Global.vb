' Keeps medication stock, doctor and appointment data for up to three persons in shared
' module-level arrays, stores them as line-based text files in the startup folder, and fills the
' main form's list views from them. The startup routine reads a licence file from the system
' directory and the settings file, creates any missing data file from the still-empty arrays, then
' loads persons, medicines, doctors, appointments and the medicine database in a fixed order.
' Loading medicines subtracts the tablets taken since the medicine file was last written and saves
' the result at once, so the day difference must be measured before that load. Multi-line text
' fits the one-value-per-line files because line breaks are encoded as "_||" on save and decoded
' on load. With "-m N" on the command line, appointments within N days and medicines running low
' are collected into a warning window instead of opening the main form.
Option Compare Text
Option Explicit On
Imports System.Drawing.Color
Imports System.Drawing.ColorTranslator
Imports System.IO
Imports System.IO.Directory
Imports System.Resources
Imports System.net

Module [Global]

#Region "Variablen"

    ''' <summary>
    ''' Loop counters shared by many routines here; a routine that loops on one of them must not
    ''' call another routine that loops on the same one, or the outer loop continues from the inner
    ''' loop's final value.
    ''' </summary>
    Public i, j, k, l, x, y, z As Integer
    ''' <summary>
    ''' File number from FreeFile, reused by every reader and writer here; each one opens, uses and
    ''' closes it before the next file routine runs, so file routines must not be nested.
    ''' </summary>
    Public ff As Integer
    Public neu As Boolean
    Public tneu As Boolean
    Public beenden As Boolean
    Public transColor As ColorTranslator
    ''' <summary>
    ''' Days between the medicine file's last write and now, set by Datum_Berechnen, used by
    ''' Medi_Laden and Reicht_Noch, and reset to 0 by Medi_Speichern so the same days are not
    ''' subtracted twice.
    ''' </summary>
    Public Tagesdifferenz As Integer
    Public LoadZeileAnz As Integer
    Public LizenzDate As Date
    ''' <summary>
    ''' Days since the date stored in the licence file; main shows an extra dialog when this is
    ''' above 0, and Namen_prüfen sets it back to 0.
    ''' </summary>
    Public LizenzDiff As Double
    Public LizenzUser As String
    ''' <summary>
    ''' Results of splitting the user and key lines of the licence file at "="; element 1 holds the
    ''' text after the first "=".
    ''' </summary>
    Public LizenzUserF As Array
    Public LizenzKeyF As Array
    Public LizenzKey As String
    Public KeyIndex As Integer
    Public PersonIndex As Integer
    Public TerminDruck As Boolean
    Public MedDruck As Boolean
    Public ArztAnzahl As Integer
    Public ArztanzahlAlt As Integer
    Public ArztAktuell As Integer
    Public CVoicesAnz As Integer
    Public MedizNeu As Boolean
    Public MedizAnzahl As Integer
    Public MedizAktuell As Integer
    Public FensterTop As Integer
    Public FensterLeft As Integer
    Public Argumente() As String
    ''' <summary>
    ''' Warning thresholds in days of remaining supply: up to W1 days a watched medicine is coloured
    ''' W1Farbe, from W1 + 1 to W2 days W2Farbe; both are overwritten from the settings file when it
    ''' exists.
    ''' </summary>
    Public W1 As Integer = 8
    Public W2 As Integer = 22
    ''' <summary>
    ''' Colours are held as Object and cast to Color where they are saved or applied.
    ''' </summary>
    Public W1Farbe As Object = Color.Red
    Public W2Farbe As Object = Color.Orange
    Public Warnung As Boolean = False
    Public P1Farbe As Object = Color.RosyBrown
    Public P2Farbe As Object = Color.RosyBrown
    Public P3Farbe As Object = Color.RosyBrown
    ''' <summary>
    ''' Expected keys, indexed 1 to 26 by the character code of the user name's first letter; slot 0
    ''' is not used.
    ''' </summary>
    Public Key(26) As String
    ''' <summary>
    ''' Number of person panels shown; HauptForm_Fenstergröße picks the window height from it.
    ''' </summary>
    Public PersonenAnzahl As Short = 3
    Public PrintAuto As Boolean = False
    Public LoadZeile(20) As String
    ''' <summary>
    ''' Evaluated when the module initializes, so the executable named here must exist in the
    ''' startup folder.
    ''' </summary>
    Public myFileVersionInfo As FileVersionInfo = FileVersionInfo.GetVersionInfo(Application.StartupPath & "\MediDate.exe")
    ''' <summary>
    ''' The licence file is kept in the system directory, the data and settings files in the startup
    ''' folder.
    ''' </summary>
    Public WindowPfad As String = Environment.SystemDirectory
    Public LizenzOk As Boolean = False
    Public Beschränkung As Integer = 29

    ''' <summary>
    ''' Person data is indexed 1 to 3; index 0 of these arrays is not used by the code here.
    ''' </summary>
    Public PersonName(3) As String
    Public PersonVName(3) As String
    Public PersonGeb(3) As String
    Public BildPfad(3) As String
    Public PersonDruck(3) As Boolean
    ''' <summary>
    ''' Number of medicine slots in use per person; it bounds the recalculation, list building and
    ''' watcher loops, so used slots must sit at the front.
    ''' </summary>
    Public PersonAnzMedic(3) As Integer
    Public MedAktuell(3) As Integer

    ''' <summary>
    ''' Medicine slots per person (1 to 3) and slot (1 to 20); counts, intake, remaining days and
    ''' end dates are kept as text and converted with CDbl, CInt or DateAdd where they are computed.
    ''' </summary>
    Public MedicPräperat(3, 20) As String
    Public MedicAnzTabl(3, 20) As String
    Public MedicEinahme(3, 20) As String
    Public MedicAusrFür(3, 20) As String
    Public MedicBisDate(3, 20) As String
    Public MedicWatch(3, 20) As Boolean
    Public MedicArzt(3, 20) As String

    ''' <summary>
    ''' Up to 20 doctors with 10 text fields each; field 9 may hold multi-line text and is stored
    ''' encoded, and a non-empty field 1 marks a used entry.
    ''' </summary>
    Public Arzt(20, 10) As String
    Public ArztNeu As Boolean = False

    ''' <summary>
    ''' Appointments per person (1 to 3) in slots 1 to 10; slot 0 is scratch space for swaps in
    ''' Termin_sortieren, and ArztTerminAnzahl counts slots with a date.
    ''' </summary>
    Public ArztTerminAnzahl(3) As Integer
    Public ArztTerminAktuell(3) As Integer
    Public ArztTerminArzt(3, 10) As String
    Public ArztTerminDate(3, 10) As String
    Public ArztTerminTime(3, 10) As String
    Public ArztTerminNotiz(3, 10) As String

    Public CRoh(1) As String
    Public CName(10) As String
    Public CVoices(1, 7) As String

    ''' <summary>
    ''' Medicine database of up to 100 entries: name, up to 5 manufacturers and 5 package
    ''' quantities, up to 20 composition rows of 3 columns, and 5 further text fields; MedizZusaANz
    ''' counts composition rows whose second column is filled.
    ''' </summary>
    Public MedizZusaANz(100) As Integer
    ''' <summary>
    ''' Sorted distinct manufacturer names built by Firmen_Einlesen; 500 is the 100 entries times 5
    ''' manufacturer slots.
    ''' </summary>
    Public Hersteller(500) As String
    Public MedizName(100) As String
    Public MedizStük(100, 5) As Integer
    Public MedizFirm(100, 5) As String
    Public MedizZusa(100, 20, 3) As String
    Public MedizSons(100, 5) As String

    ''' <summary>
    ''' Each holds the row most recently added while its list view is rebuilt.
    ''' </summary>
    Public item1 As New ListViewItem
    Public item2 As New ListViewItem
    Public item3 As New ListViewItem
    Public item4 As New ListViewItem
    Public item5 As New ListViewItem
    Public item6 As New ListViewItem
    Public item71 As New ListViewItem
    Public item161 As New ListViewItem
    Public item162 As New ListViewItem
    Public item163 As New ListViewItem
    Public item211 As New ListViewItem
    Public item212 As New ListViewItem

    ''' <summary>
    ''' All forms are constructed when the module is first used; the routines below reach their
    ''' controls through these shared instances, so the same form object is shown each time.
    ''' </summary>
    Public HauptForm As New Form1
    Public PersonForm As New Form2
    Public MedicEingabe As New Form3
    Public Medadd As New Form4
    Public Einstellung As New Form5
    Public Info As New Form6
    Public ArztForm As New Form7
    Public MedWie As New Form8
    Public Termin As New Form9
    Public LizenzE As New Form10
    Public KeyEingabe As New Form11
    Public DruckE As New Form13
    Public VCardE As New Form14
    Public VCardH As New Form15
    Public MedizinDB As New Form16
    Public Gespeichert As New Form17
    Public Zusammen As New Form18
    Public Inhalt As New Form19
    Public HerstE As New Form20
    Public Watcher As New Form21
    Public HTTPDown As New Form22

    Public VCardStep As Integer = 0

#End Region
#Region "Funktionen"

    <STAThread()> Sub main()
        Dim Wo As Boolean

        IsAppRunning("MDupload.exe", False, eActionState.DoClose)

        ' Must run before Lizenez_lesen, whose key check reads this array.
        Schlüsselfeld_füllen()                'Füllt das Key-Array
        HauptForm.NotifyIcon1.Visible = False

        ' On first start the licence file is created with the current time, so the day count
        ' begins then.
        Wo = File.Exists(WindowPfad & "\MediDate.ini")

        If Wo = False Then
            Neu_schreiben()        'Erzeugt eine neue Datei
        End If

        Lizenez_lesen()
        ' Key_prüfen runs only when both user and key are non-empty, and its name check zeroes
        ' LizenzDiff when the name starts with a letter, so the dialog appears only when days have
        ' passed and that check did not run or failed.
        If LizenzDiff > 0 Then
            Dim oDlg As New Form12
            oDlg.ShowDialog()
        End If
        ' Read before Leere_Files_erstellen: an existing settings file fills the fields, while a
        ' missing one leaves the field initializers, which are then written as the new file.
        Einstellungen_lesen()

        ' Each missing data file is written from the arrays as they stand, still unfilled at this
        ' point, so the loaders below find their files.
        Leere_Files_erstellen()
        ' A settings file holding 0 for either threshold falls back to 7 and 21 days, not to the
        ' field initializers 8 and 22.
        If W1 = 0 Or W2 = 0 Then   'Ersatz für Config.ini
            W1 = 7
            W2 = 21
        End If

        ' Persons load first because PersonAnzMedic bounds the medicine recalculation and list
        ' building inside Medi_Laden.
        Person_Laden()
        ' Must run before Medi_Laden, which rewrites the medicine file and so moves the write time
        ' this measures.
        Datum_Berechnen()
        Medi_Laden()
        Arzt_Laden()
        ArztTermin_Laden()
        Medi_DB_Laden()

        ' This fills Argumente and, with -m, sets Warnung, and both are read just below. The
        ' watchers also use the loaded medicines and appointments, so this call must stay after
        ' all loaders.
        StartArgument_auslesen()

        ' Argumente(0) is the program path, so a length above 1 means at least one argument; with
        ' "-m" the warning window opens only if a watcher set Warnung, and otherwise the program
        ' ends without showing a window.
        If Argumente.Length > 1 Then
            If Argumente(1).Trim = "-m" Then
                If Warnung = True Then
                    Watcher.ShowDialog()
                End If
            Else
                HauptForm.ShowDialog()
            End If
        Else
            HauptForm.ShowDialog()
        End If

    End Sub

#End Region
#Region "Neu schreiben"

    ''' <summary>
    ''' Writes the three-line licence file Lizenez_lesen expects: a timestamp CDate can read back,
    ''' then a user line and a key line, each with an empty value after "=".
    ''' </summary>
    Sub Neu_schreiben()
        ff = FreeFile()
        FileOpen(ff, WindowPfad & "\MediDate.ini", OpenMode.Output)
        PrintLine(ff, [Now]) 'Aktuelle Datum
        PrintLine(ff, "User=")
        PrintLine(ff, "Liecens=")
        FileClose(ff)
    End Sub

#End Region
#Region "Lizenzierung laden und prüfen"

    ''' <summary>
    ''' Reads the licence file in the order Neu_schreiben writes it; the second and third lines must
    ''' contain "=", since element 1 of the split is read, so "User=Anna" gives LizenzUser "Anna",
    ''' and text after a second "=" is dropped.
    ''' </summary>
    Sub Lizenez_lesen()
        ff = FreeFile()
        FileOpen(ff, WindowPfad & "\MediDate.ini", OpenMode.Input)

        LizenzDate = CDate(LineInput(ff).Trim)             'Liest das Datum
        LizenzUserF = Split(LineInput(ff).Trim, "=")      'und den UserF
        LizenzKeyF = Split(LineInput(ff).Trim, "=")       'und den KeyF

        LizenzDiff = DateDiff("d", LizenzDate, [Now])     'Errechnet die Differenz der Tage inzwischen


        FileClose(ff)
        LizenzUser = LizenzUserF(1)   'Ausschließlich Inhalt, kein Identifier
        LizenzKey = LizenzKeyF(1)

        ' Comparing with > "" is true only for non-empty text, so the key check is skipped when
        ' either value is blank.
        If LizenzUser > "" And LizenzKey > "" Then
            Key_prüfen()
        End If

    End Sub

#End Region
#Region "Schlüssel-Array und Schlüsselprüfung erstellen"

    ''' <summary>
    ''' Fills slots 1 to 26, one for each initial letter of the user name.
    ''' </summary>
    Sub Schlüsselfeld_füllen()
        Key(1) = "DX526-QH75A-LJP8T"
        Key(2) = "DX526-QH75B-LJP8T"
        Key(3) = "DX526-QH75C-LJP8T"
        Key(4) = "DX526-QH75D-LJP8T"
        Key(5) = "DX526-QH75E-LJP8T"
        Key(6) = "DX526-QH75F-LJP8T"
        Key(7) = "DX526-QH75G-LJP8T"
        Key(8) = "DX526-QH75H-LJP8T"
        Key(9) = "DX526-QH75I-LJP8T"
        Key(10) = "DX526-QH75J-LJP8T"
        Key(11) = "DX526-QH75K-LJP8T"
        Key(12) = "DX526-QH75L-LJP8T"
        Key(13) = "DX526-QH75M-LJP8T"
        Key(14) = "DX526-QH75N-LJP8T"
        Key(15) = "DX526-QH75O-LJP8T"
        Key(16) = "DX526-QH75P-LJP8T"
        Key(17) = "DX526-QH75Q-LJP8T"
        Key(18) = "DX526-QH75R-LJP8T"
        Key(19) = "DX526-QH75S-LJP8T"
        Key(20) = "DX526-QH75T-LJP8T"
        Key(21) = "DX526-QH75U-LJP8T"
        Key(22) = "DX526-QH75V-LJP8T"
        Key(23) = "DX526-QH75W-LJP8T"
        Key(24) = "DX526-QH75X-LJP8T"
        Key(25) = "DX526-QH75Y-LJP8T"
        Key(26) = "DX526-QH75Z-LJP8T"
    End Sub

    ''' <summary>
    ''' Accepts a name whose uppercased first character lies between "A" and "Z" under the module's
    ''' text comparison, and as a side effect zeroes LizenzDiff. The name must be non-empty because
    ''' Substring(0, 1) is taken without a length check; Lizenez_lesen only calls in with non-empty
    ''' text.
    ''' </summary>
    Function Namen_prüfen(ByVal Name As String) As Boolean
        Dim Erfolg As Boolean = False
        If Microsoft.VisualBasic.UCase(Name.Substring(0, 1)) >= "A" And Microsoft.VisualBasic.UCase(Name.Substring(0, 1)) <= "Z" Then
            Erfolg = True
            LizenzDiff = 0
        Else : Erfolg = False
        End If
        Return Erfolg
    End Function

    ''' <summary>
    ''' Maps the first letter to a key slot by its character code minus 64, so "berta" gives "B",
    ''' code 66, slot 2, and sets LizenzOk only when the stored key equals that slot under text
    ''' comparison; LizenzOk is not reset anywhere in this module.
    ''' </summary>
    Sub Key_prüfen()
        Dim Wert As Integer
        If Namen_prüfen(LizenzUser) = True Then
            Wert = Microsoft.VisualBasic.Asc(Microsoft.VisualBasic.UCase(LizenzUser.Substring(0, 1)))
            KeyIndex = Wert - 64
            If Key(KeyIndex) = LizenzKey Then
                LizenzOk = True
            End If
        End If
    End Sub

#End Region
#Region "Person laden, Daten umsetzen, Speichern"

    ''' <summary>
    ''' Person.ini holds a "[Person]" header, four lines per person (two name fields, birth date,
    ''' medicine count) for persons 1 to 3, then three image paths; a blank count line becomes 0.
    ''' Without the file, captions "Person 1" to "Person 3" are set and nothing is written.
    ''' </summary>
    Sub Person_Laden()
        Dim PName As String
        Dim Wo As Boolean

        Wo = File.Exists(Application.StartupPath & "\Person.ini")

        If Wo = False Then              'Leerfile erstellen
            For i = 1 To 3
                PersonName(i) = "Person " & i
                PersonVName(i) = ""
                PersonGeb(i) = ""                                   'Achtung: mit 0 initialisieren!!!
                PersonAnzMedic(i) = 0
                BildPfad(i) = ""
            Next
        Else  '###### Lesen ######
            ff = FreeFile()
            FileOpen(ff, Application.StartupPath & "\Person.ini", OpenMode.Input)

            ' On a wrong header only the message appears; the person block is not read, and the
            ' lines that follow are taken as image paths below.
            If "[Person]" <> LineInput(ff) Then
                MsgBox("Fehler", MsgBoxStyle.Critical, "Fehler beim öffnen der Datei Person.ini!")
            Else
                For i = 1 To 3
                    PersonName(i) = LineInput(ff).Trim
                    PersonVName(i) = LineInput(ff).Trim
                    PersonGeb(i) = LineInput(ff).Trim
                    PName = LineInput(ff)
                    If PName.Trim <> "" Then
                        PersonAnzMedic(i) = CInt(PName)
                    Else
                        PersonAnzMedic(i) = 0
                    End If
                Next
            End If

            ' LineInput throws at end of file, so a file without the three image lines still
            ' loads; paths not read stay unset and BildPfad_Prüfen turns them into empty text.
            Try
                For i = 1 To 3
                    BildPfad(i) = LineInput(ff).Trim
                Next
            Catch
            End Try

            FileClose(ff)

            'Ab hier nötig, da die Personendateien bei MediDate.3 oft fehlen

            BildPfad_Prüfen()

        End If
    End Sub

    ''' <summary>
    ''' Clears every image path whose file does not exist, including empty or unset ones, so
    ''' Personal_aktuell calls Image.FromFile only for files found here.
    ''' </summary>
    Sub BildPfad_Prüfen()
        Dim Wo As Boolean

        For i = 1 To 3
            Wo = File.Exists(BildPfad(i))

            If Wo = False Then
                BildPfad(i) = ""
            End If
        Next i

    End Sub

    ''' <summary>
    ''' Checks six files in the startup folder and, for each missing one, informs the user and
    ''' writes it from the current in-memory state; every writer overwrites its file, so each is
    ''' called only when the file is absent.
    ''' </summary>
    Sub Leere_Files_erstellen()
        Dim Wo As Boolean

        '*** Person ***
        Wo = File.Exists(Application.StartupPath & "\Person.ini")
        If Wo = False Then
            MsgBox("Erstelle Leer-File für Personendaten", vbOKOnly Or vbInformation, "Hinweis")
            Person_Speichern()
        End If
        '*** Speicher***
        Wo = File.Exists(Application.StartupPath & "\Medikamente.ini")
        If Wo = False Then
            MsgBox("Erstelle Leer-File für Medikamentenverwaltung", vbOKOnly Or vbInformation, "Hinweis")
            Medi_Speichern()
        End If
        '*** MedizDB ***
        Wo = File.Exists(Application.StartupPath & "\MediDB.ini")
        If Wo = False Then
            MsgBox("Erstelle Leer-File für Medikamentendatenbank", vbOKOnly Or vbInformation, "Hinweis")
            Medi_DB_Speichern()
        End If
        '*** Arzt ***
        Wo = File.Exists(Application.StartupPath & "\Arzt.ini")
        If Wo = False Then
            MsgBox("Erstelle Leer-File für Arztdaten", vbOKOnly Or vbInformation, "Hinweis")
            Arzt_Speichern()
        End If
        '*** Termin ***
        Wo = File.Exists(Application.StartupPath & "\Arzttermine.ini")
        If Wo = False Then
            MsgBox("Erstelle Leer-File für Termindaten", vbOKOnly Or vbInformation, "Hinweis")
            ArztTermin_Speichern()
        End If
        '*** Config ***
        Wo = File.Exists(Application.StartupPath & "\Config.ini")
        If Wo = False Then
            MsgBox("Erstelle Leer-File für Konfiguration", vbOKOnly Or vbInformation, "Hinweis")
            Einstellungen_speichern()
        End If

    End Sub

    ''' <summary>
    ''' Writes exactly the layout Person_Laden reads: header, four lines for each of the three
    ''' persons, then the three image paths.
    ''' </summary>
    Sub Person_Speichern()
        ff = FreeFile()
        FileOpen(ff, Application.StartupPath & "\Person.ini", OpenMode.Output)

        PrintLine(ff, "[Person]")

        'Zeilenweises übertragen in Datei
        For i = 1 To 3
            PrintLine(ff, PersonName(i))
            PrintLine(ff, PersonVName(i))
            PrintLine(ff, PersonGeb(i))
            PrintLine(ff, PersonAnzMedic(i))
        Next

        For i = 1 To 3
            PrintLine(ff, BildPfad(i))
        Next

        FileClose(ff)

    End Sub

    ''' <summary>
    ''' Copies the person fields into the main form's text boxes and three menu captions per person,
    ''' using "Person n" as caption when the name is blank; images are loaded only for paths left
    ''' non-empty by BildPfad_Prüfen.
    ''' </summary>
    Sub Personal_aktuell()          'Trages der Kurzinfos im Hauptfenster (ab 2.3.1)

        'TextFelder füllen
        HauptForm.TextBox1.Text = PersonName(1)
        HauptForm.TextBox2.Text = PersonVName(1)
        HauptForm.TextBox3.Text = PersonGeb(1)
        If PersonName(1).Trim <> "" Then
            HauptForm.MenuItem5.Text = PersonVName(1) & " " & PersonName(1)
            HauptForm.MenuItem16.Text = PersonVName(1) & " " & PersonName(1)
            HauptForm.MenuItem29.Text = PersonVName(1) & " " & PersonName(1)
        Else
            HauptForm.MenuItem5.Text = "Person 1"
            HauptForm.MenuItem16.Text = "Person 1"
            HauptForm.MenuItem29.Text = "Person 1"
        End If

        HauptForm.TextBox4.Text = PersonName(2)
        HauptForm.TextBox5.Text = PersonVName(2)
        HauptForm.TextBox6.Text = PersonGeb(2)
        If PersonName(2).Trim <> "" Then
            HauptForm.MenuItem6.Text = PersonVName(2) & " " & PersonName(2)
            HauptForm.MenuItem17.Text = PersonVName(2) & " " & PersonName(2)
            HauptForm.MenuItem30.Text = PersonVName(2) & " " & PersonName(2)
        Else
            HauptForm.MenuItem6.Text = "Person 2"
            HauptForm.MenuItem17.Text = "Person 2"
            HauptForm.MenuItem30.Text = "Person 2"
        End If

        HauptForm.TextBox7.Text = PersonName(3)
        HauptForm.TextBox8.Text = PersonVName(3)
        HauptForm.TextBox9.Text = PersonGeb(3)
        If PersonName(3).Trim <> "" Then
            HauptForm.MenuItem7.Text = PersonVName(3) & " " & PersonName(3)
            HauptForm.MenuItem18.Text = PersonVName(3) & " " & PersonName(3)
            HauptForm.MenuItem31.Text = PersonVName(3) & " " & PersonName(3)
        Else
            HauptForm.MenuItem7.Text = "Person 3"
            HauptForm.MenuItem18.Text = "Person 3"
            HauptForm.MenuItem31.Text = "Person 3"
        End If

        'Bilder laden und anzeigen

        If BildPfad(1) <> "" Then HauptForm.PictureBox7.Image = Image.FromFile(BildPfad(1))
        If BildPfad(2) <> "" Then HauptForm.PictureBox8.Image = Image.FromFile(BildPfad(2))
        If BildPfad(3) <> "" Then HauptForm.PictureBox9.Image = Image.FromFile(BildPfad(3))

    End Sub
#End Region
#Region "Medikamente laden und Berechnungen außgeben"

    ''' <summary>
    ''' Reads 300 value lines after the "[Medikamente]" header (3 persons × 20 slots × 5 fields:
    ''' preparation, tablet count, daily intake, doctor, watch flag), recalculates watched
    ''' medicines, saves and rebuilds the three medicine lists. A wrong header shows an error and
    ''' returns before anything is saved, leaving the file as it was.
    ''' </summary>
    Sub Medi_Laden()
        Dim Wo As Boolean

        Wo = File.Exists(Application.StartupPath & "\Medikamente.ini")

        If Wo = False Then      'Kein File vorhanden
            For i = 1 To 3           'Feld leeren
                For j = 1 To 20
                    MedicPräperat(i, j) = ""
                    MedicAnzTabl(i, j) = ""
                    MedicEinahme(i, j) = ""
                    MedicArzt(i, j) = ""
                    MedicWatch(i, j) = False
                Next
            Next
        Else
            ff = FreeFile()                                                  '###### Lesen ######
            FileOpen(ff, Application.StartupPath & "\Medikamente.ini", OpenMode.Input)

            If "[Medikamente]" <> LineInput(ff) Then
                MsgBox("Fehler beim öffnen der Datei Medikamente.ini!", MsgBoxStyle.Critical, "Fehler")
                FileClose(ff)
                Exit Sub                                                     'Datei nicht überschreiben
            Else
                For i = 1 To 3                                                   'Bei 3 Person dreimal
                    For j = 1 To 20                                              'Bei 20 Medikamente dreimal

                        MedicPräperat(i, j) = LineInput(ff).Trim
                        MedicAnzTabl(i, j) = LineInput(ff).Trim
                        MedicEinahme(i, j) = LineInput(ff).Trim
                        MedicArzt(i, j) = LineInput(ff).Trim
                        ' CBool reads back the flag text Medi_Speichern wrote with PrintLine.
                        MedicWatch(i, j) = CBool(LineInput(ff).Trim)
                    Next
                Next
            End If

            FileClose(ff)

            'Aufziehen der einzelnen Zeilen

            For i = 1 To 3
                ' Only slots 1 to PersonAnzMedic(i) are recalculated, so used entries must sit at
                ' the front of each person's slots.
                For j = 1 To PersonAnzMedic(i)

                    If MedicWatch(i, j) = True Then

                        'Tabellen-Differenz (Von der letzten Ausgabe des Programms bis heute)
                        If MedicAnzTabl(i, j).Trim = "" Or MedicEinahme(i, j).Trim = "" Then
                            ' A blank count or intake yields 0 days instead of a conversion error.
                            MedicAusrFür(i, j) = CStr(0)
                        Else
                            ' Example: 30 tablets at 2 per day with Tagesdifferenz 3 gives
                            ' Reicht_Noch 15 − 3 = 12 days, and the stock below becomes 30 − 2 × 3
                            ' = 24, which again lasts 12 days; fractional intakes can leave a
                            ' fractional stock text.
                            MedicAusrFür(i, j) = Reicht_Noch(CDbl(MedicAnzTabl(i, j)), CDbl(MedicEinahme(i, j))) 'Errechnung Reicht für
                            If Tagesdifferenz <> 0 Then                                                                         'Weniger Tabletten
                                MedicAnzTabl(i, j) = CDbl(MedicAnzTabl(i, j)) - (CDbl(MedicEinahme(i, j)) * Tagesdifferenz)     'abziehen. BisDate wird neu errechnet
                            End If
                        End If
                        ' The last covered day is today plus days − 1, so 12 days gives a date 11
                        ' days ahead and 0 days gives yesterday.
                        MedicBisDate(i, j) = DateAdd(DateInterval.DayOfYear, CInt(MedicAusrFür(i, j)) - 1, Now).ToShortDateString

                    End If
                Next
            Next

            ' Saving at once stores the reduced stock and resets Tagesdifferenz, and the rewrite
            ' moves the file's write time to now, so the next start counts days from this load.
            Medi_Speichern()

            Liste1_aufbauen()
            Liste2_aufbauen()
            Liste3_aufbauen()
        End If
    End Sub

    ''' <summary>
    ''' Writes the layout Medi_Laden reads, all 20 slots per person whether used or not, and resets
    ''' Tagesdifferenz because the stored stock is now current.
    ''' </summary>
    Sub Medi_Speichern()
        ff = FreeFile()
        FileOpen(ff, Application.StartupPath & "\Medikamente.ini", OpenMode.Output)
        PrintLine(ff, "[Medikamente]")

        'Zeilenweises übertragen in Datei
        For i = 1 To 3
            For j = 1 To 20
                PrintLine(ff, MedicPräperat(i, j))
                PrintLine(ff, MedicAnzTabl(i, j))
                PrintLine(ff, MedicEinahme(i, j))
                PrintLine(ff, MedicArzt(i, j))
                PrintLine(ff, MedicWatch(i, j))
            Next
        Next
        FileClose(ff)

        Tagesdifferenz = 0
    End Sub

#End Region
#Region "MedizDatenbank laden und speichern"

    ''' <summary>
    ''' Each of the 100 entries takes 76 lines after the "[MedikamenteDB]" header: name, 5
    ''' manufacturers, 5 quantities, 20 × 3 composition cells and 5 encoded text fields. MedizAnzahl
    ''' counts non-empty names, MedizZusaANz counts rows with a filled second column, and blank
    ''' quantity lines become 0.
    ''' </summary>
    Sub Medi_DB_Laden()
        Dim ret As String
        Dim Wo As Boolean

        Wo = File.Exists(Application.StartupPath & "\MediDB.ini")

        If Wo = False Then
            For i = 1 To 100
                MedizName(i) = ""
                For j = 1 To 5
                    MedizFirm(i, j) = ""
                Next

                For j = 1 To 5
                    MedizStük(i, j) = 0
                Next
                For j = 1 To 15
                    For k = 1 To 3
                        MedizZusa(i, j, k) = ""
                    Next
                Next
                For j = 1 To 5
                    MedizSons(i, j) = ""
                Next
            Next
        Else

            '###### Lesen ######
            ff = FreeFile()
            MedizAnzahl = 0
            FileOpen(ff, Application.StartupPath & "\MediDB.ini", OpenMode.Input)

            If "[MedikamenteDB]" <> LineInput(ff) Then
                MsgBox("Fehler beim öffnen der Datei MediDB.ini!", MsgBoxStyle.Critical, "Fehler")
            Else
                For i = 1 To 100
                    MedizZusaANz(i) = 0
                    MedizName(i) = LineInput(ff).Trim
                    If MedizName(i).Trim <> "" Then
                        MedizAnzahl += 1
                    End If

                    For j = 1 To 5
                        MedizFirm(i, j) = LineInput(ff).Trim
                    Next
                    For j = 1 To 5
                        ret = LineInput(ff).Trim
                        If ret.Trim <> "" Then
                            MedizStük(i, j) = CInt(ret)
                        Else
                            MedizStük(i, j) = 0
                        End If
                    Next
                    For j = 1 To 20
                        For k = 1 To 3
                            MedizZusa(i, j, k) = LineInput(ff).Trim
                        Next
                        If MedizZusa(i, j, 2).Trim <> "" Then
                            MedizZusaANz(i) += 1
                        End If
                    Next
                    For j = 1 To 5
                        ' Decoded without a trailing Trim, so each multi-line field keeps the
                        ' newline Ausgabe_überprüfen appends after its last line.
                        MedizSons(i, j) = Ausgabe_überprüfen(LineInput(ff).Trim)
                    Next

                Next
            End If

            FileClose(ff)
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the 76-line layout Medi_DB_Laden reads; quantities are written as numbers, 0
    ''' included, and the five text fields are encoded so embedded line breaks cannot shift later
    ''' lines.
    ''' </summary>
    Sub Medi_DB_Speichern()
        Dim ret As String
        ff = FreeFile()
        FileOpen(ff, Application.StartupPath & "\MediDB.ini", OpenMode.Output)
        PrintLine(ff, "[MedikamenteDB]")

        For i = 1 To 100
            PrintLine(ff, MedizName(i))
            For j = 1 To 5
                PrintLine(ff, MedizFirm(i, j))
            Next

            For j = 1 To 5
                PrintLine(ff, MedizStük(i, j))
            Next

            For j = 1 To 20
                For k = 1 To 3
                    PrintLine(ff, MedizZusa(i, j, k))
                Next
            Next
            For j = 1 To 5
                ret = Eingabe_überprüfen(MedizSons(i, j))
                PrintLine(ff, ret)
            Next
        Next

        FileClose(ff)
    End Sub

#End Region
#Region "Arzt.ini: Neu Speichern/ Neu erstellen, Laden"

    ''' <summary>
    ''' Writes 20 × 10 fields after the "[Arzt]" header; only field 9 may span lines, so only it is
    ''' encoded.
    ''' </summary>
    Sub Arzt_Speichern()
        ff = FreeFile()
        FileOpen(ff, Application.StartupPath & "\Arzt.ini", OpenMode.Output)
        PrintLine(ff, "[Arzt]")
        For i = 1 To 20
            For j = 1 To 10
                If j <> 9 Then
                    PrintLine(ff, Arzt(i, j))
                Else
                    PrintLine(ff, Eingabe_überprüfen(Arzt(i, 9)))
                End If
            Next
        Next
        FileClose(ff)
    End Sub

    ''' <summary>
    ''' Reads the 200 lines back, decoding field 9 and trimming the trailing newline that decoding
    ''' adds; ArztAnzahl counts doctors whose first field is non-empty.
    ''' </summary>
    Sub Arzt_Laden()
        Dim ret As String
        Dim Wo As Boolean

        Wo = File.Exists(Application.StartupPath & "\Arzt.ini")

        If Wo = False Then
            For i = 1 To 20
                For j = 1 To 10
                    Arzt(i, j) = ""
                Next
            Next
            ArztAnzahl = 0
        Else

            ff = FreeFile()                                                    '###### Lesen ######
            ArztAnzahl = 0
            FileOpen(ff, Application.StartupPath & "\Arzt.ini", OpenMode.Input)

            If "[Arzt]" <> LineInput(ff) Then
                MsgBox("Fehler", MsgBoxStyle.Critical, "Fehler beim öffnen der Datei Arzt.ini!")
            Else
                For i = 1 To 20
                    For j = 1 To 10
                        ret = LineInput(ff)
                        If j <> 9 Then
                            Arzt(i, j) = ret.Trim
                        Else
                            Arzt(i, 9) = Ausgabe_überprüfen(ret).Trim
                        End If
                    Next
                    If Arzt(i, 1) <> "" Then
                        ArztAnzahl += 1
                    End If
                Next
            End If

            FileClose(ff)
        End If
    End Sub

#End Region
#Region "ArztTermine speichern und laden"

    ''' <summary>
    ''' Writes 3 persons × 10 slots × 4 lines (doctor, date, time, encoded note) after "[Termin]",
    ''' in the current slot order.
    ''' </summary>
    Sub ArztTermin_Speichern()
        'Datum Uhrzeit

        ff = FreeFile()
        FileOpen(ff, Application.StartupPath & "\Arzttermine.ini", OpenMode.Output)
        PrintLine(ff, "[Termin]")
        For i = 1 To 3
            For j = 1 To 10
                PrintLine(ff, ArztTerminArzt(i, j))
                PrintLine(ff, ArztTerminDate(i, j))
                PrintLine(ff, ArztTerminTime(i, j))
                PrintLine(ff, Eingabe_überprüfen(ArztTerminNotiz(i, j)))
            Next
        Next
        FileClose(ff)
    End Sub

    ''' <summary>
    ''' Counts slots with a non-empty date per person and then sorts, which also rebuilds the three
    ''' appointment lists; sorting and list building happen only when the file exists.
    ''' </summary>
    Sub ArztTermin_Laden()
        Dim Wo As Boolean

        Wo = File.Exists(Application.StartupPath & "\Arzttermine.ini")

        If Wo = False Then
            For i = 1 To 3
                For j = 1 To 10
                    ArztTerminArzt(i, j) = ""
                    ArztTerminDate(i, j) = ""
                    ArztTerminTime(i, j) = ""
                    ArztTerminNotiz(i, j) = ""
                    ArztTerminAnzahl(i) = 0
                Next
            Next
        Else
            ff = FreeFile()
            ArztTerminAnzahl(1) = 0                                           '###### Lesen ######
            ArztTerminAnzahl(2) = 0
            ArztTerminAnzahl(3) = 0
            FileOpen(ff, Application.StartupPath & "\Arzttermine.ini", OpenMode.Input)

            If "[Termin]" <> LineInput(ff) Then                   'Ab hier nötig, da die Personendateien bei MediDate.3 gelegentlich fehlen
                MsgBox("Fehler", MsgBoxStyle.Critical, "Fehler beim öffnen der Datei Arzt.ini!")
            Else
                For i = 1 To 3
                    For j = 1 To 10
                        ArztTerminArzt(i, j) = LineInput(ff).Trim
                        ArztTerminDate(i, j) = LineInput(ff).Trim
                        ArztTerminTime(i, j) = LineInput(ff).Trim
                        ArztTerminNotiz(i, j) = Ausgabe_überprüfen(LineInput(ff)).Trim

                        If ArztTerminDate(i, j) <> "" Then
                            ArztTerminAnzahl(i) += 1
                        End If
                    Next

                Next
            End If

            FileClose(ff)
            Termin_sortieren()
        End If

    End Sub

#End Region
#Region "Tagesdifferenz berechnen"

    ''' <summary>
    ''' Uses the medicine file's last write time as the moment the stock was last updated; each
    ''' Medi_Speichern moves this reference point to the time of saving.
    ''' </summary>
    Sub Datum_Berechnen()
        Dim Datei As New FileInfo(Application.StartupPath & "\Medikamente.ini")   'Feststellung der letzten Schreibung

        Tagesdifferenz = DateDiff(DateInterval.DayOfYear, Datei.LastWriteTime, [Now])
    End Sub

#End Region
#Region "Config.ini speichern und laden"

    ''' <summary>
    ''' The file is written in the binary .resources format of ResourceWriter, which
    ''' Einstellungen_lesen reads back with ResourceReader, not as text lines; colours are stored as
    ''' HTML colour strings.
    ''' </summary>
    Sub Einstellungen_speichern()
        Dim writer As ResourceWriter = New ResourceWriter(Application.StartupPath & "\Config.ini")
        writer.AddResource("Warnung1", W1)
        writer.AddResource("Warnung2", W2)
        writer.AddResource("Personen", PersonenAnzahl)
        ' ToHtml gives a colour name for known colours and a "#RRGGBB" string otherwise, and
        ' FromHtml accepts both forms.
        writer.AddResource("W1Farbe", ToHtml(CType(W1Farbe, Color)))
        writer.AddResource("W2Farbe", ToHtml(CType(W2Farbe, Color)))
        writer.AddResource("P1Farbe", ToHtml(CType(P1Farbe, Color)))
        writer.AddResource("P2Farbe", ToHtml(CType(P2Farbe, Color)))
        writer.AddResource("P3Farbe", ToHtml(CType(P3Farbe, Color)))
        writer.Close()
    End Sub

    ''' <summary>
    ''' Returns with the field defaults untouched when the file is missing; entries are matched by
    ''' name in any order and unknown names are ignored.
    ''' </summary>
    Sub Einstellungen_lesen()
        Dim Schlüssel As String
        Dim Wo As Boolean

        Wo = File.Exists(Application.StartupPath & "\Config.ini")

        If Wo = False Then
            Exit Sub
        Else
            Dim r As ResourceReader = New ResourceReader(Application.StartupPath & "\Config.ini")
            Dim Einträge As System.Collections.IDictionaryEnumerator = r.GetEnumerator()

            Do While Einträge.MoveNext
                Schlüssel = Einträge.Key.ToString
                If Schlüssel = "Warnung1" Then
                    ' The stored value comes back boxed and is assigned through implicit
                    ' conversion to the field's type.
                    W1 = Einträge.Value
                ElseIf Schlüssel = "Warnung2" Then
                    W2 = Einträge.Value
                ElseIf Schlüssel = "Personen" Then
                    PersonenAnzahl = Einträge.Value
                ElseIf Schlüssel = "W1Farbe" Then
                    W1Farbe = FromHtml(Einträge.Value.ToString)
                ElseIf Schlüssel = "W2Farbe" Then
                    W2Farbe = FromHtml(Einträge.Value.ToString)
                ElseIf Schlüssel = "P1Farbe" Then
                    P1Farbe = FromHtml(Einträge.Value.ToString)
                ElseIf Schlüssel = "P2Farbe" Then
                    P2Farbe = FromHtml(Einträge.Value.ToString)
                ElseIf Schlüssel = "P3Farbe" Then
                    P3Farbe = FromHtml(Einträge.Value.ToString)
                End If
            Loop
            r.Close()
        End If
    End Sub

#End Region
#Region "Listen aufbauen"

    ''' <summary>
    ''' Rebuilds person 1's medicine list from slots 1 to PersonAnzMedic(1): an icon column,
    ''' preparation, count, daily intake, remaining days with " Tage" and end date only for watched
    ''' entries, and the doctor or a single space. Per-cell background colour requires
    ''' UseItemStyleForSubItems = False.
    ''' </summary>
    Sub Liste1_aufbauen()                          'Achtung: Listeninhalte verschieben, Reihenfolge(k) gleichzeitig ändern
        Dim Farbe As Object
        Dim Anzahl As Integer

        HauptForm.ListView1.Items.Clear()

        For i = 1 To PersonAnzMedic(1)                              'Bei allen Personen
            ' Image index 3 marks watched entries and 2 the others in the list view's image list.
            If MedicWatch(1, i) = True Then
                item1 = HauptForm.ListView1.Items.Add("", 3)
            Else
                item1 = HauptForm.ListView1.Items.Add("", 2)
            End If
            item1.UseItemStyleForSubItems = False
            item1.SubItems.Add(MedicPräperat(1, i))
            item1.SubItems.Add(MedicAnzTabl(1, i))
            item1.SubItems.Add(MedicEinahme(1, i))
            If MedicWatch(1, i) = True Then
                item1.SubItems.Add(MedicAusrFür(1, i) & " Tage")
                item1.SubItems.Add(MedicBisDate(1, i))
            Else
                item1.SubItems.Add("")
                item1.SubItems.Add("")
            End If
            If MedicArzt(1, i) <> "" Then
                item1.SubItems.Add(MedicArzt(1, i))
            Else
                item1.SubItems.Add(" ")
            End If

            ' With W1 = 8 and W2 = 22, 5 days gives W1Farbe, 15 gives W2Farbe and 30 white. A
            ' negative count turns the watch flag off in memory only; the change reaches the file
            ' at the next Medi_Speichern.
            If MedicWatch(1, i) = True Then
                Anzahl = CInt(MedicAusrFür(1, i))

                If Anzahl < 0 Then
                    MedicWatch(1, i) = False                                  'Ausschalten
                    Farbe = Color.White
                ElseIf Anzahl >= 0 And Anzahl <= W1 Then
                    Farbe = W1Farbe
                ElseIf Anzahl >= W1 + 1 And Anzahl <= W2 Then
                    Farbe = W2Farbe                                       'Bei Bedarf andere Farbe (W1Farbe etc.)
                Else
                    Farbe = Color.White
                End If
            Else
                Farbe = Color.White
            End If
            ' Each row has seven cells, so the loop requires the list view to have at most seven
            ' columns.
            For j = 0 To HauptForm.ListView1.Columns.Count - 1
                item1.SubItems(j).BackColor = Farbe
            Next
        Next
    End Sub

    ''' <summary>
    ''' Same layout and colouring as Liste1_aufbauen for person 2, additionally setting each row's
    ''' check box from the watch flag.
    ''' </summary>
    Sub Liste2_aufbauen()                          'Siehe oben
        Dim Farbe As Object
        Dim Anzahl As Integer

        HauptForm.ListView2.Items.Clear()
        For i = 1 To PersonAnzMedic(2)
            If MedicWatch(2, i) = True Then
                item2 = HauptForm.ListView2.Items.Add("", 3)
                item2.Checked = True
            Else
                item2 = HauptForm.ListView2.Items.Add("", 2)
                item2.Checked = False
            End If
            item2.UseItemStyleForSubItems = False
            item2.SubItems.Add(MedicPräperat(2, i))
            item2.SubItems.Add(MedicAnzTabl(2, i))
            item2.SubItems.Add(MedicEinahme(2, i))
            If MedicWatch(2, i) = True Then
                item2.SubItems.Add(MedicAusrFür(2, i) & " Tage")
                item2.SubItems.Add(MedicBisDate(2, i))
            Else
                item2.SubItems.Add("")
                item2.SubItems.Add("")
            End If
            If MedicArzt(2, i) <> "" Then
                item2.SubItems.Add(MedicArzt(2, i))
            Else
                item2.SubItems.Add(" ")
            End If

            If MedicWatch(2, i) = True Then
                Anzahl = CInt(MedicAusrFür(2, i))
                If Anzahl < 0 Then                                    'Ob Zahl vorherrscht wird ganz oben geprüft
                    MedicWatch(2, i) = False
                    Farbe = Color.White
                ElseIf Anzahl >= 0 And Anzahl <= W1 Then
                    Farbe = W1Farbe
                ElseIf Anzahl >= W1 + 1 And Anzahl <= W2 Then
                    Farbe = W2Farbe                                       'Bei Bedarf andere Farbe (W1Farbe etc.)
                Else
                    Farbe = Color.White
                End If
            Else
                Farbe = Color.White
            End If
            For j = 0 To HauptForm.ListView2.Columns.Count - 1
                item2.SubItems(j).BackColor = Farbe
            Next
        Next
    End Sub

    ''' <summary>
    ''' Same layout and colouring as Liste1_aufbauen for person 3, with the check box set from the
    ''' watch flag.
    ''' </summary>
    Sub Liste3_aufbauen()                          'Siehe oben
        Dim Farbe As Object
        Dim Anzahl As Integer

        HauptForm.ListView3.Items.Clear()
        For i = 1 To PersonAnzMedic(3)
            If MedicWatch(3, i) = True Then
                item3 = HauptForm.ListView3.Items.Add("", 3)
                item3.Checked = True
            Else
                item3 = HauptForm.ListView3.Items.Add("", 2)
                item3.Checked = False
            End If
            item3.UseItemStyleForSubItems = False
            item3.SubItems.Add(MedicPräperat(3, i))
            item3.SubItems.Add(MedicAnzTabl(3, i))
            item3.SubItems.Add(MedicEinahme(3, i))
            If MedicWatch(3, i) = True Then
                item3.SubItems.Add(MedicAusrFür(3, i) & " Tage")
                item3.SubItems.Add(MedicBisDate(3, i))
            Else
                item3.SubItems.Add("")
                item3.SubItems.Add("")
            End If
            If MedicArzt(3, i) <> "" Then
                item3.SubItems.Add(MedicArzt(3, i))
            Else
                item3.SubItems.Add(" ")
            End If

            If MedicWatch(3, i) = True Then
                Anzahl = CInt(MedicAusrFür(3, i))
                If Anzahl < 0 Then                                    'Ob Zahl vorherrscht wird ganz oben geprüft
                    MedicWatch(3, i) = False
                    Farbe = Color.White
                ElseIf Anzahl >= 0 And Anzahl <= W1 Then
                    Farbe = W1Farbe
                ElseIf Anzahl >= W1 + 1 And Anzahl <= W2 Then
                    Farbe = W2Farbe                                         'Bei Bedarf andere Farbe (W1Farbe etc.)
                Else
                    Farbe = Color.White
                End If
            Else
                Farbe = Color.White
            End If
            For j = 0 To HauptForm.ListView3.Columns.Count - 1
                item3.SubItems(j).BackColor = Farbe
            Next
        Next
    End Sub

    ''' <summary>
    ''' Lists person 1's first ArztTerminAnzahl(1) slots as doctor plus date and time; every slot in
    ''' that range must hold a date CDate can parse, which relies on filled slots coming first.
    ''' </summary>
    Sub liste4_aufbauen()
        HauptForm.ListView4.Items.Clear()
        For i = 1 To ArztTerminAnzahl(1)
            item4 = HauptForm.ListView4.Items.Add(ArztTerminArzt(1, i))
            ' Format with "d" gives the current culture's short date pattern, the same culture
            ' CDate uses to parse the stored text.
            item4.SubItems.Add(Format(CDate(ArztTerminDate(1, i)), "d") & "; " & ArztTerminTime(1, i))
        Next
    End Sub

    ''' <summary>
    ''' Same as liste4_aufbauen for person 2.
    ''' </summary>
    Sub liste5_aufbauen()
        HauptForm.ListView5.Items.Clear()
        For i = 1 To ArztTerminAnzahl(2)
            item5 = HauptForm.ListView5.Items.Add(ArztTerminArzt(2, i))
            item5.SubItems.Add(Format(CDate(ArztTerminDate(2, i)), "d") & "; " & ArztTerminTime(2, i))
        Next
    End Sub

    ''' <summary>
    ''' Same as liste4_aufbauen for person 3.
    ''' </summary>
    Sub liste6_aufbauen()
        HauptForm.ListView6.Items.Clear()
        For i = 1 To ArztTerminAnzahl(3)
            item6 = HauptForm.ListView6.Items.Add(ArztTerminArzt(3, i))
            item6.SubItems.Add(Format(CDate(ArztTerminDate(3, i)), "d") & "; " & ArztTerminTime(3, i))
        Next
    End Sub

    ''' <summary>
    ''' Shows the composition rows of the entry chosen by MedizAktuell, which must be set
    ''' beforehand; rows 1 to MedizZusaANz are listed, so filled rows must come first. While the
    ''' database is empty the list is left as it is.
    ''' </summary>
    Sub Liste162_Füllen()
        If MedizAnzahl > 0 Then
            MedizinDB.ListView162.Items.Clear()
            For i = 1 To MedizZusaANz(MedizAktuell)     'Aufzählung der Anzahl der Zusammensetzungen
                item162 = MedizinDB.ListView162.Items.Add(MedizZusa(MedizAktuell, i, 1))
                item162.SubItems.Add(MedizZusa(MedizAktuell, i, 2))
                item162.SubItems.Add(MedizZusa(MedizAktuell, i, 3))
            Next
        End If
    End Sub

    ''' <summary>
    ''' Quantities are integers, so empty quantity slots read as 0 and are skipped.
    ''' </summary>
    Sub Liste163_Füllen()
        MedizinDB.ListView163.Items.Clear()
        For i = 1 To 5
            If MedizStük(MedizAktuell, i) > 0 Then	'Wert 0 nie anzeigen
                item163 = MedizinDB.ListView163.Items.Add("")
                item163.SubItems.Add(MedizStük(MedizAktuell, i))
                item163.SubItems.Add("Stück")
            End If
        Next
    End Sub

    ''' <summary>
    ''' Lists the chosen entry's non-blank manufacturers in slot order.
    ''' </summary>
    Sub Liste164_Füllen()
        MedizinDB.ListView164.Items.Clear()
        For i = 1 To 5
            If MedizFirm(MedizAktuell, i).Trim <> "" Then
                MedizinDB.ListView164.Items.Add(MedizFirm(MedizAktuell, i))
            End If
        Next
    End Sub

#End Region
#Region "Firmen einlesen zu Hersteller-Array"

    ''' <summary>
    ''' Collects every non-blank manufacturer of all 100 entries (at most 500), sorts them and keeps
    ''' one name of each run of equal ones. Example: "beta", "Alpha", "alpha" sort with the equal
    ''' pair adjacent, and Hersteller receives two names because Option Compare Text treats "Alpha"
    ''' and "alpha" as equal. Slots after the last name stay empty.
    ''' </summary>
    Sub Firmen_Einlesen()
        Dim Counter As Integer = 0
        Dim Sort(500) As String
        For i = 1 To 500
            Hersteller(i) = ""
        Next
        For i = 1 To 100
            For j = 1 To 5
                If MedizFirm(i, j).Trim <> "" Then
                    Counter += 1
                    Sort(Counter) = MedizFirm(i, j).Trim
                End If
            Next
        Next

        ' Only the first Counter slots are sorted; the rest of Sort stays unset.
        ShellSort(Sort, Counter)

        Dim P As Integer
        For i = 1 To Counter
            ' OrElse keeps the unset Sort(0) from being trimmed for the first element.
            If i = 1 OrElse Sort(i - 1).Trim <> Sort(i).Trim Then
                P += 1
                Hersteller(P) = Sort(i)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Sorts sort(1) to sort(Anzahl) in ascending text order with gaps halving from Anzahl \ 2 down
    ''' to 1; the final gap-1 pass is an insertion sort, and index 0 and slots beyond Anzahl stay
    ''' untouched. Example with Anzahl 4: gap 2 compares slots 1 and 3, then 2 and 4, and gap 1 then
    ''' orders neighbours.
    ''' </summary>
    Sub ShellSort(ByRef sort() As String, ByVal Anzahl As Integer)
        Dim i As Short
        Dim j As Short

        Dim Gap As Short
        Dim NumToCompare As Short

        ' Anfangswert der Gap wird ermittelt
        Gap = Anzahl \ 2
        Do While Gap > 0
            ' Die Anzahl der zu vergleichenden (links stehenden) Werte wird ermittelt
            NumToCompare = Anzahl - 1


            ' The inner loop starts at the left partner i − Gap + 1, whose right partner i + 1
            ' never exceeds Anzahl, and walks left by Gap while swaps continue.
            For i = Gap To NumToCompare
                ' So lange ein rechtes Element existiert, werden die beiden Vergleichselemente gepaart und bei Bedarf die linken- und rechtsstehenden Werte vertauscht:
                For j = i - Gap + 1 To 1 Step -Gap
                    ' Sind die Werte sortiert, so wird der Vergleich abgebrochen
                    If sort(j) <= sort(j + Gap) Then Exit For
                    ' Sind die Werte zu vertauschen, so wird dieses getan:
                    Dim temp As String = sort(j)

                    sort(j) = sort(j + Gap)
                    sort(j + Gap) = temp

                    ' Im nächsten Schritt wird das rechts davonstehende Vergleichselement mit dem wieder nach links verschobenen Vergleichselement gepaart
                Next
            Next i

            ' Die Gap wir für den nächsten Durchlauf halbiert:
            Gap = Gap \ 2
        Loop
    End Sub

#End Region
#Region "MenüControl und Handling"

    'Muss nach dem Person_Laden und dem Termin_Laden() aufgerufen werden, sowie zur Laufzeit
    Sub Menü_Control()
        neu = False
        'Neuladen setzen (da sonst nach neuladen Vergrößerung erfolgt Öffnen EInstellung ist
        If PersonAnzMedic(1) = 20 Then
            ' Disabled at 20 medicines, the slot capacity per person; the appointment entries
            ' below are disabled at 10 for the same reason.
            HauptForm.MenuItem19.Enabled = False
        Else : HauptForm.MenuItem19.Enabled = True
        End If
        If PersonAnzMedic(2) = 20 Then
            HauptForm.MenuItem22.Enabled = False
        Else : HauptForm.MenuItem22.Enabled = True
        End If
        If PersonAnzMedic(3) = 20 Then
            HauptForm.MenuItem25.Enabled = False
        Else : HauptForm.MenuItem25.Enabled = True
        End If
        '*** Termin ***
        If ArztTerminAnzahl(1) = 10 Then
            HauptForm.MenuItem34.Enabled = False
        Else : HauptForm.MenuItem34.Enabled = True
        End If
        If ArztTerminAnzahl(2) = 10 Then
            HauptForm.MenuItem37.Enabled = False
        Else : HauptForm.MenuItem37.Enabled = True
        End If
        If ArztTerminAnzahl(3) = 10 Then
            HauptForm.MenuItem40.Enabled = False
        Else : HauptForm.MenuItem40.Enabled = True
        End If
        '*** Hinzufügen, weil sonst immer zur Laufzeit hinzugefügt wird
        HauptForm.MenuItem20.Enabled = False
        HauptForm.MenuItem21.Enabled = False

        HauptForm.MenuItem23.Enabled = False
        HauptForm.MenuItem24.Enabled = False

        HauptForm.MenuItem26.Enabled = False
        HauptForm.MenuItem27.Enabled = False

        HauptForm.MenuItem35.Enabled = False
        HauptForm.MenuItem38.Enabled = False
        HauptForm.MenuItem41.Enabled = False

        HauptForm.MenuItem36.Enabled = False
        HauptForm.MenuItem39.Enabled = False
        HauptForm.MenuItem42.Enabled = False

        HauptForm.MenuItem44.Enabled = False
        HauptForm.MenuItem45.Enabled = False
    End Sub

#End Region
#Region "Fenstergröße"

    ''' <summary>
    ''' Sets the window height to the bottom edge of the last visible person panel plus 56 pixels;
    ''' values other than 1 to 3 leave the height unchanged.
    ''' </summary>
    Sub HauptForm_Fenstergröße()

        Select Case PersonenAnzahl
            Case 1
                'Größe Hauptfom ändern
                HauptForm.Height = HauptForm.Panel1.Top + HauptForm.Panel1.Height + 56
            Case 2
                'Größe Hauptfom ändern
                HauptForm.Height = HauptForm.Panel2.Top + HauptForm.Panel2.Height + 56
            Case 3
                'Größe Hauptfom ändern
                HauptForm.Height = HauptForm.Panel3.Top + HauptForm.Panel3.Height + 56
        End Select

    End Sub

#End Region
#Region " Sonstige Rechenfunktionen, Daten und Anzeigeformatierungen prüfen und setzen"

    ''' <summary>
    ''' Days the stock lasts, rounded with Math.Round's default banker's rounding (12.5 gives 12,
    ''' 13.5 gives 14), minus the days already elapsed. A zero daily intake gives an infinite
    ''' quotient, which a later CInt cannot convert.
    ''' </summary>
    Function Reicht_Noch(ByVal vorhanden As Double, ByVal Einnahme As Double) As Double
        Return Math.Round(vorhanden / Einnahme, 0) - Tagesdifferenz
    End Function

    ''' <summary>
    ''' Trims the text and replaces each CR LF or LF CR pair with "_||" so multi-line text fits on
    ''' one line of the line-based files, turning "A" CR LF "B" into "A_||B"; Länge grows by one per
    ''' replacement because two characters become three. A Nothing argument is returned unchanged.
    ''' </summary>
    Function Eingabe_überprüfen(ByVal Prüftext As String) As String
        Dim Länge As Short
        Dim zk As Integer
        Dim RetEinga As String

        If Not Prüftext Is Nothing Then
            Prüftext = Prüftext.Trim
            Länge = Prüftext.Length
            zk = 0
            ' Stopping at the second-to-last index keeps Substring(zk, 2) inside the text.
            Do While zk <= Länge - 2
                RetEinga = Prüftext.Substring(zk, 2)
                If RetEinga = vbNewLine Or RetEinga = vbLf & vbCr Then '\r\n \n\r
                    Prüftext = Prüftext.Remove(zk, 2)
                    Prüftext = Prüftext.Insert(zk, "_||")
                    Länge += 1
                End If
                zk += 1
            Loop
        End If
        Eingabe_überprüfen = Prüftext
    End Function

    ''' <summary>
    ''' Reverses Eingabe_überprüfen: text without "_||" comes back trimmed, otherwise each part is
    ''' followed by a newline, so "A_||B" gives "A", newline, "B", newline; callers that want no
    ''' trailing newline trim the result. Nothing gives an empty string.
    ''' </summary>
    Function Ausgabe_überprüfen(ByVal Prüftext As String) As String
        Dim Länge As Short
        Dim zk As Integer
        Dim RetAusga As String
        Dim zc As Integer = 0
        Dim Teile() As String

        If Prüftext Is Nothing Then
            Ausgabe_überprüfen = ""
            Exit Function
        Else
            Prüftext = Prüftext.Trim
            Länge = Prüftext.Length
            For zk = 0 To Länge - 3
                RetAusga = Prüftext.Substring(zk, 3)
                If RetAusga = "_||" Then
                    zc += 1
                End If
            Next
            If zc = 0 Then
                Ausgabe_überprüfen = Prüftext
                Exit Function
            End If
            Teile = Split(Prüftext, "_||")
            ' Split yields one part more than the marker count zc, so 0 To zc covers every part.
            For zk = 0 To zc
                If Teile(zk) Is Nothing Then
                    Ausgabe_überprüfen &= vbNewLine         'Zur besseren Übersicht, aber Zeile leer
                Else
                    Ausgabe_überprüfen &= Teile(zk) & vbNewLine  'Zur besseren Übersicht, aber Zeile leer
                End If
            Next
        End If

    End Function

    ''' <summary>
    ''' Bubble-sorts each person's 10 appointment slots by calendar date, ignoring the time, with
    ''' slot 0 as swap buffer; ten passes of nine neighbour comparisons suffice for ten slots. A
    ''' pair with an empty date is never swapped, so an empty slot stays in place and blocks
    ''' movement across it, and same-day appointments keep their order. The three appointment lists
    ''' are rebuilt afterwards.
    ''' </summary>
    Sub Termin_sortieren()
        For i = 1 To 3
            For j = 1 To 10       '10 Arztmöginkeiten
                For k = 1 To 9
                    If ArztTerminDate(i, k) <> "" And ArztTerminDate(i, k + 1) <> "" Then  'Die Nullen dürfen nicht versetzt und verschoben werden
                        ' CDate parses with the current culture, so stored dates must be in a form
                        ' that culture accepts.
                        If CDate(ArztTerminDate(i, k)).Date > CDate(ArztTerminDate(i, k + 1)).Date Then
                            ArztTerminArzt(i, 0) = ArztTerminArzt(i, k)
                            ArztTerminDate(i, 0) = ArztTerminDate(i, k)
                            ArztTerminTime(i, 0) = ArztTerminTime(i, k)
                            ArztTerminNotiz(i, 0) = ArztTerminNotiz(i, k)
                            ArztTerminArzt(i, k) = ArztTerminArzt(i, k + 1)
                            ArztTerminDate(i, k) = ArztTerminDate(i, k + 1)
                            ArztTerminTime(i, k) = ArztTerminTime(i, k + 1)
                            ArztTerminNotiz(i, k) = ArztTerminNotiz(i, k + 1)
                            ArztTerminArzt(i, k + 1) = ArztTerminArzt(i, 0)
                            ArztTerminDate(i, k + 1) = ArztTerminDate(i, 0)
                            ArztTerminTime(i, k + 1) = ArztTerminTime(i, 0)
                            ArztTerminNotiz(i, k + 1) = ArztTerminNotiz(i, 0)
                        End If
                    End If
                Next
            Next
        Next

        liste4_aufbauen()
        liste5_aufbauen()
        liste6_aufbauen()
    End Sub

    ''' <summary>
    ''' The colour fields are Object and cast here, so they must hold Color values, which the
    ''' initializers and FromHtml provide.
    ''' </summary>
    Sub HG_imHauptfenster()
        HauptForm.Panel1.BackColor = CType(P1Farbe, Color)
        HauptForm.Panel2.BackColor = CType(P2Farbe, Color)
        HauptForm.Panel3.BackColor = CType(P3Farbe, Color)
    End Sub

    Sub ICS_erzeugen()
        Dim Ausgang(20) As String

        Ausgang(1) = "BEGIN:VCALENDAR"
        Ausgang(2) = "PRODID:-//MediDate//MediDate2.0//EN"
        Ausgang(3) = "VERSION:2.0"
        Ausgang(4) = "METHOD:PUBLISH"
        Ausgang(5) = "BEGIN:VEVENT"
        Ausgang(6) = "ORGANIZER"
        Ausgang(7) = ""
        Ausgang(8) = ""
        Ausgang(9) = ""
        Ausgang(10) = ""
        Ausgang(11) = "TRANSP:OPAQUE"
        Ausgang(12) = "SEQUENCE:0"
        Ausgang(13) = ""
        Ausgang(14) = "DTSTAMP:" & TagZeit(System.DateTime.UtcNow)
        Ausgang(15) = "PRIORITY:5"
        Ausgang(16) = "CLASS:PUBLIC"
        Ausgang(17) = "END:VEVENT"
        Ausgang(18) = "END:VCALENDAR"


    End Sub

    ''' <summary>
    ''' Stores the full argument list, element 0 being the program path; "-m" as first argument runs
    ''' both watchers, which set Warnung when they list anything.
    ''' </summary>
    Sub StartArgument_auslesen()
        'Argumente aus der Kommandozeile auslesen
        'MediDate2.3beta -m 7 //Nach Programmstart MediDate (3.) soll Terminwarnung ausgegeben werden

        Argumente = Environment.GetCommandLineArgs()

        If Argumente.Length > 1 Then
            If Argumente.Length >= 2 And Argumente(1).Trim = "-m" Then
                Watch_Termin()
                Watch_Medic()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Creates or overwrites MediDate.lnk in the user's Startup folder with the arguments "-m N",
    ''' which StartArgument_auslesen reads back as Argumente(1) and Argumente(2). Non-numeric text
    ''' does nothing. Empty text is reset to 7 and the checkbox is cleared without creating a link.
    ''' </summary>
    Sub Link_Autostart()

        Dim sProgram As String
        Dim sLink As String
        Dim oShell As IWshRuntimeLibrary.WshShell = New IWshRuntimeLibrary.WshShellClass

        If IsNumeric(Einstellung.TextBox1.Text) Then
            sProgram = Reflection.Assembly.GetExecutingAssembly().Location 'Programmname festlegen
            sLink = Environment.GetFolderPath(Environment.SpecialFolder.Startup) & "\MediDate.lnk" 'Link muss in Autostart-Ordener angelegt werden
            With oShell.CreateShortcut(sLink)
                ' Window style 1 opens the target in a normal window.
                .windowstyle = 1
                .description = "Autostart von MediDate2.x"
                .TargetPath = sProgram
                .arguments = "-m " & Einstellung.TextBox1.Text
                ' ", 0" selects the first icon embedded in the executable.
                .iconlocation = Reflection.Assembly.GetExecutingAssembly().Location & ", 0"

                .save()
            End With
        ElseIf Einstellung.TextBox1.Text = "" Then
            Einstellung.TextBox1.Text = "7"
            Einstellung.CheckBox1.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Lists appointments within Grenze days from now. Past dates give negative differences and
    ''' are listed as well. Expects Argumente(2), the day count after -m, to exist.
    ''' </summary>
    Sub Watch_Termin()
        Dim Tagex As Double
        Dim Grenze As Double

        Watcher.ListView212.Items.Clear()

        ' An empty limit lists nothing and leaves Warnung as it was.
        If Argumente(2) <> "" Then
            Grenze = CDbl(Argumente(2))                          'Von der Kommandozeile auslesen
            For k = 1 To 3
                For j = 1 To 10
                    If ArztTerminDate(k, j) <> "" Then
                        ' Example with Grenze 7: an appointment 5 days ahead gives 5 and is
                        ' listed, one 10 days ahead is not.
                        Tagex = DateDiff(DateInterval.DayOfYear, Now, CDate(ArztTerminDate(k, j)))
                        If Tagex <= Grenze Then
                            Warnung = True
                            item212 = Watcher.ListView212.Items.Add(PersonName(k) & ", " & PersonVName(k))
                            item212.SubItems.Add(CDate(ArztTerminDate(k, j)).ToShortDateString & "  " & ArztTerminTime(k, j))
                            item212.SubItems.Add(ArztTerminArzt(k, j))
                        End If
                    End If
                Next
            Next
        End If
    End Sub

    ''' <summary>
    ''' Lists watched medicines whose remaining days from Medi_Laden lie between 0 and W1 inclusive,
    ''' using the settings threshold rather than the command-line limit; medicines already at
    ''' negative days are not listed, and anything listed sets Warnung.
    ''' </summary>
    Sub Watch_Medic()
        Watcher.ListView211.Items.Clear()

        For j = 1 To 3
            For i = 1 To PersonAnzMedic(j)
                Dim Tage As Integer
                Tage = CInt(MedicAusrFür(j, i))
                If Tage >= 0 And Tage <= W1 Then     'Reicht für weniger als W1 Day
                    If MedicWatch(j, i) = True Then
                        Warnung = True
                        item211 = Watcher.ListView211.Items.Add(PersonName(j) & ", " & PersonVName(j))
                        item211.SubItems.Add(MedicPräperat(j, i))
                        item211.SubItems.Add(MedicBisDate(j, i))
                    End If
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Formats a value as year, month, day, "T", hour, minute, second and "Z", padding day, month,
    ''' hour, minute and second to two digits, so day 5 becomes "05". The "Z" marks UTC but nothing
    ''' is converted here, so callers must pass a UTC value.
    ''' </summary>
    Function TagZeit(ByVal Wert As DateTime) As String
        Dim Tag, Monat, Jahr, Stunde, Minute, Sekunde As String

        Tag = CStr(Wert.Day)
        Monat = CStr(Wert.Month)
        Jahr = CStr(Wert.Year)
        Stunde = CStr(Wert.Hour)
        Minute = CStr(Wert.Minute)
        Sekunde = CStr(Wert.Second)
        If CShort(Tag) < 10 Then Tag = "0" & Tag
        If CShort(Monat) < 10 Then Monat = "0" & Monat
        If CShort(Stunde) < 10 Then Stunde = "0" & Stunde
        If CShort(Minute) < 10 Then Minute = "0" & Minute
        If CShort(Sekunde) < 10 Then Sekunde = "0" & Sekunde
        Return Jahr & Monat & Tag & "T" & Stunde & Minute & Sekunde & "Z"
    End Function

    ''' <summary>
    ''' Sends a GET request and returns the whole response body as one string read by a StreamReader
    ''' with its default encoding detection; failures of WebRequest, such as a refused connection or
    ''' an HTTP error status, reach the caller as exceptions.
    ''' </summary>
    Function inetReadFile(ByVal sURL As String) As String
        Dim sContent As String
        Dim oReq As WebRequest = WebRequest.Create(sURL)
        oReq.Method = "GET"
        Dim oResponse As WebResponse = oReq.GetResponse()
        Dim oSR As New StreamReader(oResponse.GetResponseStream())
        sContent = oSR.ReadToEnd()
        oSR.Close()
        oResponse.Close()
        inetReadFile = sContent
    End Function

#End Region

End Module
