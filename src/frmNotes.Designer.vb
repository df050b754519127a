<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNotes
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.dgvNotes = New System.Windows.Forms.DataGridView()
        Me.bnvNotes = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton()
        Me.btnClose = New System.Windows.Forms.Button()
        CType(Me.dgvNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bnvNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bnvNotes.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvNotes
        '
        Me.dgvNotes.AllowUserToAddRows = False
        Me.dgvNotes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvNotes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvNotes.Location = New System.Drawing.Point(12, 34)
        Me.dgvNotes.MultiSelect = False
        Me.dgvNotes.Name = "dgvNotes"
        Me.dgvNotes.Size = New System.Drawing.Size(576, 300)
        Me.dgvNotes.TabIndex = 0
        '
        'bnvNotes
        '
        Me.bnvNotes.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.bnvNotes.CountItem = Nothing
        Me.bnvNotes.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.bnvNotes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem})
        Me.bnvNotes.Location = New System.Drawing.Point(0, 0)
        Me.bnvNotes.MoveFirstItem = Nothing
        Me.bnvNotes.MoveLastItem = Nothing
        Me.bnvNotes.MoveNextItem = Nothing
        Me.bnvNotes.MovePreviousItem = Nothing
        Me.bnvNotes.Name = "bnvNotes"
        Me.bnvNotes.PositionItem = Nothing
        Me.bnvNotes.Size = New System.Drawing.Size(600, 25)
        Me.bnvNotes.TabIndex = 1
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.Image = Global.EasyCensus2.My.Resources.Resources.add
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.Text = "Aggiungi"
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.Image = Global.EasyCensus2.My.Resources.Resources.cancel
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.Text = "Elimina"
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Image = Global.EasyCensus2.My.Resources.Resources.door_out
        Me.btnClose.Location = New System.Drawing.Point(536, 340)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(52, 49)
        Me.btnClose.TabIndex = 2
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'frmNotes
        '
        Me.ClientSize = New System.Drawing.Size(600, 400)
        Me.Controls.Add(Me.dgvNotes)
        Me.Controls.Add(Me.bnvNotes)
        Me.Controls.Add(Me.btnClose)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNotes"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Note"
        CType(Me.dgvNotes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bnvNotes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bnvNotes.ResumeLayout(False)
        Me.bnvNotes.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgvNotes As System.Windows.Forms.DataGridView
    Friend WithEvents bnvNotes As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorAddNewItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorDeleteItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
