' Dialog that sets up two year lists and a radio choice when loaded, then closes with OK or Cancel
' so the caller can read DialogResult and the selections.
Imports System.Windows.Forms

Public Class dlgRiassuntive


    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlgRiassuntive_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim inizio As Integer
        Dim fine As Integer
        Dim i As Integer

        inizio = Year(Now) - 10
        fine = Year(Now)
        ' With current year Y, each list gets ten years, newest first: cmbA gets Y down to Y-9 and
        ' cmbDa gets Y-1 down to Y-10. Index 0 therefore preselects Y-1 to Y.
        For i = fine - 1 To inizio Step -1
            cmbA.Items.Add(i + 1)
            cmbDa.Items.Add(i)
        Next

        cmbA.SelectedIndex = 0
        cmbDa.SelectedIndex = 0
        rdoIntroiti.Checked = True
    End Sub
End Class
