<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNuovaCassa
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNuovaCassa))
        Me.cmbMese = New System.Windows.Forms.ComboBox
        Me.cmbAnno = New System.Windows.Forms.ComboBox
        Me.lblMese = New System.Windows.Forms.Label
        Me.lblAnno = New System.Windows.Forms.Label
        Me.btnCreare = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'cmbMese
        '
        resources.ApplyResources(Me.cmbMese, "cmbMese")
        Me.cmbMese.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cmbMese.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbMese.FormattingEnabled = True
        Me.cmbMese.Name = "cmbMese"
        '
        'cmbAnno
        '
        resources.ApplyResources(Me.cmbAnno, "cmbAnno")
        Me.cmbAnno.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cmbAnno.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbAnno.FormattingEnabled = True
        Me.cmbAnno.Name = "cmbAnno"
        '
        'lblMese
        '
        resources.ApplyResources(Me.lblMese, "lblMese")
        Me.lblMese.Name = "lblMese"
        '
        'lblAnno
        '
        resources.ApplyResources(Me.lblAnno, "lblAnno")
        Me.lblAnno.Name = "lblAnno"
        '
        'btnCreare
        '
        resources.ApplyResources(Me.btnCreare, "btnCreare")
        Me.btnCreare.Name = "btnCreare"
        Me.btnCreare.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        resources.ApplyResources(Me.btnCancel, "btnCancel")
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'frmNuovaCassa
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnCreare)
        Me.Controls.Add(Me.lblAnno)
        Me.Controls.Add(Me.lblMese)
        Me.Controls.Add(Me.cmbAnno)
        Me.Controls.Add(Me.cmbMese)
        Me.Name = "frmNuovaCassa"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbMese As System.Windows.Forms.ComboBox
    Friend WithEvents cmbAnno As System.Windows.Forms.ComboBox
    Friend WithEvents lblMese As System.Windows.Forms.Label
    Friend WithEvents lblAnno As System.Windows.Forms.Label
    Friend WithEvents btnCreare As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
