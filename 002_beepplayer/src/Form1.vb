Public Class Form1
    Dim BeepThread As System.Threading.Thread
    ''' <summary>
    ''' True when no paused thread exists, so PLAY starts a new thread instead of resuming one.
    ''' </summary>
    Dim neuStarten As Boolean = True
    Dim rdy As Boolean

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If Button3.Text = "PLAY" Then
            If neuStarten Then
                BeepThread = New System.Threading.Thread(AddressOf playsub)
                ' A background thread does not keep the process alive after the form closes.
                BeepThread.IsBackground = True
                BeepThread.Start()
            ElseIf neuStarten = False Then
                If rdy Then
                Else
                    BeepThread.Resume()
                End If
            End If
            Button3.Text = "PAUSE"
        ElseIf Button3.Text = "PAUSE" Then
            neuStarten = False
            BeepThread.Suspend()
            Button3.Text = "PLAY"
        End If
    End Sub

    Public Sub playsub()
        rdy = False
        Dim hz, dauer, pause As Integer
        Dim inhalt As String
        inhalt = My.Computer.FileSystem.ReadAllText(openbep.FileName)
        ' Each note is three semicolon-terminated integers: pitch in Hz, beep length in ms, then
        ' pause in ms. For "440;500;100;" it beeps at 440 Hz for 500 ms, then waits 100 ms. An empty
        ' file, or a line break after the last note, holds no further note.
        Do While inhalt.Trim() <> ""
            Dim position As Integer
            position = InStr(inhalt, ";")
            hz = Mid(inhalt, 1, position - 1)
            ' Keeps the text after the semicolon. With "440;500;", position is 4, so Mid takes 4
            ' characters from position 5, giving "500;".
            inhalt = Mid(inhalt, position + 1, Len(inhalt) - position)
            position = InStr(inhalt, ";")
            dauer = Mid(inhalt, 1, position - 1)
            inhalt = Mid(inhalt, position + 1, Len(inhalt) - position)
            position = InStr(inhalt, ";")
            pause = Mid(inhalt, 1, position - 1)
            inhalt = Mid(inhalt, position + 1, Len(inhalt) - position)
            Console.Beep(hz, dauer)
            System.Threading.Thread.Sleep(pause)
        Loop
        rdy = True
        ' Handed to the window's thread, which owns the button: a PAUSE that it takes first still
        ' finds this thread alive.
        Invoke(Sub()
                   Button3.Text = "PLAY"
                   neuStarten = True
               End Sub)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            If openbep.ShowDialog() <> DialogResult.OK Then Exit Sub
            Label1.Text = openbep.FileName
        Catch
            Exit Sub
        End Try
        Button3.Enabled = True
        Button1.Enabled = True
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If rdy = False Then
            Try
                ' Abort does not end a paused, suspended thread.
                If BeepThread.ThreadState And (System.Threading.ThreadState.Suspended Or System.Threading.ThreadState.SuspendRequested) Then BeepThread.Resume()
                BeepThread.Abort()
                BeepThread.Suspend()
            Catch
            End Try
            neuStarten = True
            System.Windows.Forms.Control.CheckForIllegalCrossThreadCalls = False
            Button3.Text = "PLAY"
            rdy = True
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BeepThread.Resume()
    End Sub

End Class
