Public Class Form1

    ''' <summary>
    ''' Index 0 is unused. Entries 1 to 17 pair with note() by index, and enharmonic names such as
    ''' cis and des share one frequency.
    ''' </summary>
    Private noten(17) As Single 'array speichert die noten mit ihrer frequenz
    Private note(17) As String 'array speichert die noten als string
    Private abbrechen As Boolean = False 'globale variabel zum abbrechen des abspielens

    ''' <summary>
    ''' The entry text is the only storage of a tone. Playing, selecting and the .bep export parse
    ''' it back by these labels and double spaces, so the format must stay identical everywhere.
    ''' </summary>
    Private Sub hinzu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hinzu.Click
        'schreibt alle dateien zusammen und fügt sie der liste hinzu
        ListBox1.Items.Add("Herzzahl: " & h.Value & "  Dauer: " & d.Value & "  Pause: " & p.Value)
        ' Playing needs at least one entry.
        Button2.Enabled = True
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        'spielt die ganze melodie in der listbox1 ab
        ToolStripStatusLabel2.Text = "*Projekt wird abgespielt...*"
        Button3.Enabled = True
        Button3.Select()
        Button2.Enabled = False
        ' A new or opened project would empty ListBox2 while it is played.
        NeuToolStripMenuItem.Enabled = False
        LadenToolStripMenuItem.Enabled = False
        Dim dauer As Integer = 0
        Dim herzzahl As Integer = 0
        Dim pause As Integer = 0
        Dim durchlauf As Integer = 0
        ' Playback highlights rows in a copy, because selecting in ListBox1 would fire its handler
        ' and overwrite h, d and p.
        For Each i In ListBox1.Items  'alle noten der listbox2 adden
            ListBox2.Items.Add(i)
        Next
        ListBox2.Visible = True
        ListBox1.Visible = False
        Application.DoEvents()
        ' A copy of the list is played, so an entry added, deleted or changed meanwhile changes only
        ' the project.
        For Each i In ListBox1.Items.Cast(Of Object)().ToArray()
            ListBox2.SelectedIndex = durchlauf
            ' Items have the form "Herzzahl: 440  Dauer: 250  Pause: 125". The frequency starts at
            ' character 11 and ends before "  Dauer:" at 14, so its length is 3. The duration
            ' starts 7 past "Dauer:", and the pause follows the last colon and a space.
            herzzahl = Mid(i.ToString, 11, InStr(i.ToString, "  Dauer:") - 11)  'herzzahl daten auslesen
            dauer = Mid(i.ToString, InStr(i.ToString, "Dauer:") + 7, InStr(i.ToString, "  Pause:") - (InStr(i.ToString, "Dauer:") + 7))  'dauer daten auslesen
            pause = Mid(i.ToString, InStrRev(i.ToString, ":") + 2)  'pause daten auslesen
            ' DoEvents lets the cancel button set abbrechen between steps. Once it is set, the
            ' remaining items are walked through without sound or pause.
            If abbrechen <> True Then
                ' h is bounded to 37 to 32767, the frequency range Console.Beep accepts.
                Console.Beep(herzzahl, dauer)  'ton abspielen
                Application.DoEvents()
            Else
                ToolStripStatusLabel2.Text = "*Abspielen abgebrochen*"
            End If
            If abbrechen <> True Then
                Threading.Thread.Sleep(pause)  'pause-intervall
                Application.DoEvents()
            Else
                ToolStripStatusLabel2.Text = "*Abspielen abgebrochen*"
            End If
            durchlauf += 1
        Next
        ' Reset here so the next playback starts without a cancel. After this, the status text
        ' below is the only sign of a cancel.
        abbrechen = False
        Button2.Enabled = True
        NeuToolStripMenuItem.Enabled = True
        LadenToolStripMenuItem.Enabled = True
        Button2.Select()
        Button3.Enabled = False
        ListBox1.Visible = True
        ListBox2.Visible = False
        ListBox2.Items.Clear()
        ' Pressing cancel during the last pause leaves "wird abgebrochen...", so both texts count
        ' as cancelled.
        If ToolStripStatusLabel2.Text = "*Abspielen abgebrochen*" Or ToolStripStatusLabel2.Text = "*Abspielen wird abgebrochen...*" Then
            ToolStripStatusLabel2.Text = "*Abspielen abgebrochen*"
        Else
            ToolStripStatusLabel2.Text = "*Fertig abgespielt*"
        End If
    End Sub

    Private Sub ListBox1_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBox1.MouseDoubleClick
        'doppelclick listbox
        ListBox1.ClearSelected()
        andern.Enabled = False
        hinzu.Enabled = True
    End Sub

    Private Sub ListBox1_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedValueChanged
        'listbox selected index changed
        If ListBox1.SelectedItem <> "" Then
            h.Value = Mid(ListBox1.SelectedItem, 11, InStr(ListBox1.SelectedItem, "  Dauer:") - 11)  'herzzahl daten auslesen
            d.Value = Mid(ListBox1.SelectedItem, InStr(ListBox1.SelectedItem, "Dauer:") + 7, InStr(ListBox1.SelectedItem, "  Pause:") - (InStr(ListBox1.SelectedItem, "Dauer:") + 7))  'dauer daten auslesen
            p.Value = Mid(ListBox1.SelectedItem, InStrRev(ListBox1.SelectedItem, ":") + 2)  'pause daten auslesen
            andern.Enabled = True
            hinzu.Enabled = False
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'löschen
        ListBox1.Items.Remove(ListBox1.SelectedItem)
        ListBox1.ClearSelected()
        andern.Enabled = False
        hinzu.Enabled = True
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        'projekt wird als bep-datei gespeichert
        Dim prozentzahl As Single = 100 / (ListBox1.Items.Count)
        Dim fortschritt As Single = prozentzahl
        If savebep.ShowDialog() <> DialogResult.OK Then
            Exit Sub
        End If
        ToolStripStatusLabel2.Text = "*" & savebep.FileName & " wird erstellt...*"
        My.Computer.FileSystem.WriteAllText(savebep.FileName, "", False)
        For Each i In ListBox1.Items
            ' The file starts empty, then append mode writes each tone as "frequency;duration;pause;"
            ' one after another, with no line breaks.
            My.Computer.FileSystem.WriteAllText(savebep.FileName, Mid(i.ToString, 11, InStr(i.ToString, "  Dauer:") - 11) & ";" & Mid(i.ToString, InStr(i.ToString, "Dauer:") + 7, InStr(i.ToString, "  Pause:") - (InStr(i.ToString, "Dauer:") + 7)) & ";" & Mid(i.ToString, InStrRev(i.ToString, ":") + 2) & ";", True)
            ProgressBar.Value = fortschritt
            fortschritt += prozentzahl
            Application.DoEvents()
        Next
        ToolStripStatusLabel2.Text = "*" & savebep.FileName & " erfolgreich erstellt*"
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        'abwählen
        ListBox1.ClearSelected()
        andern.Enabled = False
        hinzu.Enabled = True
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'start
        ToolStripStatusLabel2.Text = "*Editor wird gestartet...*"
        autor.Text = My.User.Name
        ' Index 0 is a separator and sets no pitch. Index 1 of the other two combos is "Ganze", so
        ' d and p start at one whole note.
        ComboBox1.SelectedIndex = 0 'tonhöhen
        ComboBox2.SelectedIndex = 1 'tonlänge
        ComboBox3.SelectedIndex = 1 'pausenlänge

        'noten mit dazugehörenden frequenzen
        noten(1) = 261.63
        noten(2) = 277.18
        noten(3) = 277.18
        noten(4) = 293.67
        noten(5) = 311.13
        noten(6) = 311.13
        noten(7) = 329.63
        noten(8) = 349.23
        noten(9) = 369.99
        noten(10) = 369.99
        noten(11) = 392
        noten(12) = 415.3
        noten(13) = 415.3
        noten(14) = 440
        noten(15) = 466.16
        noten(16) = 466.16
        noten(17) = 493.88

        'noten in string form
        note(1) = "c"
        note(2) = "cis"
        note(3) = "des"
        note(4) = "d"
        note(5) = "dis"
        note(6) = "es"
        note(7) = "e"
        note(8) = "f"
        note(9) = "fis"
        note(10) = "ges"
        note(11) = "g"
        note(12) = "gis"
        note(13) = "as"
        note(14) = "a"
        note(15) = "ais"
        note(16) = "b"
        note(17) = "h"
        ToolStripStatusLabel2.Text = "*Editorstart erfolgreich*"
    End Sub

    Private Sub andern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles andern.Click
        'ändern der selektierten note
        Dim durchlauf As Integer = 0
        ListBox1.Items.Insert(ListBox1.SelectedIndex + 1, "Herzzahl: " & h.Value & "  Dauer: " & d.Value & "  Pause: " & p.Value)
        durchlauf = ListBox1.SelectedIndex
        ListBox1.Items.RemoveAt(durchlauf)
        ' Inserted below the selection, the new entry leaves SelectedIndex on the old one, on Windows
        ' and under Mono alike. Selecting the new entry, now in that row, fires the ListBox1 handler,
        ' which reloads h, d and p from it.
        ListBox1.SelectedIndex = durchlauf
    End Sub

    ''' <summary>
    ''' Appending an apostrophe lets separator rows parse. The octave is the count of apostrophes
    ''' without the added one, so "a''" becomes "a'''", octave 2, and 440 * 2 = 880.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        'comboxbox1_selectedindexchanged
        Dim strNote As String = ComboBox1.SelectedItem & "'"
        Dim ausgabeNote As String = Mid(strNote, 1, InStr(strNote, "'") - 1)
        Dim ausgabeOktave As String = Len(Mid(strNote, InStr(strNote, "'"), Len(strNote) - InStr(strNote, "'")))
        Dim durchlauf As Integer = 0
        ' note(0) is unset, so the counter runs one ahead of the index and durchlauf - 1 addresses
        ' the matching frequency.
        For Each i In note
            durchlauf += 1
            If i = ausgabeNote Then
                If ausgabeOktave = "1" Then
                    ' 1. oktave
                    h.Value = CInt(noten(durchlauf - 1))
                ElseIf ausgabeOktave = "2" Then
                    ' 2. oktave
                    h.Value = CInt(noten(durchlauf - 1) * 2)
                ElseIf ausgabeOktave = "3" Then
                    ' 3. oktave
                    h.Value = CInt(noten(durchlauf - 1) * 2 * 2)
                End If
            End If
        Next
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        'abspielen abbrechen
        abbrechen = True
        ToolStripStatusLabel2.Text = "*Abspielen wird abgebrochen...*"
    End Sub

    Private Sub TabPage3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage3.Enter
        'beim betreten von tab-page 3 wird das aktuelle datum eingesetzt
        datum.Text = Date.Now
    End Sub


    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        'vorschau ausgewählte note
        Console.Beep(h.Value, d.Value)
    End Sub

    Private Sub erstelltimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles erstelltimer.Tick
        'hauptsächlich für status-updates und bep-erstell button
        If titel.Text <> "" And autor.Text <> "" And datum.Text <> "" And beschreibung.Text <> "" Then
            Button6.Enabled = True
        Else
            Button6.Enabled = False
        End If
    End Sub

    Private Sub bpm_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bpm.ValueChanged
        'werte für noten-länge ebrechnen
        Dim smin As Single = bpm.Value / 60
        ganze.Value = 1000 / smin
        halbe.Value = 500 / smin
        virtel.Value = 250 / smin
        achtel.Value = 125 / smin
        sechzehntel.Value = 62.5 / smin
    End Sub

    Private Sub ganze_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ganze.ValueChanged
        ' This inverts the bpm handler, and the two update each other until the values stop
        ' changing. Typing 700 gives 86 bpm, which sets ganze to about 697.67.
        bpm.Value = CInt((1000 / ganze.Value) * 60)
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        'tonlänge
        If ComboBox2.SelectedIndex = 1 Then
            d.Value = ganze.Value
        ElseIf ComboBox2.SelectedIndex = 2 Then
            d.Value = halbe.Value
        ElseIf ComboBox2.SelectedIndex = 3 Then
            d.Value = virtel.Value
        ElseIf ComboBox2.SelectedIndex = 4 Then
            d.Value = achtel.Value
        ElseIf ComboBox2.SelectedIndex = 5 Then
            d.Value = sechzehntel.Value
        End If
    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        'pause
        If ComboBox3.SelectedIndex = 1 Then
            p.Value = ganze.Value
        ElseIf ComboBox3.SelectedIndex = 2 Then
            p.Value = halbe.Value
        ElseIf ComboBox3.SelectedIndex = 3 Then
            p.Value = virtel.Value
        ElseIf ComboBox3.SelectedIndex = 4 Then
            p.Value = achtel.Value
        ElseIf ComboBox3.SelectedIndex = 5 Then
            p.Value = sechzehntel.Value
        End If
    End Sub

    ''' <summary>
    ''' Keeps the length combo in step with d. If d matches no note length, the combo keeps its
    ''' previous choice.
    ''' </summary>
    Private Sub d_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles d.ValueChanged
        If d.Value = ganze.Value Then
            ComboBox2.SelectedIndex = 1
        ElseIf d.Value = halbe.Value Then
            ComboBox2.SelectedIndex = 2
        ElseIf d.Value = virtel.Value Then
            ComboBox2.SelectedIndex = 3
        ElseIf d.Value = achtel.Value Then
            ComboBox2.SelectedIndex = 4
        ElseIf d.Value = sechzehntel.Value Then
            ComboBox2.SelectedIndex = 5
        End If
    End Sub

    Private Sub SpeichernToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeichernToolStripMenuItem.Click
        Try
            If savebpp.ShowDialog() <> DialogResult.OK Then Exit Sub
            My.Computer.FileSystem.WriteAllText(savebpp.FileName, "", False)
            For Each i In ListBox1.Items
                ' Each entry text is followed by a semicolon. Loading splits on it, which works
                ' because the entry format holds no semicolons.
                My.Computer.FileSystem.WriteAllText(savebpp.FileName, i.ToString & ";", True)
            Next
        Catch
            MsgBox("Fehler beim Speichern, Projekt nicht erfolgreich gespeichert!")
        End Try
    End Sub

    Private Sub BeendenToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BeendenToolStripMenuItem1.Click
        'beenden-item
        Application.Exit()
    End Sub

    Private Sub NeuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NeuToolStripMenuItem.Click
        'neu
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()
        ' No entry is left to change.
        andern.Enabled = False
        hinzu.Enabled = True
    End Sub


    Private Sub LadenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LadenToolStripMenuItem.Click
        Dim text As String = ""
        ' A cancelled dialog lands in the catch, as a file that cannot be read does.
        Try
            If openbpp.ShowDialog() <> DialogResult.OK Then Throw New OperationCanceledException()
            text = My.Computer.FileSystem.ReadAllText(openbpp.FileName)
        Catch
            MsgBox("Abgebrochen!")
            Exit Sub
        End Try
        ' The opened project takes the place of the one in the editor.
        NeuToolStripMenuItem_Click(sender, e)
REPEAT:
        ' The saved file ends with a semicolon, so text becomes empty after the last entry and the
        ' loop stops. Text with no semicolon, as an empty project, holds no further entry.
        Dim position As Integer = InStr(text, ";")  'ermittlung Position des nächsten "semi-colons"
        If position = 0 Then Exit Sub
        ListBox1.Items.Add(Mid(text, 1, position - 1))
        text = Mid(text, position + 1, Len(text) - position)
        If text <> "" Then
            GoTo REPEAT
        End If
    End Sub

End Class
