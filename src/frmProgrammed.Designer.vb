<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProgrammed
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.lblAnnoPreced = New System.Windows.Forms.Label()
        Me.lblAnnoPreced2 = New System.Windows.Forms.Label()
        Me.lblUPA = New System.Windows.Forms.Label()
        Me.lblUCL = New System.Windows.Forms.Label()
        Me.lblTot = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.FlowLayoutPanel1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.lblAnnoPreced)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblAnnoPreced2)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblUPA)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblUCL)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblTot)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(784, 25)
        Me.FlowLayoutPanel1.TabIndex = 0
        '
        'lblAnnoPreced
        '
        Me.lblAnnoPreced.Location = New System.Drawing.Point(3, 3)
        Me.lblAnnoPreced.Margin = New System.Windows.Forms.Padding(3)
        Me.lblAnnoPreced.Name = "lblAnnoPreced"
        Me.lblAnnoPreced.Size = New System.Drawing.Size(110, 19)
        Me.lblAnnoPreced.TabIndex = 0
        Me.lblAnnoPreced.Text = "Anno precedente"
        Me.lblAnnoPreced.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAnnoPreced2
        '
        Me.lblAnnoPreced2.Location = New System.Drawing.Point(119, 3)
        Me.lblAnnoPreced2.Margin = New System.Windows.Forms.Padding(3)
        Me.lblAnnoPreced2.Name = "lblAnnoPreced2"
        Me.lblAnnoPreced2.Size = New System.Drawing.Size(110, 19)
        Me.lblAnnoPreced2.TabIndex = 1
        Me.lblAnnoPreced2.Text = "Anno precedente"
        Me.lblAnnoPreced2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUPA
        '
        Me.lblUPA.Location = New System.Drawing.Point(235, 3)
        Me.lblUPA.Margin = New System.Windows.Forms.Padding(3)
        Me.lblUPA.Name = "lblUPA"
        Me.lblUPA.Size = New System.Drawing.Size(110, 19)
        Me.lblUPA.TabIndex = 2
        Me.lblUPA.Text = "UPA"
        Me.lblUPA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUCL
        '
        Me.lblUCL.Location = New System.Drawing.Point(351, 3)
        Me.lblUCL.Margin = New System.Windows.Forms.Padding(3)
        Me.lblUCL.Name = "lblUCL"
        Me.lblUCL.Size = New System.Drawing.Size(110, 19)
        Me.lblUCL.TabIndex = 3
        Me.lblUCL.Text = "UCL"
        Me.lblUCL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTot
        '
        Me.lblTot.Location = New System.Drawing.Point(467, 3)
        Me.lblTot.Margin = New System.Windows.Forms.Padding(3)
        Me.lblTot.Name = "lblTot"
        Me.lblTot.Size = New System.Drawing.Size(110, 19)
        Me.lblTot.TabIndex = 4
        Me.lblTot.Text = "Totale"
        Me.lblTot.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabControl1
        '
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 25)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(784, 417)
        Me.TabControl1.TabIndex = 1
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DataGridView1.Location = New System.Drawing.Point(0, 442)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Size = New System.Drawing.Size(784, 120)
        Me.DataGridView1.TabIndex = 2
        '
        'frmProgrammed
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Name = "frmProgrammed"
        Me.FlowLayoutPanel1.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents lblAnnoPreced As System.Windows.Forms.Label
    Friend WithEvents lblAnnoPreced2 As System.Windows.Forms.Label
    Friend WithEvents lblUPA As System.Windows.Forms.Label
    Friend WithEvents lblUCL As System.Windows.Forms.Label
    Friend WithEvents lblTot As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView

End Class
