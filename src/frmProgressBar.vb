''' <summary>
''' Dialog form whose two button handlers record OK or Cancel as its DialogResult and then close it,
''' so the code that opened it can read the choice.
''' </summary>
Public Class frmProgressBar


    Private Sub OK_Button_Click(sender As Object, e As EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
