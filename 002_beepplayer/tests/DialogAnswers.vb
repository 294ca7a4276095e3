Imports System.Reflection

''' <summary>
''' Answers the modal dialogs that the code under test opens, one answer each, in order: a Windows
''' Forms Timer finds the dialog in Application.OpenForms. A file name is typed into a file dialog
''' and accepted; Cancel cancels it. A message box is accepted, as Accept accepts any dialog, and
''' its text kept in Messages.
''' </summary>
Public Class DialogAnswers
    Public Const Cancel As String = Nothing
    Public Const Accept As String = ""
    Private WithEvents Timer As New Timer With {.Interval = 50}
    Private ReadOnly answers As Queue(Of String)
    Private answered As Form
    Public ReadOnly Messages As New List(Of String)

    ''' <summary>
    ''' Mono's file dialog opens in Desktop when the folder last used is gone, and stops on a
    ''' message when Desktop is missing too.
    ''' </summary>
    Shared Sub New()
        IO.Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory))
    End Sub

    Public Sub New(ParamArray fileNames As String())
        answers = New Queue(Of String)(fileNames)
        Timer.Start()
    End Sub

    Private Sub Answer(sender As Object, e As EventArgs) Handles Timer.Tick
        For Each dialog As Form In Application.OpenForms
            If dialog.Modal AndAlso dialog IsNot answered Then
                answered = dialog
                Dim fileName = answers.Dequeue()
                If answers.Count = 0 Then Timer.Stop()
                Dim text = dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                If text IsNot Nothing Then Messages.Add(text.GetValue(dialog))
                If fileName Is Nothing AndAlso dialog.CancelButton IsNot Nothing Then
                    CType(dialog.CancelButton, Button).PerformClick()
                Else
                    If fileName <> "" Then dialog.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = fileName
                    ' Clicked after this tick, so the timer can answer a dialog that the click opens.
                    dialog.BeginInvoke(New MethodInvoker(AddressOf CType(dialog.AcceptButton, Button).PerformClick))
                End If
                Exit Sub
            End If
        Next
    End Sub
End Class
