' Makes Enter act like Tab in a grid, so the current cell moves forward as Tab would, from both
' key-handling paths.
Imports System.Windows.Forms
Public Class DataGridViewEnterToTab
    Inherits DataGridView


    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
        ' Exact match, so Shift+Enter or Ctrl+Enter falls through to the base grid.
        If keyData = Keys.Enter Then
            ProcessTabKey(Keys.Tab)
            Return True
        Else
            Return MyBase.ProcessDialogKey(keyData)
        End If
    End Function

    Protected Overrides Function ProcessDataGridViewKey(ByVal e As KeyEventArgs) As Boolean
        ' KeyCode ignores modifiers, so Shift+Enter is redirected here too.
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then
            ProcessTabKey(Keys.Tab)
            Return True
        Else
            Return MyBase.ProcessDataGridViewKey(e)
        End If
    End Function


End Class
