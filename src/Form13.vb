''' <summary>
''' Lets the user choose which of three persons and which lists (medications, doctor appointments)
''' to print, stores that choice in print.ini, and prints or previews the list. Choices go from the
''' check boxes into the shared PersonDruck, TerminDruck and MedDruck values through
''' Einstellungen_übernehmen, and both chbox_speichern and the print handler read those values.
''' chbox_laden goes the other way, filling the shared values from the file and then the check
''' boxes. When PrintAuto is set, the form stays hidden, loads the saved choice, prints and closes.
''' PrintDocument1_PrintPage lays out each page by walking all entries again and using Passt to draw
''' only the next unprinted ones that fit.
''' </summary>
Public Class Form13

    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Page number printed in the footer. BeginPrint sets it to 0 and each PrintPage call raises it
    ''' by one.
    ''' </summary>
    Private m_AktPage As Long
    ''' <summary>
    ''' Set to 0 only in BeginPrint and raised only by Passt, so it carries the progress of one
    ''' print run from page to page.
    ''' </summary>
    Private m_Gedruckt As Integer   ' Einträge, die schon gedruckt sind
    Private m_Eintrag As Integer    ' Einträge, die die aktuelle Seite bisher durchgezählt hat


    Private Sub Form13_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' FlatStyle.System lets the themed operating system draw the buttons and group boxes.
        If OSFeature.Feature.IsPresent(OSFeature.Themes) Then
            setFlatStyle(Me.Controls)
        End If

        ' Labels read "first name surname" for the three person slots.
        CheckBox1.Text = PersonVName(1) & " " & PersonName(1)
        CheckBox2.Text = PersonVName(2) & " " & PersonName(2)
        CheckBox3.Text = PersonVName(3) & " " & PersonName(3)


        ' Interactive mode: the form is shown, and saved settings, if any, are loaded over the
        ' defaults.
        If PrintAuto = False Then
            Me.Visible = True
            ' Runs before loading so check boxes of persons without a surname are hidden and
            ' unchecked first.
            Checkbox_Control()
            Label1.Text = "Hier können sie Druckeinstellungen vornehmen"
            Label1.ForeColor = Color.Black
            Try
                If System.IO.File.Exists(Application.StartupPath & "\print.ini") Then
                    chbox_laden()
                End If
            Catch ex As Exception
                MsgBox("print.ini nicht gefunden")
            End Try
            Exit Sub
        End If

        ' Hier ist Printauto zutreffend
        Me.Visible = False
        Try
            ' Automatic mode: with saved settings it prints at once, otherwise it falls back to
            ' the visible dialog.
            If System.IO.File.Exists(Application.StartupPath & "\print.ini") Then
                chbox_laden()
            Else
                ' No saved file: nothing is printed, and the form stays open with a red hint so
                ' the user can choose and save.
                Me.Visible = True
                Label1.Text = "Sie haben bisher keine Druckeinstellungen vorgenommen, bzw. diese gespeichert. Bitte nehmen sie jetzt ihre Einstellungen vor."
                Label1.ForeColor = Color.Red
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox("print.ini nicht gefunden")
        End Try

        ' Dokument_Drucken reads the check boxes, which chbox_laden has just filled through
        ' Einstellungen_setzen.
        Dokument_Drucken()
        Me.Visible = True
        Me.Close()


    End Sub

    ''' <summary>
    ''' Walks the control tree recursively, so buttons and group boxes nested inside containers are
    ''' styled too.
    ''' </summary>
    Private Sub setFlatStyle(ByVal ctrls As Control.ControlCollection)
        Dim ctrl As Control
        For Each ctrl In ctrls
            If TypeOf ctrl Is ButtonBase Then
                DirectCast(ctrl, ButtonBase).FlatStyle = FlatStyle.System
            ElseIf TypeOf ctrl Is GroupBox Then
                DirectCast(ctrl, GroupBox).FlatStyle = FlatStyle.System
            End If
            setFlatStyle(ctrl.Controls)
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        CheckBox1.Checked = False
        CheckBox2.Checked = False
        CheckBox3.Checked = False
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        CheckBox1.Checked = True
        CheckBox2.Checked = True
        CheckBox3.Checked = True
        ' Unchecks and hides persons whose surname is blank, so "select all" picks only the named
        ' slots.
        Checkbox_Control()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' The shared values are updated first, because chbox_speichern writes those values and not
        ' the check boxes.
        Einstellungen_übernehmen()
        chbox_speichern()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dokument_Drucken()
        ' Closes even when the print dialog was cancelled.
        Me.Close()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.Close()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim P_Flag As Boolean = False
        Dim Pa_Flag As Boolean = False
        Dim MSGS As String
        ' The flags below test the shared values, so the current check boxes must be copied into
        ' them first.
        Einstellungen_übernehmen()

        ' Flags setzen
        If PersonDruck(1) = False And PersonDruck(2) = False And PersonDruck(3) = False Then
            P_Flag = True
        Else
            P_Flag = False
        End If


        ' Pa_Flag is set when neither medications nor appointments are chosen. Either flag on its
        ' own blocks the preview.
        If TerminDruck = False And MedDruck = False Then
            Pa_Flag = True
        Else
            Pa_Flag = False
        End If

        ' Auf Eingabefehler Prüfen
        If (P_Flag = True Or Pa_Flag = True) Then
            MSGS = "Sie müssen mindesten eine Person wählen " & vbCrLf & "und Arztermin oder Medikamentenliste"
            ' A Critical box with the default OK button can only return Ok, so an invalid choice
            ' always ends here without a preview.
            If MsgBox(MSGS, MsgBoxStyle.Critical, "Hinweis") = MsgBoxResult.Ok Then
                Exit Sub
            End If
        End If

        PrintPreviewDialog1.WindowState = FormWindowState.Maximized

        ' The preview renders the document through BeginPrint and PrintPage. An OK result sends a
        ' second run to the printer.
        If PrintPreviewDialog1.ShowDialog = DialogResult.OK Then
            m_AktPage = 0
            PrintDocument1.Print()
        End If

        ' Closes whether or not anything was printed.
        Me.Close()
    End Sub

    ''' <summary>
    ''' A slot counts as present only when its surname is non-blank after trimming. Hidden boxes are
    ''' also unchecked so they cannot be selected.
    ''' </summary>
    Private Sub Checkbox_Control()
        If PersonName(1).Trim = "" Then
            CheckBox1.Visible = False
            CheckBox1.Checked = False
        Else
            CheckBox1.Visible = True
        End If

        If PersonName(2).Trim = "" Then
            CheckBox2.Visible = False
            CheckBox2.Checked = False
        Else
            CheckBox2.Visible = True
        End If

        If PersonName(3).Trim = "" Then
            CheckBox3.Visible = False
            CheckBox3.Checked = False
        Else
            CheckBox3.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Copies check boxes 1–3 into PersonDruck(1..3), box 4 into TerminDruck and box 5 into
    ''' MedDruck. Printing and saving read only these shared values.
    ''' </summary>
    Private Sub Einstellungen_übernehmen()
        ' aktuelle einstellungen übernehmen
        If CheckBox1.Checked = True Then
            PersonDruck(1) = True
        Else
            PersonDruck(1) = False
        End If

        If CheckBox2.Checked = True Then
            PersonDruck(2) = True
        Else
            PersonDruck(2) = False
        End If

        If CheckBox3.Checked = True Then
            PersonDruck(3) = True
        Else
            PersonDruck(3) = False
        End If

        If CheckBox4.Checked = True Then
            TerminDruck = True
        Else
            TerminDruck = False
        End If

        If CheckBox5.Checked = True Then
            MedDruck = True
        Else
            MedDruck = False
        End If
    End Sub

    ''' <summary>
    ''' Reverse of Einstellungen_übernehmen, used after loading so the check boxes show the saved
    ''' choice.
    ''' </summary>
    Private Sub Einstellungen_setzen()
        ' gespeicherte einstellungen setzen
        If PersonDruck(1) = True Then
            CheckBox1.Checked = True
        Else
            CheckBox1.Checked = False
        End If

        If PersonDruck(2) = True Then
            CheckBox2.Checked = True
        Else
            CheckBox2.Checked = False
        End If

        If PersonDruck(3) = True Then
            CheckBox3.Checked = True
        Else
            CheckBox3.Checked = False
        End If

        If TerminDruck = True Then
            CheckBox4.Checked = True
        Else
            CheckBox4.Checked = False
        End If

        If MedDruck = True Then
            CheckBox5.Checked = True
        Else
            CheckBox5.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Reads the resource file by key, so the order of entries does not matter. Keys other than
    ''' CHB1–CHB5, such as "Ende", are ignored.
    ''' </summary>
    Private Sub chbox_laden()
        Dim rw As System.Resources.ResourceReader
        Dim it As System.Collections.IDictionaryEnumerator

        Try
            ' print.ini is in the binary .resources format that ResourceWriter produces, not a
            ' text ini file.
            rw = New System.Resources.ResourceReader(Application.StartupPath & "\print.ini")
            it = rw.GetEnumerator()

            While it.MoveNext()
                Dim Schlüssel As String = it.Key.ToString
                If Schlüssel = "CHB1" Then
                    ' Values were stored as Boolean.ToString text ("True"/"False"), which CBool
                    ' turns back into a Boolean.
                    If CBool(it.Value.ToString) = True Then
                        PersonDruck(1) = True
                    Else
                        PersonDruck(1) = False
                    End If
                ElseIf Schlüssel = "CHB2" Then
                    If CBool(it.Value.ToString) = True Then
                        PersonDruck(2) = True
                    Else
                        PersonDruck(2) = False
                    End If
                ElseIf Schlüssel = "CHB3" Then
                    If CBool(it.Value.ToString) = True Then
                        PersonDruck(3) = True
                    Else
                        PersonDruck(3) = False
                    End If
                ElseIf Schlüssel = "CHB4" Then
                    If CBool(it.Value.ToString) = True Then
                        TerminDruck = True
                    Else
                        TerminDruck = False
                    End If
                ElseIf Schlüssel = "CHB5" Then
                    If CBool(it.Value.ToString) = True Then
                        MedDruck = True
                    Else
                        MedDruck = False
                    End If

                End If
            End While
            rw.Close()
            ' Reached only when the whole file was read. On any exception the catch below swallows
            ' it silently, the check boxes keep their state, and the shared values may hold only
            ' the keys read before the failure.
            Einstellungen_setzen()

            Exit Sub
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Rewrites the whole file from the shared values, so Einstellungen_übernehmen must have run
    ''' first.
    ''' </summary>
    Private Sub chbox_speichern()
        Dim rw As System.Resources.ResourceWriter

        rw = New System.Resources.ResourceWriter(Application.StartupPath & "\print.ini")

        rw.AddResource("CHB1", PersonDruck(1).ToString)
        rw.AddResource("CHB2", PersonDruck(2).ToString)
        rw.AddResource("CHB3", PersonDruck(3).ToString)
        ' Write order is irrelevant because chbox_laden matches by key.
        rw.AddResource("CHB5", MedDruck.ToString)
        rw.AddResource("CHB4", TerminDruck.ToString)

        rw.AddResource("Ende", "x")

        ' The file content is written when the writer is closed.
        rw.Close()

    End Sub

    ''' <summary>
    ''' Copies the current check boxes first, because PrintPage reads only the shared values.
    ''' </summary>
    Private Sub Dokument_Drucken()
        'Übernehmen der aktuellen Einstellungen
        Einstellungen_übernehmen()
        If PrintDialog1.ShowDialog = DialogResult.OK Then
            m_AktPage = 0
            PrintDocument1.Print()
        End If
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        Dim SolidBrush_K As New System.Drawing.SolidBrush(System.Drawing.Color.Black)
        Dim Font_K As New System.Drawing.Font("Arial", 10)
        Dim Font_Kfett As New System.Drawing.Font("Arial", 10, System.Drawing.FontStyle.Bold)
        Dim font_K1 As New System.Drawing.Font("Arial", 8)
        Dim Ort As RectangleF
        Dim Zeile As Integer
        Dim Format As New StringFormat
        Const Rand_links As Integer = 25


        ' PrintDocument1_BeginPrint resets m_AktPage to 0 before each print run, including the
        ' preview and printing from it, so the first page prints as page 1.
        m_AktPage = m_AktPage + 1 ' Seitenzähler erhöhen
        ' First content row in mm, 10 mm below the header line at 15 mm.
        Zeile = 25
        ' Every page walks from the first entry again. Passt skips the ones already printed and
        ' stops drawing at the first one that does not fit.
        m_Eintrag = 0

        ' All coordinates below are in millimetres, while the fonts keep their point sizes. The
        ' header sits at 15 mm, the footer at 280 mm, and the left edge is Rand_links = 25 mm.
        e.Graphics.PageUnit = GraphicsUnit.Millimeter

        'Kopfzeile drucken
        e.Graphics.DrawString("MediDate", Font_K, SolidBrush_K, Rand_links, 15)

        'Seitenzahl drucken
        e.Graphics.DrawString("Seite " & m_AktPage, font_K1, SolidBrush_K, Rand_links, 280)

        'Datum drucken
        e.Graphics.DrawString("Datum " & Now.ToShortDateString, font_K1, SolidBrush_K, 150, 280)

        '============================================================

        For i = 1 To 3
            ' For a selected person, the name bar, each column header and each non-empty row
            ' counts as one entry in Passt. Blank rows never reach Passt because of AndAlso, so
            ' they take neither a count nor space.
            If PersonDruck(i) = True Then
                ' Personenname Drucken
                If Passt(Zeile, 12) Then
                    ' Grey bar 160 mm wide and 10 mm high. The text sits in a narrower box from 30
                    ' mm, centred vertically, and the 12 mm advance leaves 2 mm below the bar.
                    Ort = New RectangleF(Rand_links, Zeile, 160, 10)
                    e.Graphics.FillRectangle(Brushes.Silver, Ort)
                    Format.Alignment = StringAlignment.Near
                    Format.LineAlignment = StringAlignment.Center
                    Ort = New RectangleF(30, Zeile, 130, 10)
                    e.Graphics.DrawString(PersonName(i) + ", " + PersonVName(i) + " - " + PersonGeb(i), Font_Kfett, SolidBrush_K, Ort, Format)
                    Zeile = Zeile + 12
                End If


                ' Hole die Medikamenteneinträge ab:
                If MedDruck = True Then
                    ' The header exists only when the first medication slot is filled. It is one
                    ' entry, so it is drawn once, on the page where it first fits.
                    If MedicPräperat(i, 1).Trim <> "" AndAlso Passt(Zeile, 6) Then
                        e.Graphics.DrawString("Präparat", Font_Kfett, SolidBrush_K, Rand_links, Zeile)
                        e.Graphics.DrawString("Stk.", Font_Kfett, SolidBrush_K, 60, Zeile)
                        e.Graphics.DrawString("Tage", Font_Kfett, SolidBrush_K, 70, Zeile)
                        e.Graphics.DrawString("bis", Font_Kfett, SolidBrush_K, 80, Zeile)
                        e.Graphics.DrawString("Arzt", Font_Kfett, SolidBrush_K, 100, Zeile)
                        Zeile = Zeile + 6
                    End If
                    ' Up to 20 medication slots per person. When Passt refuses a row, Zeile stays
                    ' put, and every later entry on this page is refused too because m_Gedruckt no
                    ' longer matches.
                    For j = 1 To 20
                        If MedicPräperat(i, j).Trim <> "" AndAlso Passt(Zeile, 6) Then
                            e.Graphics.DrawString(MedicPräperat(i, j), Font_K, SolidBrush_K, Rand_links, Zeile)
                            e.Graphics.DrawString(MedicAnzTabl(i, j), Font_K, SolidBrush_K, 60, Zeile)
                            e.Graphics.DrawString(MedicAusrFür(i, j), Font_K, SolidBrush_K, 70, Zeile)
                            e.Graphics.DrawString(MedicBisDate(i, j), Font_K, SolidBrush_K, 80, Zeile)
                            e.Graphics.DrawString(MedicArzt(i, j), Font_K, SolidBrush_K, 100, Zeile)
                            Zeile = Zeile + 6
                        End If
                    Next
                End If
                ' Hole die Arzttermine:
                If TerminDruck = True Then
                    ' The appointment header and rows are shown only when the doctor field of the
                    ' slot is non-blank.
                    If ArztTerminArzt(i, 1).Trim <> "" AndAlso Passt(Zeile, 6) Then
                        e.Graphics.DrawString("Datum", Font_Kfett, SolidBrush_K, Rand_links, Zeile)
                        e.Graphics.DrawString("Zeit", Font_Kfett, SolidBrush_K, 80, Zeile)
                        e.Graphics.DrawString("Arzt", Font_Kfett, SolidBrush_K, 95, Zeile)
                        Zeile = Zeile + 6
                    End If
                    ' Up to 10 appointment slots per person, in the columns date 25 mm, time 80 mm
                    ' and doctor 95 mm.
                    For j = 1 To 10
                        If ArztTerminArzt(i, j).Trim <> "" AndAlso Passt(Zeile, 6) Then
                            e.Graphics.DrawString(ArztTerminDate(i, j), Font_K, SolidBrush_K, Rand_links, Zeile)
                            e.Graphics.DrawString(ArztTerminTime(i, j), Font_K, SolidBrush_K, 80, Zeile)
                            e.Graphics.DrawString(ArztTerminArzt(i, j), Font_K, SolidBrush_K, 95, Zeile)
                            Zeile = Zeile + 6
                        End If
                    Next
                End If

                ' This adds extra space between persons, on the page that holds the person's last
                ' entry.
                If m_Eintrag = m_Gedruckt Then Zeile = Zeile + 6
            End If
        Next

        'Dokumentenende, wenn kein Eintrag mehr offen ist
        e.HasMorePages = m_Eintrag > m_Gedruckt

        ' Brush, fonts and format are created anew for every page and released here.
        SolidBrush_K.Dispose()
        Font_K.Dispose()
        Font_Kfett.Dispose()
        font_K1.Dispose()
        Format.Dispose()
    End Sub

    ''' <summary>
    ''' Zählt die Einträge (Namensbalken, Spaltenköpfe, Zeilen) einer Seite der Reihe nach durch.
    ''' Wahr nur für den nächsten noch nicht gedruckten Eintrag, und nur wenn er mit seiner Höhe
    ''' über der Fußzeile (280 mm) Platz hat; die übrigen folgen auf der nächsten Seite.
    ''' </summary>
    Private Function Passt(ByVal Zeile As Integer, ByVal Höhe As Integer) As Boolean
        ' Example: page 1 printed 42 entries, so m_Gedruckt = 42. On page 2, calls 1–42 return
        ' False, and call 43 draws if it fits. A 6 mm row at Zeile 269 ends at 275 and fits. A 12
        ' mm name bar at Zeile 265 ends at 277 and moves to the next page.
        m_Eintrag += 1
        ' The limit of 275 mm keeps 5 mm clear above the footer at 280 mm.
        If m_Eintrag <> m_Gedruckt + 1 Or Zeile + Höhe > 275 Then Return False
        m_Gedruckt = m_Eintrag
        Return True
    End Function

    ''' <summary>
    ''' Runs before every print run, including preview, so pagination starts again from the first
    ''' entry.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        ' Jeder Druck und jede Vorschau, auch der Druck aus der Vorschau, beginnt mit Seite 1
        m_AktPage = 0
        m_Gedruckt = 0
    End Sub

    Private Sub Button4_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button4.MouseEnter
        ' The hover handlers below show a hint in the status bar and clear it when the pointer
        ' leaves.
        StatusBarPanel1.Text = "Klicken sie hier, um eine Liste auszudrucken"
    End Sub

    Private Sub Button6_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button6.MouseEnter
        StatusBarPanel1.Text = "Klicken sie hier, um die Liste in der Vorschau anzuzeigen"
    End Sub

    Private Sub Button4_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button4.MouseLeave
        StatusBarPanel1.Text = ""
    End Sub

    Private Sub Button6_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button6.MouseLeave
        StatusBarPanel1.Text = ""
    End Sub

    Private Sub Button3_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.MouseEnter
        StatusBarPanel1.Text = "Klicken sie hier, um die gewählten Einstellungen zu speichern"
    End Sub

    Private Sub Button3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.MouseLeave
        StatusBarPanel1.Text = ""
    End Sub


    Private Sub Button5_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button5.MouseEnter
        StatusBarPanel1.Text = "Klicken sie hier, um den Dialog zu beenden ohne zu speichern"
    End Sub

    Private Sub Button5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button5.MouseLeave
        StatusBarPanel1.Text = ""
    End Sub

    Private Sub Button2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.MouseEnter
        StatusBarPanel1.Text = "Klicken sie hier, um alle Personen zu wählen"
    End Sub

    Private Sub Button2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.MouseLeave
        StatusBarPanel1.Text = ""
    End Sub
End Class
