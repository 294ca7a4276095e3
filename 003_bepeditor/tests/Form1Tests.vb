Imports System.IO
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test gets a fresh default Form1 and its own temporary folder; Dispose sets the form to
''' Nothing, which disposes it, and deletes the folder with its contents.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly form As bepeditor.Form1
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    ''' <summary>As in the program, My.Application is made before its main form.</summary>
    Public Sub New()
        Assert.NotNull(bepeditor.My.MyProject.Application)
        form = bepeditor.My.MyProject.Forms.Form1
        Directory.CreateDirectory(folder)
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        bepeditor.My.MyProject.Forms.Form1 = Nothing
        Directory.Delete(folder, True)
    End Sub

    ''' <summary>
    ''' Sets frequency, length and pause, then clicks hinzu. Each entry becomes one line with two
    ''' spaces between its fields.
    ''' </summary>
    Private Sub Add(herzzahl As Integer, dauer As Integer, pause As Integer)
        form.h.Value = herzzahl
        form.d.Value = dauer
        form.p.Value = pause
        form.hinzu.PerformClick()
    End Sub

    Private Function Entries() As String()
        Return form.ListBox1.Items.Cast(Of String)().ToArray()
    End Function

    <Fact>
    Public Sub AddAppendsTheCurrentTone()
        Add(440, 250, 125)
        Add(262, 500, 50)

        Assert.Equal({"Herzzahl: 440  Dauer: 250  Pause: 125", "Herzzahl: 262  Dauer: 500  Pause: 50"}, Entries())
    End Sub

    <Fact>
    Public Sub NoteAndLengthListsSetTheToneAndATypedLengthMovesTheLengthList()
        ' The note names map to frequencies: a' is 440 Hz, d'' is 587 Hz and c''' is 1047 Hz.
        form.ComboBox1.SelectedItem = "a'"
        Assert.Equal(440, form.h.Value)
        form.ComboBox1.SelectedItem = "d''"
        Assert.Equal(587, form.h.Value)
        form.ComboBox1.SelectedItem = "c'''"
        Assert.Equal(1047, form.h.Value)
        form.ComboBox1.SelectedIndex = 18
        Assert.Equal(1047, form.h.Value)

        ' The length lists take their values from the note-length fields, as the Sechzehntel pick
        ' below shows through sechzehntel.Value.
        form.ComboBox2.SelectedItem = "Viertel"
        Assert.Equal(250, form.d.Value)
        form.ComboBox3.SelectedItem = "Sechzehntel"
        Assert.Equal(form.sechzehntel.Value, form.p.Value)

        ' Typing a length that matches a note length selects that name in the list.
        form.d.Value = 500
        Assert.Equal("Halbe", form.ComboBox2.SelectedItem)
    End Sub

    <Fact>
    Public Sub SelectingLoadsTheEntryAndAendernReplacesItInItsPlace()
        Add(440, 250, 125)
        Add(494, 500, 250)
        Add(523, 1000, 500)

        ' Selecting an entry loads its three values, turns andern on and turns hinzu off.
        form.ListBox1.SelectedIndex = 1
        Assert.Equal({494D, 500D, 250D}, {form.h.Value, form.d.Value, form.p.Value})
        Assert.True(form.andern.Enabled)
        Assert.False(form.hinzu.Enabled)

        form.h.Value = 587
        form.andern.PerformClick()

        Assert.Equal({"Herzzahl: 440  Dauer: 250  Pause: 125", "Herzzahl: 587  Dauer: 500  Pause: 250", "Herzzahl: 523  Dauer: 1000  Pause: 500"}, Entries())
        ' The replaced entry keeps its place, and it stays selected.
        Assert.Equal(1, form.ListBox1.SelectedIndex)
    End Sub

    <Fact>
    Public Sub LoeschenRemovesTheSelectedEntry_AuswahlAufhebenAndADoubleClickClearTheSelection()
        Add(440, 250, 125)
        Add(494, 500, 250)

        form.ListBox1.SelectedIndex = 0
        form.Button1.PerformClick()
        Assert.Equal({"Herzzahl: 494  Dauer: 500  Pause: 250"}, Entries())

        form.ListBox1.SelectedIndex = 0
        form.Button7.PerformClick()
        Assert.Equal(-1, form.ListBox1.SelectedIndex)
        Assert.False(form.andern.Enabled)
        Assert.True(form.hinzu.Enabled)

        form.ListBox1.SelectedIndex = 0
        ' Controls have no PerformClick for a double click, so the protected OnMouseDoubleClick is
        ' invoked by reflection to raise the event.
        GetType(Control).GetMethod("OnMouseDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form.ListBox1, {New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0)})
        Assert.Equal(-1, form.ListBox1.SelectedIndex)
        Assert.False(form.andern.Enabled)
    End Sub

    <Fact>
    Public Sub SpielenHighlightsEachEntryInTurnAndReportsTheEnd()
        Add(440, 10, 200)
        Add(494, 10, 200)
        Add(523, 10, 200)
        Dim highlighted As New List(Of Integer)
        ' The timer still ticks during Button2's click, so the form takes messages while playing.
        ' Each tick records which entry ListBox2 is highlighting.
        Dim watch As New Timer With {.Interval = 20}
        AddHandler watch.Tick, Sub()
                                   If form.ListBox2.SelectedIndex >= 0 AndAlso Not highlighted.Contains(form.ListBox2.SelectedIndex) Then highlighted.Add(form.ListBox2.SelectedIndex)
                                   ' Once the first entry is playing, hinzu adds a fourth entry
                                   ' and Neu is clicked. The final count of four shows Neu left
                                   ' the list during playback, and the highlights 0, 1, 2 show
                                   ' only the three entries there at the start are played.
                                   If highlighted.Count = 1 AndAlso Entries().Length = 3 Then
                                       form.hinzu.PerformClick()
                                       form.NeuToolStripMenuItem.PerformClick()
                                   End If
                               End Sub
        watch.Start()
        ' PerformClick returns only when playback has ended, which is why the timer can be stopped
        ' right after it.
        form.Button2.PerformClick()
        watch.Stop()

        Assert.Equal({0, 1, 2}, highlighted)
        Assert.Equal(4, Entries().Length)
        Assert.Equal("*Fertig abgespielt*", form.ToolStripStatusLabel2.Text)
        Assert.True(form.ListBox1.Visible)
        Assert.True(form.Button2.Enabled)
    End Sub

    <Fact>
    Public Sub SpielenAbbrechenStopsPlayback()
        For tone = 1 To 10
            Add(440, 10, 200)
        Next
        ' Ten tones of 10 + 200 ms take about 2100 ms. Clicking Button3 after 300 ms, inside
        ' Button2's running click, must end playback well before that, within 1500 ms.
        Dim cancel As New Timer With {.Interval = 300}
        AddHandler cancel.Tick, Sub()
                                    cancel.Stop()
                                    form.Button3.PerformClick()
                                End Sub
        Dim watch = Stopwatch.StartNew()
        cancel.Start()
        form.Button2.PerformClick()

        Assert.InRange(watch.ElapsedMilliseconds, 0, 1500)
        Assert.Equal("*Abspielen abgebrochen*", form.ToolStripStatusLabel2.Text)
        Assert.False(form.Button3.Enabled)
    End Sub

    ''' <summary>Console.Beep refuses a frequency below 37 Hz, so a length of 20 in its place fails.</summary>
    <Fact>
    Public Sub VorschauBeepsTheCurrentTone()
        form.h.Value = 440
        form.d.Value = 20
        form.Button4.PerformClick()
    End Sub

    <Fact>
    Public Sub BpmSetsTheNoteLengthsAndGanzeSetsBpmBack()
        form.bpm.Value = 120
        ' The lengths follow ganze = 60000 / bpm, each next one half of the last: 60000 / 120 =
        ' 500, then 250, 125, 62.5 and 31.25. Setting ganze to 2000 gives 60000 / 2000 = 30 bpm.
        Assert.Equal({500D, 250D, 125D, 62.5D, 31.25D}, {form.ganze.Value, form.halbe.Value, form.virtel.Value, form.achtel.Value, form.sechzehntel.Value})

        form.ganze.Value = 2000
        Assert.Equal(30, form.bpm.Value)
    End Sub

    <Fact>
    Public Sub ProjektSpeichernWritesEachEntry_NeuesProjektClears_OeffnenReadsThemBack()
        Add(440, 250, 125)
        Add(494, 500, 250)
        Dim project = Path.Combine(folder, "lied.bpp")
        ' Saving writes each entry followed by a semicolon. The second save to the same name
        ' brings up an overwrite question, which Accept confirms; the content stays the same.
        Dim answers As New DialogAnswers(project)
        form.SpeichernToolStripMenuItem.PerformClick()
        Assert.Equal("Herzzahl: 440  Dauer: 250  Pause: 125;Herzzahl: 494  Dauer: 500  Pause: 250;", File.ReadAllText(project))
        answers = New DialogAnswers(project, DialogAnswers.Accept)
        form.SpeichernToolStripMenuItem.PerformClick()
        Assert.Equal("Herzzahl: 440  Dauer: 250  Pause: 125;Herzzahl: 494  Dauer: 500  Pause: 250;", File.ReadAllText(project))

        form.ListBox1.SelectedIndex = 0
        ' Neu clears the list even while an entry is selected, and it turns hinzu back on.
        form.NeuToolStripMenuItem.PerformClick()
        Assert.Empty(Entries())
        Assert.True(form.hinzu.Enabled)

        ' Opening twice still gives two entries, so opening replaces the list rather than
        ' appending to it.
        For opened = 1 To 2
            answers = New DialogAnswers(project)
            form.LadenToolStripMenuItem.PerformClick()
            Assert.Equal({"Herzzahl: 440  Dauer: 250  Pause: 125", "Herzzahl: 494  Dauer: 500  Pause: 250"}, Entries())
        Next
    End Sub

    <Fact>
    Public Sub ACancelledSaveWritesNothing()
        Add(440, 250, 125)
        Dim answers As New DialogAnswers(DialogAnswers.Cancel)
        form.SpeichernToolStripMenuItem.PerformClick()
        Assert.False(File.Exists("*.bpp"))

        Dim project = Path.Combine(folder, "lied.bpp")
        answers = New DialogAnswers(project)
        form.SpeichernToolStripMenuItem.PerformClick()
        ' A save cancelled after an earlier one leaves the file as it was.
        answers = New DialogAnswers(DialogAnswers.Cancel)
        form.SpeichernToolStripMenuItem.PerformClick()
        Assert.Equal("Herzzahl: 440  Dauer: 250  Pause: 125;", File.ReadAllText(project))
    End Sub

    <Fact>
    Public Sub ACancelledOpenSaysAbgebrochenAndKeepsTheList()
        Dim project = Path.Combine(folder, "lied.bpp")
        File.WriteAllText(project, "Herzzahl: 440  Dauer: 250  Pause: 125;")
        Dim answers As New DialogAnswers(project)
        form.LadenToolStripMenuItem.PerformClick()

        ' The first Cancel closes the open dialog. The message box that follows has no cancel
        ' button, so the second answer accepts it, and its text is kept in Messages.
        answers = New DialogAnswers(DialogAnswers.Cancel, DialogAnswers.Cancel)
        form.LadenToolStripMenuItem.PerformClick()
        Assert.Equal({"Abgebrochen!"}, answers.Messages)
        Assert.Equal({"Herzzahl: 440  Dauer: 250  Pause: 125"}, Entries())
    End Sub

    <Fact>
    Public Sub BeepDateiTabFillsDateAndAuthor_BepErstellenWritesEachTone()
        Add(440, 250, 125)
        Add(494, 500, 250)
        ' Showing this tab fills in the date and the author; the date must be within the last
        ' minute.
        form.TabControl1.SelectedTab = form.TabPage3
        Assert.InRange(Date.Parse(form.datum.Text), Date.Now.AddMinutes(-1), Date.Now)
        Assert.EndsWith(Environment.UserName, form.autor.Text)

        Dim bep = Path.Combine(folder, "lied.bep")
        Dim answers As New DialogAnswers(bep)
        ' Button6 writes each tone as frequency;length;pause;, brings the progress bar to 100 and
        ' reports the path in the status bar.
        form.Button6.PerformClick()
        Assert.Equal("440;250;125;494;500;250;", File.ReadAllText(bep))
        Assert.Equal(100, form.ProgressBar.Value)
        Assert.Equal("*" & bep & " erfolgreich erstellt*", form.ToolStripStatusLabel2.Text)
        ' Accept confirms the overwrite question for the existing file, and the content written is
        ' the same.
        answers = New DialogAnswers(bep, DialogAnswers.Accept)
        form.Button6.PerformClick()
        Assert.Equal("440;250;125;494;500;250;", File.ReadAllText(bep))
    End Sub

    <Fact>
    Public Sub ProgrammBeendenEndsTheProgram()
        form.BeendenToolStripMenuItem1.PerformClick()
        ' Taking the quit message that Application.Exit posts lets later dialogs in the test host open.
        Application.DoEvents()
        ' Only after DoEvents has taken the quit message is the form disposed.
        Assert.True(form.IsDisposed)
    End Sub
End Class
