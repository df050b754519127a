<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCassa
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ttotale = New System.Windows.Forms.TextBox()
        Me.txtAnno = New System.Windows.Forms.TextBox()
        Me.txtMese = New System.Windows.Forms.TextBox()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnSalva = New System.Windows.Forms.Button()
        Me.btnNuovaCassa = New System.Windows.Forms.Button()
        Me.btnChiudiCassa = New System.Windows.Forms.Button()
        Me.btnSaldoManuale = New System.Windows.Forms.Button()
        Me.bnvDati = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.dgvDati = New EasyCensus2.DataGridViewEnterToTab()
        CType(Me.bnvDati, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bnvDati.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.dgvDati, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ttotale
        '
        Me.ttotale.BackColor = System.Drawing.SystemColors.Control
        Me.ttotale.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ttotale.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ttotale.ReadOnly = True
        Me.ttotale.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ttotale.Name = "ttotale"
        '
        'txtAnno
        '
        Me.txtAnno.BackColor = System.Drawing.Color.White
        Me.txtAnno.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAnno.ReadOnly = True
        Me.txtAnno.Size = New System.Drawing.Size(60, 20)
        Me.txtAnno.Name = "txtAnno"
        '
        'txtMese
        '
        Me.txtMese.BackColor = System.Drawing.Color.White
        Me.txtMese.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMese.ReadOnly = True
        Me.txtMese.Size = New System.Drawing.Size(100, 20)
        Me.txtMese.Name = "txtMese"
        '
        'btnClose
        '
        Me.btnClose.AutoSize = True
        Me.btnClose.Image = My.Resources.Resources.door_out
        Me.btnClose.Name = "btnClose"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnSalva
        '
        Me.btnSalva.AutoSize = True
        Me.btnSalva.Image = My.Resources.Resources.save_as
        Me.btnSalva.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSalva.Name = "btnSalva"
        Me.btnSalva.Text = "Salva"
        Me.btnSalva.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSalva.UseVisualStyleBackColor = True
        '
        'btnNuovaCassa
        '
        Me.btnNuovaCassa.AutoSize = True
        Me.btnNuovaCassa.Image = My.Resources.Resources.add
        Me.btnNuovaCassa.Name = "btnNuovaCassa"
        Me.btnNuovaCassa.Text = "Nuovo mese"
        Me.btnNuovaCassa.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnNuovaCassa.UseVisualStyleBackColor = True
        '
        'btnChiudiCassa
        '
        Me.btnChiudiCassa.AutoSize = True
        Me.btnChiudiCassa.Image = My.Resources.Resources.lock
        Me.btnChiudiCassa.Name = "btnChiudiCassa"
        Me.btnChiudiCassa.Text = "Chiudi mese"
        Me.btnChiudiCassa.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnChiudiCassa.UseVisualStyleBackColor = True
        '
        'btnSaldoManuale
        '
        Me.btnSaldoManuale.AutoSize = True
        Me.btnSaldoManuale.Image = My.Resources.Resources.lock_edit
        Me.btnSaldoManuale.Name = "btnSaldoManuale"
        Me.btnSaldoManuale.Text = "Saldi"
        Me.btnSaldoManuale.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSaldoManuale.UseVisualStyleBackColor = True
        '
        'bnvDati
        '
        Me.bnvDati.AddNewItem = Nothing
        Me.bnvDati.BackColor = System.Drawing.Color.Transparent
        Me.bnvDati.CountItem = Me.BindingNavigatorCountItem
        Me.bnvDati.CountItemFormat = "di {0}"
        Me.bnvDati.DeleteItem = Nothing
        Me.bnvDati.Dock = System.Windows.Forms.DockStyle.None
        Me.bnvDati.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.bnvDati.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem})
        Me.bnvDati.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.bnvDati.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.bnvDati.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.bnvDati.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.bnvDati.Name = "bnvDati"
        Me.bnvDati.PositionItem = Me.BindingNavigatorPositionItem
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = My.Resources.Resources.resultset_first
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = My.Resources.Resources.resultset_previous
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(40, 23)
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = My.Resources.Resources.resultset_next
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = My.Resources.Resources.resultset_last
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.btnClose)
        Me.FlowLayoutPanel1.Controls.Add(Me.bnvDati)
        Me.FlowLayoutPanel1.Controls.Add(Me.txtMese)
        Me.FlowLayoutPanel1.Controls.Add(Me.txtAnno)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnSalva)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnNuovaCassa)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnChiudiCassa)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnSaldoManuale)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.FlowLayoutPanel1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.dgvDati, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.ttotale, 0, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        '
        'dgvDati
        '
        Me.dgvDati.AllowUserToAddRows = False
        Me.dgvDati.AllowUserToDeleteRows = False
        Me.dgvDati.AutoGenerateColumns = False
        Me.dgvDati.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvDati.Name = "dgvDati"
        Me.dgvDati.RowHeadersVisible = False
        '
        'frmCassa
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.ControlBox = False
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCassa"
        Me.Text = "Stato di Cassa"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.bnvDati, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bnvDati.ResumeLayout(False)
        Me.bnvDati.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.dgvDati, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtAnno As System.Windows.Forms.TextBox
    Friend WithEvents txtMese As System.Windows.Forms.TextBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnSalva As System.Windows.Forms.Button
    Friend WithEvents btnNuovaCassa As System.Windows.Forms.Button
    Friend WithEvents btnChiudiCassa As System.Windows.Forms.Button
    Friend WithEvents btnSaldoManuale As System.Windows.Forms.Button
    Friend WithEvents bnvDati As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents ttotale As System.Windows.Forms.TextBox
    Friend WithEvents dgvDati As EasyCensus2.DataGridViewEnterToTab
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
End Class
