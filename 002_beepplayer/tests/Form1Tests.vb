Imports System.IO
Imports System.Threading
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' xUnit makes a new instance of this class for each test, so each test shows the default Form1 and
''' Dispose sets it to Nothing, which disposes it; the next read of My.Forms.Form1 then makes a
''' fresh form.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly form As beepplayer.Form1 = beepplayer.My.MyProject.Forms.Form1
    ''' <summary>
    ''' GetTempFileName creates an empty file; each test writes its tones into it.
    ''' </summary>
    Private ReadOnly bep As String = Path.GetTempFileName()

    Public Sub New()
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        beepplayer.My.MyProject.Forms.Form1 = Nothing
        File.Delete(bep)
    End Sub

    Private Sub Open(tones As String)
        File.WriteAllText(bep, tones)
        ' The queued name is typed into the file dialog that Button2 opens and accepted, so the
        ' form loads this file.
        Dim answers As New DialogAnswers(bep)
        form.Button2.PerformClick()
    End Sub

    ''' <summary>
    ''' The playing thread is private to the form, so it is read and set by reflection: to wait for
    ''' its end, and in the STOP test to swap in a thread of the test's own.
    ''' </summary>
    Private Shared ReadOnly BeepThread As Reflection.FieldInfo = GetType(beepplayer.Form1).GetField("BeepThread", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)

    Private ReadOnly Property Playing As Thread
        Get
            Return BeepThread.GetValue(form)
        End Get
    End Property

    ''' <summary>Waits, taking the window's messages, until the playing thread has ended and returns how long that took.</summary>
    Private Function WaitForEnd(started As Stopwatch) As Long
        ' DoEvents keeps the form's messages flowing while waiting, since the test asserts that
        ' the button text changes on this thread. SpinUntil gives up after 5000 ms, and the assert
        ' then fails.
        Assert.True(SpinWait.SpinUntil(Function()
                                           Application.DoEvents()
                                           Return Not Playing.IsAlive
                                       End Function, 5000))
        Return started.ElapsedMilliseconds
    End Function

    <Fact>
    Public Sub OpenShowsTheChosenFileAndEnablesPlayAndStopButACancelChangesNothing()
        ' Each tone is three semicolon-ended numbers, frequency, length and pause, in the layout
        ' the editor's BEP export writes.
        Open("440;500;100;")

        Assert.Equal(bep, form.Label1.Text)
        Assert.True(form.Button3.Enabled)
        Assert.True(form.Button1.Enabled)

        Dim answers As New DialogAnswers(DialogAnswers.Cancel)
        form.Button2.PerformClick()
        Assert.Equal(bep, form.Label1.Text)
    End Sub

    <Fact>
    Public Sub PlayBeepsEachToneAndWaitsItsPause()
        Open("440;500;100;262;250;200;")
        Dim changedOn As New List(Of Thread)
        ' Both text changes, to PAUSE and back to PLAY, must land on the test's own thread, so the
        ' playing thread hands its change to the form's thread rather than making it itself.
        AddHandler form.Button3.TextChanged, Sub() changedOn.Add(Thread.CurrentThread)
        Dim watch = Stopwatch.StartNew()
        form.Button3.PerformClick()

        Assert.Equal("PAUSE", form.Button3.Text)
        ' The lower bound is the two pauses alone, 100 + 200 = 300 ms.
        Assert.InRange(WaitForEnd(watch), 300, 3000)
        Assert.Equal("PLAY", form.Button3.Text)
        Assert.Equal({Thread.CurrentThread, Thread.CurrentThread}, changedOn)
    End Sub

    <Fact>
    Public Sub AnEmptyFileOrALineBreakAfterTheLastToneEndsPlayback()
        Open("")
        ' playsub is called directly on the test thread; with an empty file and with a trailing
        ' line break it must return without throwing.
        form.playsub()
        File.WriteAllText(bep, "440;10;10;" & vbCrLf)
        form.playsub()
    End Sub

    ''' <summary>
    ''' Each tone takes 10 + 400 = 410 ms, so a full run is about 1640 ms.
    ''' </summary>
    Private Const FourTones As String = "440;10;400;494;10;400;523;10;400;587;10;400;"

    <Fact>
    Public Sub PauseHoldsPlaybackAndPlayGoesOnFromTheNextTone()
        Open(FourTones)
        form.Button3.PerformClick()
        ' At 600 ms the first tone (0–410 ms) is over, and PAUSE lands during the second.
        Thread.Sleep(600)
        form.Button3.PerformClick()
        Assert.Equal("PLAY", form.Button3.Text)
        Thread.Sleep(1500)
        Assert.True(Playing.IsAlive)

        Dim watch = Stopwatch.StartNew()
        form.Button3.PerformClick()
        Assert.Equal("PAUSE", form.Button3.Text)
        ' Going on from the next tone leaves fewer than four tones, so the upper bound of 1400 ms
        ' stays below a full run of 1640 ms.
        Assert.InRange(WaitForEnd(watch), 400, 1400)
        Assert.Equal("PLAY", form.Button3.Text)
    End Sub

    <Fact>
    Public Sub StopWhilePausedEndsPlaybackAndPlayStartsFromTheFirstTone()
        Open(FourTones)
        form.Button3.PerformClick()
        Thread.Sleep(600)
        form.Button3.PerformClick()
        ' The thread is kept before STOP so that its end can be joined whatever STOP leaves in the
        ' field.
        Dim paused = Playing
        form.Button1.PerformClick()
        Assert.True(paused.Join(5000))
        Assert.Equal("PLAY", form.Button3.Text)

        Dim watch = Stopwatch.StartNew()
        form.Button3.PerformClick()
        ' The lower bound of 1600 ms is nearly a full four-tone run, which shows playback starts
        ' again from the first tone.
        Assert.InRange(WaitForEnd(watch), 1600, 4000)
    End Sub

    ''' <summary>
    ''' Where the program ends on an exception that escapes a thread, the test host goes on, so the
    ''' test plays on threads of its own that run playsub as PLAY's does and keep what escapes; an
    ''' abort ends a thread quietly in both. STOP races the playing thread, so it is pressed often.
    ''' </summary>
    <Fact>
    Public Sub StopWhilePlayingKeepsTheProgramAndPlayStartsFromTheFirstTone()
        ' The 5000 ms pause keeps each thread busy, so STOP always finds it still playing.
        Open("440;10;5000;")
        Dim escaped As New List(Of Exception)
        For stops = 1 To 40
            Dim own As New Thread(Sub()
                                      Try
                                          form.playsub()
                                      Catch ex As ThreadAbortException
                                      Catch ex As Exception
                                          escaped.Add(ex)
                                      End Try
                                  End Sub)
            ' The form's field is set to this thread so that STOP acts on it.
            BeepThread.SetValue(form, own)
            own.Start()
            ' Waiting 1 to 40 ms moves the STOP click to a different point in playsub each round.
            Thread.Sleep(stops)
            form.Button1.PerformClick()
            Assert.True(own.Join(5000))
        Next
        Assert.Empty(escaped)
        Assert.Equal("PLAY", form.Button3.Text)

        File.WriteAllText(bep, FourTones)
        Dim watch = Stopwatch.StartNew()
        form.Button3.PerformClick()
        Assert.Equal("PAUSE", form.Button3.Text)
        Assert.InRange(WaitForEnd(watch), 1600, 4000)
    End Sub
End Class
