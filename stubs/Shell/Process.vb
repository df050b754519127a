' Stands in for the shell's opening of a folder, Process.Start(folder), which Mono cannot do here:
' its shell execute looks up xdg-open but never starts it, and fails with "Cannot find the
' specified file". Start hands the folder to xdg-open (Debian's xdg-utils), the desktop's own way of
' opening one. Only the member the program calls.
Namespace Global.System.Diagnostics

    Public Class Process
        Public Shared Sub Start(fileName As String)
            Shell("xdg-open """ & fileName & """")
        End Sub
    End Class

End Namespace
