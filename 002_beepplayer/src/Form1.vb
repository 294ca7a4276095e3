Public Class Form1
    Dim BeepThread As System.Threading.Thread
    ''' <summary>
    ''' True when no paused thread exists, so PLAY starts a new thread instead of resuming one.
    ''' </summary>
    Dim n As Boolean = True
    Dim rdy As Boolean

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If Button3.Text = "PLAY" Then
            If n Then
                BeepThread = New System.Threading.Thread(AddressOf playsub)
                ' A background thread does not keep the process alive after the form closes.
                BeepThread.IsBackground = True
                BeepThread.Start()
            ElseIf n = False Then
                If rdy Then
                Else
                    BeepThread.Resume()
                End If
            End If
            Button3.Text = "PAUSE"
        ElseIf Button3.Text = "PAUSE" Then
            n = False
            BeepThread.Suspend()
            Button3.Text = "PLAY"
        End If
    End Sub

    Public Sub playsub()
        rdy = False
        Dim hz, sec, bpm As Integer
        Dim inhalt As String
        inhalt = My.Computer.FileSystem.ReadAllText(openbep.FileName)
        ' Each note is three semicolon-terminated integers: pitch in Hz, beep length in ms, then
        ' pause in ms. For "440;500;100;" it beeps at 440 Hz for 500 ms, then waits 100 ms. An empty
        ' file, or a line break after the last note, holds no further note.
        Do While inhalt.Trim() <> ""
            Dim str As Integer
            str = InStr(inhalt, ";")
            hz = Mid(inhalt, 1, str - 1)
            ' Keeps the text after the semicolon. With "440;500;", str is 4, so Mid takes 4
            ' characters from position 5, giving "500;".
            inhalt = Mid(inhalt, str + 1, Len(inhalt) - str)
            str = InStr(inhalt, ";")
            sec = Mid(inhalt, 1, str - 1)
            inhalt = Mid(inhalt, str + 1, Len(inhalt) - str)
            str = InStr(inhalt, ";")
            bpm = Mid(inhalt, 1, str - 1)
            inhalt = Mid(inhalt, str + 1, Len(inhalt) - str)
            Console.Beep(hz, sec)
            System.Threading.Thread.Sleep(bpm)
        Loop
        rdy = True
        ' Handed to the window's thread, which owns the button: a PAUSE that it takes first still
        ' finds this thread alive.
        Invoke(Sub()
                   Button3.Text = "PLAY"
                   n = True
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
            n = True
            System.Windows.Forms.Control.CheckForIllegalCrossThreadCalls = False
            Button3.Text = "PLAY"
            rdy = True
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BeepThread.Resume()
    End Sub

End Class
