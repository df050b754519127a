Public Class frmSettings

    ''' <summary>
    ''' Runs on this form's Load through Handles, whatever the method name.
    ''' </summary>
    Private Sub frmHome_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load


    End Sub

    Private Sub cmdLoadFileDati_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoadFileDati.Click

    End Sub
End Class
