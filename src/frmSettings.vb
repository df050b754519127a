''' <summary>
''' The form's Load event and the cmdLoadFileDati button's Click event are wired to handlers with
''' empty bodies, so neither event changes anything.
''' </summary>
Public Class frmSettings

    Private Sub frmSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load


    End Sub

    Private Sub cmdLoadFileDati_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoadFileDati.Click

    End Sub
End Class
