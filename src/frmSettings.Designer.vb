<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSettings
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblFileDatiInfo = New System.Windows.Forms.Label
        Me.lblFileDatiName = New System.Windows.Forms.Label
        Me.cmdLoadFileDati = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.cmdLoadFileDati)
        Me.GroupBox1.Controls.Add(Me.lblFileDatiName)
        Me.GroupBox1.Controls.Add(Me.lblFileDatiInfo)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 78)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(895, 76)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "File dati"
        '
        'lblFileDatiInfo
        '
        Me.lblFileDatiInfo.AutoSize = True
        Me.lblFileDatiInfo.Location = New System.Drawing.Point(7, 21)
        Me.lblFileDatiInfo.Name = "lblFileDatiInfo"
        Me.lblFileDatiInfo.Size = New System.Drawing.Size(165, 18)
        Me.lblFileDatiInfo.TabIndex = 0
        Me.lblFileDatiInfo.Text = "Nessun file dati caricato"
        '
        'lblFileDatiName
        '
        Me.lblFileDatiName.AutoSize = True
        Me.lblFileDatiName.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFileDatiName.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblFileDatiName.Location = New System.Drawing.Point(10, 43)
        Me.lblFileDatiName.Name = "lblFileDatiName"
        Me.lblFileDatiName.Size = New System.Drawing.Size(57, 18)
        Me.lblFileDatiName.TabIndex = 1
        Me.lblFileDatiName.Text = "Label1"
        '
        'cmdLoadFileDati
        '
        Me.cmdLoadFileDati.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.cmdLoadFileDati.Location = New System.Drawing.Point(609, 22)
        Me.cmdLoadFileDati.Name = "cmdLoadFileDati"
        Me.cmdLoadFileDati.Size = New System.Drawing.Size(273, 37)
        Me.cmdLoadFileDati.TabIndex = 1
        Me.cmdLoadFileDati.Text = "Caricare altro file Dati"
        Me.cmdLoadFileDati.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(296, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 18)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Strumenti"
        '
        'frmSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(924, 969)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSettings"
        Me.Text = "frmHome"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdLoadFileDati As System.Windows.Forms.Button
    Friend WithEvents lblFileDatiName As System.Windows.Forms.Label
    Friend WithEvents lblFileDatiInfo As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
