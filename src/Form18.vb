' Edits the composition table of the currently selected preparation as a 20-by-3 grid of text
' boxes. Box n maps to row (n+2)\3 and column ((n-1) Mod 3)+1 of MedizZusa at index MedizAktuell.
' On load the grid is filled from the shared arrays, this form stays on top and MedizinDB is
' minimized. Button1 writes the grid back, recounts MedizZusaANz and calls Liste162_Füllen before
' closing; Button2 closes without writing; every close restores MedizinDB. Each middle-column box
' is both a source and a target of plain-text drag and drop.
Partial Public Class Form18

#Region " Vom Windows Form Designer generierter Code "

    ''' <summary>
    ''' Builds the designer-created controls first; the Load handler later relies on all 60 text
    ''' boxes and Label1 already existing.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        'Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

    End Sub

#End Region

    ''' <summary>
    ''' Runs when the form is first shown. MedizAktuell must already hold a valid preparation index,
    ''' because both the grid and the label read shared arrays with it. The grid is filled before
    ''' focus is set, so TextBox1 receives focus with its stored value already in place.
    ''' </summary>
    Private Sub Form18_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '.NET-Zeugs ausrichten
        If System.Windows.Forms.OSFeature.Feature.IsPresent(System.Windows.Forms.OSFeature.Themes) Then setFlatStyle(Me.Controls)
        ' Keeps this editor above other windows while MedizinDB is minimized; every close path
        ' below sets it back to False.
        TopMost = True
        ' MedizinDB stays minimized for the editor's lifetime and is brought back by Button1,
        ' Button2 or the Closed handler.
        MedizinDB.WindowState = FormWindowState.Minimized
        Werte_an_Felder()
        ' The caption uses the same MedizAktuell index as the grid, so the label and the cells
        ' always describe the same preparation.
        Label1.Text = "Zusammensetzung des Präparates: " & MedizName(MedizAktuell)
        Me.Focus()
        ' Puts the caret in the first cell, which is row 1, column 1 of the table.
        TextBox1.Focus()
    End Sub

    ''' <summary>
    ''' Walks the control tree depth-first. Buttons, check boxes and radio buttons (all ButtonBase)
    ''' and group boxes get system flat style. A control without children yields an empty
    ''' collection, which ends that branch of the recursion.
    ''' </summary>
    Private Sub setFlatStyle(ByVal ctrls As Control.ControlCollection)
        Dim child As Control
        For Each child In ctrls
            If TypeOf child Is ButtonBase Then
                CType(child, ButtonBase).FlatStyle = FlatStyle.System
            ElseIf TypeOf child Is GroupBox Then
                CType(child, GroupBox).FlatStyle = FlatStyle.System
            End If
            ' Recurses for every child, not just containers, so controls nested in panels or group
            ' boxes at any depth are also covered.
            setFlatStyle(child.Controls)
        Next
    End Sub

    ''' <summary>
    ''' Copies the grid back into MedizZusa for the current preparation, then derives MedizZusaANz
    ''' from the stored values. Every value is trimmed, so a cell holding only spaces is stored as
    ''' an empty string. Only Button1 calls this, so Button2 and the window's close box leave the
    ''' shared arrays untouched.
    ''' </summary>
    Private Sub Werte_von_Felder()
        ' Rows follow the text box numbers in groups of three: TextBox1 to TextBox3 fill row 1,
        ' TextBox4 to TextBox6 row 2, and so on up to TextBox58 to TextBox60 in row 20.
        MedizZusa(MedizAktuell, 1, 1) = TextBox1.Text.Trim
        MedizZusa(MedizAktuell, 1, 2) = TextBox2.Text.Trim
        MedizZusa(MedizAktuell, 1, 3) = TextBox3.Text.Trim
        MedizZusa(MedizAktuell, 2, 1) = TextBox4.Text.Trim
        MedizZusa(MedizAktuell, 2, 2) = TextBox5.Text.Trim
        MedizZusa(MedizAktuell, 2, 3) = TextBox6.Text.Trim
        MedizZusa(MedizAktuell, 3, 1) = TextBox7.Text.Trim
        MedizZusa(MedizAktuell, 3, 2) = TextBox8.Text.Trim
        MedizZusa(MedizAktuell, 3, 3) = TextBox9.Text.Trim
        MedizZusa(MedizAktuell, 4, 1) = TextBox10.Text.Trim
        MedizZusa(MedizAktuell, 4, 2) = TextBox11.Text.Trim
        MedizZusa(MedizAktuell, 4, 3) = TextBox12.Text.Trim
        MedizZusa(MedizAktuell, 5, 1) = TextBox13.Text.Trim
        MedizZusa(MedizAktuell, 5, 2) = TextBox14.Text.Trim
        MedizZusa(MedizAktuell, 5, 3) = TextBox15.Text.Trim
        MedizZusa(MedizAktuell, 6, 1) = TextBox16.Text.Trim
        MedizZusa(MedizAktuell, 6, 2) = TextBox17.Text.Trim
        MedizZusa(MedizAktuell, 6, 3) = TextBox18.Text.Trim
        MedizZusa(MedizAktuell, 7, 1) = TextBox19.Text.Trim
        MedizZusa(MedizAktuell, 7, 2) = TextBox20.Text.Trim
        MedizZusa(MedizAktuell, 7, 3) = TextBox21.Text.Trim
        MedizZusa(MedizAktuell, 8, 1) = TextBox22.Text.Trim
        MedizZusa(MedizAktuell, 8, 2) = TextBox23.Text.Trim
        MedizZusa(MedizAktuell, 8, 3) = TextBox24.Text.Trim
        MedizZusa(MedizAktuell, 9, 1) = TextBox25.Text.Trim
        MedizZusa(MedizAktuell, 9, 2) = TextBox26.Text.Trim
        MedizZusa(MedizAktuell, 9, 3) = TextBox27.Text.Trim
        MedizZusa(MedizAktuell, 10, 1) = TextBox28.Text.Trim
        MedizZusa(MedizAktuell, 10, 2) = TextBox29.Text.Trim
        MedizZusa(MedizAktuell, 10, 3) = TextBox30.Text.Trim
        MedizZusa(MedizAktuell, 11, 1) = TextBox31.Text.Trim
        MedizZusa(MedizAktuell, 11, 2) = TextBox32.Text.Trim
        MedizZusa(MedizAktuell, 11, 3) = TextBox33.Text.Trim
        MedizZusa(MedizAktuell, 12, 1) = TextBox34.Text.Trim
        MedizZusa(MedizAktuell, 12, 2) = TextBox35.Text.Trim
        MedizZusa(MedizAktuell, 12, 3) = TextBox36.Text.Trim
        MedizZusa(MedizAktuell, 13, 1) = TextBox37.Text.Trim
        MedizZusa(MedizAktuell, 13, 2) = TextBox38.Text.Trim
        MedizZusa(MedizAktuell, 13, 3) = TextBox39.Text.Trim
        MedizZusa(MedizAktuell, 14, 1) = TextBox40.Text.Trim
        MedizZusa(MedizAktuell, 14, 2) = TextBox41.Text.Trim
        MedizZusa(MedizAktuell, 14, 3) = TextBox42.Text.Trim
        MedizZusa(MedizAktuell, 15, 1) = TextBox43.Text.Trim
        MedizZusa(MedizAktuell, 15, 2) = TextBox44.Text.Trim
        MedizZusa(MedizAktuell, 15, 3) = TextBox45.Text.Trim
        MedizZusa(MedizAktuell, 16, 1) = TextBox46.Text.Trim
        MedizZusa(MedizAktuell, 16, 2) = TextBox47.Text.Trim
        MedizZusa(MedizAktuell, 16, 3) = TextBox48.Text.Trim
        MedizZusa(MedizAktuell, 17, 1) = TextBox49.Text.Trim
        MedizZusa(MedizAktuell, 17, 2) = TextBox50.Text.Trim
        MedizZusa(MedizAktuell, 17, 3) = TextBox51.Text.Trim
        MedizZusa(MedizAktuell, 18, 1) = TextBox52.Text.Trim
        MedizZusa(MedizAktuell, 18, 2) = TextBox53.Text.Trim
        MedizZusa(MedizAktuell, 18, 3) = TextBox54.Text.Trim
        MedizZusa(MedizAktuell, 19, 1) = TextBox55.Text.Trim
        MedizZusa(MedizAktuell, 19, 2) = TextBox56.Text.Trim
        MedizZusa(MedizAktuell, 19, 3) = TextBox57.Text.Trim
        MedizZusa(MedizAktuell, 20, 1) = TextBox58.Text.Trim
        MedizZusa(MedizAktuell, 20, 2) = TextBox59.Text.Trim
        MedizZusa(MedizAktuell, 20, 3) = TextBox60.Text.Trim

        ' The count is reset before recounting, so it reflects only the values just written and
        ' never adds to an earlier total.
        MedizZusaANz(MedizAktuell) = 0
        ' Only column 2 decides whether a row counts; columns 1 and 3 are ignored. Rows need not
        ' be contiguous: if rows 1, 2 and 5 have a column-2 entry and all others are empty, the
        ' count is 3 although row 5 follows two gaps. The result lies between 0 and 20.
        For i = 1 To 20
            ' Because the values were trimmed when stored, a column-2 cell that held only spaces
            ' equals the empty string here and is not counted.
            If MedizZusa(MedizAktuell, i, 2) <> "" Then MedizZusaANz(MedizAktuell) += 1
        Next

    End Sub

    ''' <summary>
    ''' Fills all 60 boxes from MedizZusa for the current preparation in the same row and column
    ''' layout that Werte_von_Felder writes back, so opening and accepting without edits stores the
    ''' same trimmed values. Each of the 60 entries must hold a string before the form loads,
    ''' because Trim is called on it directly and a Nothing entry raises a NullReferenceException.
    ''' </summary>
    Private Sub Werte_an_Felder()
        ' Values are trimmed on display as well, so leading or trailing spaces stored elsewhere
        ' never show up in the grid.
        TextBox1.Text = MedizZusa(MedizAktuell, 1, 1).Trim
        TextBox2.Text = MedizZusa(MedizAktuell, 1, 2).Trim
        TextBox3.Text = MedizZusa(MedizAktuell, 1, 3).Trim
        TextBox4.Text = MedizZusa(MedizAktuell, 2, 1).Trim
        TextBox5.Text = MedizZusa(MedizAktuell, 2, 2).Trim
        TextBox6.Text = MedizZusa(MedizAktuell, 2, 3).Trim
        TextBox7.Text = MedizZusa(MedizAktuell, 3, 1).Trim
        TextBox8.Text = MedizZusa(MedizAktuell, 3, 2).Trim
        TextBox9.Text = MedizZusa(MedizAktuell, 3, 3).Trim
        TextBox10.Text = MedizZusa(MedizAktuell, 4, 1).Trim
        TextBox11.Text = MedizZusa(MedizAktuell, 4, 2).Trim
        TextBox12.Text = MedizZusa(MedizAktuell, 4, 3).Trim
        TextBox13.Text = MedizZusa(MedizAktuell, 5, 1).Trim
        TextBox14.Text = MedizZusa(MedizAktuell, 5, 2).Trim
        TextBox15.Text = MedizZusa(MedizAktuell, 5, 3).Trim
        TextBox16.Text = MedizZusa(MedizAktuell, 6, 1).Trim
        TextBox17.Text = MedizZusa(MedizAktuell, 6, 2).Trim
        TextBox18.Text = MedizZusa(MedizAktuell, 6, 3).Trim
        TextBox19.Text = MedizZusa(MedizAktuell, 7, 1).Trim
        TextBox20.Text = MedizZusa(MedizAktuell, 7, 2).Trim
        TextBox21.Text = MedizZusa(MedizAktuell, 7, 3).Trim
        TextBox22.Text = MedizZusa(MedizAktuell, 8, 1).Trim
        TextBox23.Text = MedizZusa(MedizAktuell, 8, 2).Trim
        TextBox24.Text = MedizZusa(MedizAktuell, 8, 3).Trim
        TextBox25.Text = MedizZusa(MedizAktuell, 9, 1).Trim
        TextBox26.Text = MedizZusa(MedizAktuell, 9, 2).Trim
        TextBox27.Text = MedizZusa(MedizAktuell, 9, 3).Trim
        TextBox28.Text = MedizZusa(MedizAktuell, 10, 1).Trim
        TextBox29.Text = MedizZusa(MedizAktuell, 10, 2).Trim
        TextBox30.Text = MedizZusa(MedizAktuell, 10, 3).Trim
        TextBox31.Text = MedizZusa(MedizAktuell, 11, 1).Trim
        TextBox32.Text = MedizZusa(MedizAktuell, 11, 2).Trim
        TextBox33.Text = MedizZusa(MedizAktuell, 11, 3).Trim
        TextBox34.Text = MedizZusa(MedizAktuell, 12, 1).Trim
        TextBox35.Text = MedizZusa(MedizAktuell, 12, 2).Trim
        TextBox36.Text = MedizZusa(MedizAktuell, 12, 3).Trim
        TextBox37.Text = MedizZusa(MedizAktuell, 13, 1).Trim
        TextBox38.Text = MedizZusa(MedizAktuell, 13, 2).Trim
        TextBox39.Text = MedizZusa(MedizAktuell, 13, 3).Trim
        TextBox40.Text = MedizZusa(MedizAktuell, 14, 1).Trim
        TextBox41.Text = MedizZusa(MedizAktuell, 14, 2).Trim
        TextBox42.Text = MedizZusa(MedizAktuell, 14, 3).Trim
        TextBox43.Text = MedizZusa(MedizAktuell, 15, 1).Trim
        TextBox44.Text = MedizZusa(MedizAktuell, 15, 2).Trim
        TextBox45.Text = MedizZusa(MedizAktuell, 15, 3).Trim
        TextBox46.Text = MedizZusa(MedizAktuell, 16, 1).Trim
        TextBox47.Text = MedizZusa(MedizAktuell, 16, 2).Trim
        TextBox48.Text = MedizZusa(MedizAktuell, 16, 3).Trim
        TextBox49.Text = MedizZusa(MedizAktuell, 17, 1).Trim
        TextBox50.Text = MedizZusa(MedizAktuell, 17, 2).Trim
        TextBox51.Text = MedizZusa(MedizAktuell, 17, 3).Trim
        TextBox52.Text = MedizZusa(MedizAktuell, 18, 1).Trim
        TextBox53.Text = MedizZusa(MedizAktuell, 18, 2).Trim
        TextBox54.Text = MedizZusa(MedizAktuell, 18, 3).Trim
        TextBox55.Text = MedizZusa(MedizAktuell, 19, 1).Trim
        TextBox56.Text = MedizZusa(MedizAktuell, 19, 2).Trim
        TextBox57.Text = MedizZusa(MedizAktuell, 19, 3).Trim
        TextBox58.Text = MedizZusa(MedizAktuell, 20, 1).Trim
        TextBox59.Text = MedizZusa(MedizAktuell, 20, 2).Trim
        TextBox60.Text = MedizZusa(MedizAktuell, 20, 3).Trim

    End Sub

    ''' <summary>
    ''' Accept path. The grid is saved first, so Liste162_Füllen, called afterwards, works from the
    ''' new MedizZusa values and the recounted MedizZusaANz.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Werte_von_Felder()
        ' The Closed handler performs this same restore again when Me.Close runs, so MedizinDB
        ' ends up normal and on top either way.
        TopMost = False
        MedizinDB.WindowState = FormWindowState.Normal
        MedizinDB.TopMost = True
        ' Runs while this form is still open and after MedizinDB is restored; moving it before
        ' Werte_von_Felder would make it see the old values.
        Liste162_Füllen()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Cancel path. Werte_von_Felder is not called, so edits in the grid are discarded and
    ''' MedizZusa and MedizZusaANz keep their previous values.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        TopMost = False
        MedizinDB.WindowState = FormWindowState.Normal
        MedizinDB.TopMost = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Handles every way the form can close, including the title-bar close button, which bypasses
    ''' both button handlers; this is what keeps MedizinDB from staying minimized behind a closed
    ''' editor.
    ''' </summary>
    Private Sub Form18_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        TopMost = False
        MedizinDB.WindowState = FormWindowState.Normal
        MedizinDB.TopMost = True
    End Sub

    ''' <summary>
    ''' Pressing any mouse button in this row-1, column-2 box starts a copy drag of its whole text
    ''' at once. DoDragDrop does not return until the drop completes or is cancelled.
    ''' </summary>
    Private Sub TextBox2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox2.MouseDown
        ' The current text is handed over when the button goes down, and because the effect is
        ' Copy the source box keeps its own text after a drop elsewhere.
        TextBox2.DoDragDrop(TextBox2.Text, DragDropEffects.Copy)
    End Sub

    ''' <summary>
    ''' Accepts only data offered as text; anything else shows the no-drop cursor and the DragDrop
    ''' handler below is not reached.
    ''' </summary>
    Private Sub TextBox2_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBox2.DragEnter
        If e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Replaces the whole box text with the dropped string rather than inserting it; dropping a
    ''' box's own text onto itself leaves it unchanged.
    ''' </summary>
    Private Sub TextBox2_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBox2.DragDrop
        TextBox2.Text = e.Data.GetData(DataFormats.Text).ToString
    End Sub

    ''' <summary>
    ''' Same copy-drag source as TextBox2, here for row 2, column 2.
    ''' </summary>
    Private Sub TextBox5_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox5.MouseDown
        TextBox5.DoDragDrop(TextBox5.Text, DragDropEffects.Copy)
    End Sub

    Private Sub TextBox5_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBox5.DragEnter
        If e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Dropped text replaces row 2, column 2, so a row emptied before may count again in
    ''' MedizZusaANz once the grid is saved.
    ''' </summary>
    Private Sub TextBox5_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBox5.DragDrop
        TextBox5.Text = e.Data.GetData(DataFormats.Text).ToString
    End Sub

    ''' <summary>
    ''' Drag source for row 3, column 2, the column that decides the row count.
    ''' </summary>
    Private Sub TextBox8_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox8.MouseDown
        TextBox8.DoDragDrop(TextBox8.Text, DragDropEffects.Copy)
    End Sub

    Private Sub TextBox8_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBox8.DragEnter
        If e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Drop target for row 3, column 2; the drop only changes the box, not MedizZusa, until Button1
    ''' saves.
    ''' </summary>
    Private Sub TextBox8_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBox8.DragDrop
        TextBox8.Text = e.Data.GetData(DataFormats.Text).ToString
    End Sub

    ''' <summary>
    ''' Drag source for row 4, column 2.
    ''' </summary>
    Private Sub TextBox11_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox11.MouseDown
        TextBox11.DoDragDrop(TextBox11.Text, DragDropEffects.Copy)
    End Sub

    Private Sub TextBox11_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBox11.DragEnter
        If e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub TextBox11_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBox11.DragDrop
        TextBox11.Text = e.Data.GetData(DataFormats.Text).ToString
    End Sub

    ''' <summary>
    ''' Drag source for row 5, column 2.
    ''' </summary>
    Private Sub TextBox14_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox14.MouseDown
        TextBox14.DoDragDrop(TextBox14.Text, DragDropEffects.Copy)
    End Sub

    Private Sub TextBox14_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBox14.DragEnter
        If e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub TextBox14_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBox14.DragDrop
        TextBox14.Text = e.Data.GetData(DataFormats.Text).ToString
    End Sub

    ''' <summary>
    ''' Drag source for row 6, column 2.
    ''' </summary>
    Private Sub TextBox17_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox17.MouseDown
        TextBox17.DoDragDrop(TextBox17.Text, DragDropEffects.Copy)
    End Sub

    Private Sub TextBox17_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBox17.DragEnter
        If e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub TextBox17_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBox17.DragDrop
        TextBox17.Text = e.Data.GetData(DataFormats.Text).ToString
    End Sub

    ''' <summary>
    ''' Drag source for row 7, column 2.
    ''' </summary>
    Private Sub TextBox20_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox20.MouseDown
        TextBox20.DoDragDrop(TextBox20.Text, DragDropEffects.Copy)
    End Sub

    Private Sub TextBox20_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBox20.DragEnter
        If e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub TextBox20_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBox20.DragDrop
        TextBox20.Text = e.Data.GetData(DataFormats.Text).ToString
    End Sub

    ''' <summary>
    ''' Drag source for row 8, column 2.
    ''' </summary>
    Private Sub TextBox23_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox23.MouseDown
        TextBox23.DoDragDrop(TextBox23.Text, DragDropEffects.Copy)
    End Sub

    Private Sub TextBox23_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBox23.DragEnter
        If e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub TextBox23_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBox23.DragDrop
        TextBox23.Text = e.Data.GetData(DataFormats.Text).ToString
    End Sub

    ''' <summary>
    ''' Drag source for row 9, column 2.
    ''' </summary>
    Private Sub TextBox26_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox26.MouseDown
        TextBox26.DoDragDrop(TextBox26.Text, DragDropEffects.Copy)
    End Sub

    Private Sub TextBox26_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBox26.DragEnter
        If e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub TextBox26_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBox26.DragDrop
        TextBox26.Text = e.Data.GetData(DataFormats.Text).ToString
    End Sub

    ''' <summary>
    ''' Drag source for row 10, column 2.
    ''' </summary>
    Private Sub TextBox29_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox29.MouseDown
        TextBox29.DoDragDrop(TextBox29.Text, DragDropEffects.Copy)
    End Sub

    Private Sub TextBox29_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBox29.DragEnter
        If e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub TextBox29_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBox29.DragDrop
        TextBox29.Text = e.Data.GetData(DataFormats.Text).ToString
    End Sub

    ''' <summary>
    ''' Drag source for row 11, column 2.
    ''' </summary>
    Private Sub TextBox32_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox32.MouseDown
        TextBox32.DoDragDrop(TextBox32.Text, DragDropEffects.Copy)
    End Sub

    Private Sub TextBox32_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBox32.DragEnter
        If e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub TextBox32_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBox32.DragDrop
        TextBox32.Text = e.Data.GetData(DataFormats.Text).ToString
    End Sub

    ''' <summary>
    ''' Drag source for row 12, column 2.
    ''' </summary>
    Private Sub TextBox35_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox35.MouseDown
        TextBox35.DoDragDrop(TextBox35.Text, DragDropEffects.Copy)
    End Sub

    Private Sub TextBox35_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBox35.DragEnter
        If e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub TextBox35_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBox35.DragDrop
        TextBox35.Text = e.Data.GetData(DataFormats.Text).ToString
    End Sub

    ''' <summary>
    ''' Drag source for row 13, column 2.
    ''' </summary>
    Private Sub TextBox38_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox38.MouseDown
        TextBox38.DoDragDrop(TextBox38.Text, DragDropEffects.Copy)
    End Sub

    Private Sub TextBox38_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBox38.DragEnter
        If e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub TextBox38_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBox38.DragDrop
        TextBox38.Text = e.Data.GetData(DataFormats.Text).ToString
    End Sub

    ''' <summary>
    ''' Drag source for row 14, column 2.
    ''' </summary>
    Private Sub TextBox41_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox41.MouseDown
        TextBox41.DoDragDrop(TextBox41.Text, DragDropEffects.Copy)
    End Sub

    Private Sub TextBox41_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBox41.DragEnter
        If e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub TextBox41_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBox41.DragDrop
        TextBox41.Text = e.Data.GetData(DataFormats.Text).ToString
    End Sub

    ''' <summary>
    ''' Drag source for row 15, column 2.
    ''' </summary>
    Private Sub TextBox44_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox44.MouseDown
        TextBox44.DoDragDrop(TextBox44.Text, DragDropEffects.Copy)
    End Sub

    Private Sub TextBox44_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBox44.DragEnter
        If e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub TextBox44_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBox44.DragDrop
        TextBox44.Text = e.Data.GetData(DataFormats.Text).ToString
    End Sub

    ''' <summary>
    ''' Drag source for row 16, column 2.
    ''' </summary>
    Private Sub TextBox47_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox47.MouseDown
        TextBox47.DoDragDrop(TextBox47.Text, DragDropEffects.Copy)
    End Sub

    Private Sub TextBox47_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBox47.DragEnter
        If e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub TextBox47_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBox47.DragDrop
        TextBox47.Text = e.Data.GetData(DataFormats.Text).ToString
    End Sub

    ''' <summary>
    ''' Drag source for row 17, column 2.
    ''' </summary>
    Private Sub TextBox50_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox50.MouseDown
        TextBox50.DoDragDrop(TextBox50.Text, DragDropEffects.Copy)
    End Sub

    Private Sub TextBox50_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBox50.DragEnter
        If e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub TextBox50_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBox50.DragDrop
        TextBox50.Text = e.Data.GetData(DataFormats.Text).ToString
    End Sub

    ''' <summary>
    ''' Drag source for row 18, column 2.
    ''' </summary>
    Private Sub TextBox53_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox53.MouseDown
        TextBox53.DoDragDrop(TextBox53.Text, DragDropEffects.Copy)
    End Sub

    Private Sub TextBox53_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBox53.DragEnter
        If e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub TextBox53_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBox53.DragDrop
        TextBox53.Text = e.Data.GetData(DataFormats.Text).ToString
    End Sub

    ''' <summary>
    ''' Drag source for row 19, column 2.
    ''' </summary>
    Private Sub TextBox56_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox56.MouseDown
        TextBox56.DoDragDrop(TextBox56.Text, DragDropEffects.Copy)
    End Sub

    Private Sub TextBox56_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBox56.DragEnter
        If e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub TextBox56_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBox56.DragDrop
        TextBox56.Text = e.Data.GetData(DataFormats.Text).ToString
    End Sub

    ''' <summary>
    ''' Drag source for row 20, the last column-2 cell; TextBox58 and TextBox60 in the same row have
    ''' no drag handlers.
    ''' </summary>
    Private Sub TextBox59_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox59.MouseDown
        TextBox59.DoDragDrop(TextBox59.Text, DragDropEffects.Copy)
    End Sub

    ''' <summary>
    ''' Same text-only check as the other middle-column boxes, for row 20.
    ''' </summary>
    Private Sub TextBox59_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBox59.DragEnter
        If e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Drop target for row 20, column 2; as with every grid cell, the value is only stored and
    ''' counted when Button1 is clicked.
    ''' </summary>
    Private Sub TextBox59_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBox59.DragDrop
        TextBox59.Text = e.Data.GetData(DataFormats.Text).ToString
    End Sub

End Class
