Imports System.Reflection

''' <summary>
''' Answers the modal dialogs that the program's code opens while a test runs: a WinForms Timer
''' (kept ticking by the dialog's own modal loop) finds each open message box, file dialog or
''' folder dialog and answers it with the next of the given answers: a DialogResult for a message
''' box (none left: OK or Yes), a path for a file or folder dialog (none left: Cancel). The text of
''' every message box is kept in Messages. Dispose stops it.
''' </summary>
Public Class Dialogs
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Public ReadOnly Answers As New Queue(Of Object)
    Private WithEvents timer As New Timer With {.Interval = 100}
    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic

    Public Sub New(ParamArray answers() As Object)
        For Each a In answers
            Me.Answers.Enqueue(a)
        Next
        timer.Start()
    End Sub

    Private Function NextAnswer() As Object
        Return If(Answers.Count > 0, Answers.Dequeue(), Nothing)
    End Function

    Private Sub timer_Tick(sender As Object, e As EventArgs) Handles timer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Visible Then Continue For
            Dim t As Type = f.GetType()
            If t.Name = "MessageBoxForm" Then
                Messages.Add(t.GetField("msgbox_text", Flags).GetValue(f))
                Dim buttons As MessageBoxButtons = t.GetField("msgbox_buttons", Flags).GetValue(f)
                Dim a As Object = NextAnswer()
                If a Is Nothing Then a = If(buttons = MessageBoxButtons.YesNo OrElse buttons = MessageBoxButtons.YesNoCancel, DialogResult.Yes, DialogResult.OK)
                f.DialogResult = a
            ElseIf t.Name = "DialogForm" Then
                Dim owner As Object = t.GetField("owner", Flags).GetValue(f)
                Dim path As String = NextAnswer()
                If path Is Nothing Then
                    f.DialogResult = DialogResult.Cancel
                ElseIf TypeOf owner Is FileDialog Then
                    Dim combo As ComboBox = GetType(FileDialog).GetField("fileNameComboBox", Flags).GetValue(owner)
                    combo.Text = path
                    GetType(FileDialog).GetMethod("OnClickOpenSaveButton", Flags).Invoke(owner, {owner, EventArgs.Empty})
                Else
                    GetType(FolderBrowserDialog).GetField("selectedPath", Flags).SetValue(owner, path)
                    f.DialogResult = DialogResult.OK
                End If
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Stop()
        timer.Dispose()
    End Sub

End Class
