<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStampa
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
    'Può essere modificata mediante Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStampa))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Mese = New System.Windows.Forms.ComboBox()
        Me.Anno = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnBackup = New System.Windows.Forms.Button()
        Me.sceltaBkpAnno = New System.Windows.Forms.RadioButton()
        Me.sceltaBkpMese = New System.Windows.Forms.RadioButton()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.cmdEsitiRaggr = New System.Windows.Forms.Button()
        Me.cmdEsiti = New System.Windows.Forms.Button()
        Me.cmdPrimoSem = New System.Windows.Forms.Button()
        Me.cmdIntroitiRaggr = New System.Windows.Forms.Button()
        Me.cmdRiepilogoGenerale = New System.Windows.Forms.Button()
        Me.cmdSenzaSottovoci = New System.Windows.Forms.Button()
        Me.cmdStatoDiCassa = New System.Windows.Forms.Button()
        Me.cmdIntroiti = New System.Windows.Forms.Button()
        Me.cmdObbligazioni = New System.Windows.Forms.Button()
        Me.cmdConSottovoci = New System.Windows.Forms.Button()
        Me.cmdRiassuntive = New System.Windows.Forms.Button()
        Me.cmdSecondoSem = New System.Windows.Forms.Button()
        Me.cmdAnnuale = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnNotes = New System.Windows.Forms.Button()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbNotes = New System.Windows.Forms.ComboBox()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Mese)
        Me.GroupBox1.Controls.Add(Me.Anno)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'Mese
        '
        resources.ApplyResources(Me.Mese, "Mese")
        Me.Mese.FormattingEnabled = True
        Me.Mese.Name = "Mese"
        '
        'Anno
        '
        resources.ApplyResources(Me.Anno, "Anno")
        Me.Anno.FormattingEnabled = True
        Me.Anno.Name = "Anno"
        '
        'GroupBox2
        '
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Controls.Add(Me.TableLayoutPanel2)
        Me.GroupBox2.Controls.Add(Me.ProgressBar1)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'TableLayoutPanel2
        '
        resources.ApplyResources(Me.TableLayoutPanel2, "TableLayoutPanel2")
        Me.TableLayoutPanel2.Controls.Add(Me.btnBackup, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.sceltaBkpAnno, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.sceltaBkpMese, 0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        '
        'btnBackup
        '
        resources.ApplyResources(Me.btnBackup, "btnBackup")
        Me.btnBackup.Image = My.Resources.Resources.save_as
        Me.btnBackup.Name = "btnBackup"
        Me.TableLayoutPanel2.SetRowSpan(Me.btnBackup, 2)
        Me.btnBackup.UseVisualStyleBackColor = True
        '
        'sceltaBkpAnno
        '
        resources.ApplyResources(Me.sceltaBkpAnno, "sceltaBkpAnno")
        Me.sceltaBkpAnno.Name = "sceltaBkpAnno"
        Me.sceltaBkpAnno.UseVisualStyleBackColor = True
        '
        'sceltaBkpMese
        '
        resources.ApplyResources(Me.sceltaBkpMese, "sceltaBkpMese")
        Me.sceltaBkpMese.Checked = True
        Me.sceltaBkpMese.Name = "sceltaBkpMese"
        Me.sceltaBkpMese.TabStop = True
        Me.sceltaBkpMese.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        resources.ApplyResources(Me.ProgressBar1, "ProgressBar1")
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        '
        'btnClose
        '
        resources.ApplyResources(Me.btnClose, "btnClose")
        Me.btnClose.Image = My.Resources.Resources.door_out
        Me.btnClose.Name = "btnClose"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.cmdEsitiRaggr, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdEsiti, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdPrimoSem, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdIntroitiRaggr, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdRiepilogoGenerale, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdSenzaSottovoci, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdStatoDiCassa, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdIntroiti, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdObbligazioni, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdConSottovoci, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdRiassuntive, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdSecondoSem, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdAnnuale, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Button5, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel3, 2, 4)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'cmdEsitiRaggr
        '
        resources.ApplyResources(Me.cmdEsitiRaggr, "cmdEsitiRaggr")
        Me.cmdEsitiRaggr.Name = "cmdEsitiRaggr"
        Me.cmdEsitiRaggr.UseVisualStyleBackColor = True
        '
        'cmdEsiti
        '
        resources.ApplyResources(Me.cmdEsiti, "cmdEsiti")
        Me.cmdEsiti.Name = "cmdEsiti"
        Me.cmdEsiti.UseVisualStyleBackColor = True
        '
        'cmdPrimoSem
        '
        resources.ApplyResources(Me.cmdPrimoSem, "cmdPrimoSem")
        Me.cmdPrimoSem.Name = "cmdPrimoSem"
        Me.cmdPrimoSem.UseVisualStyleBackColor = True
        '
        'cmdIntroitiRaggr
        '
        resources.ApplyResources(Me.cmdIntroitiRaggr, "cmdIntroitiRaggr")
        Me.cmdIntroitiRaggr.Name = "cmdIntroitiRaggr"
        Me.cmdIntroitiRaggr.UseVisualStyleBackColor = True
        '
        'cmdRiepilogoGenerale
        '
        resources.ApplyResources(Me.cmdRiepilogoGenerale, "cmdRiepilogoGenerale")
        Me.cmdRiepilogoGenerale.Name = "cmdRiepilogoGenerale"
        Me.cmdRiepilogoGenerale.UseVisualStyleBackColor = True
        '
        'cmdSenzaSottovoci
        '
        resources.ApplyResources(Me.cmdSenzaSottovoci, "cmdSenzaSottovoci")
        Me.cmdSenzaSottovoci.Name = "cmdSenzaSottovoci"
        Me.cmdSenzaSottovoci.UseVisualStyleBackColor = True
        '
        'cmdStatoDiCassa
        '
        resources.ApplyResources(Me.cmdStatoDiCassa, "cmdStatoDiCassa")
        Me.cmdStatoDiCassa.Name = "cmdStatoDiCassa"
        Me.cmdStatoDiCassa.UseVisualStyleBackColor = True
        '
        'cmdIntroiti
        '
        resources.ApplyResources(Me.cmdIntroiti, "cmdIntroiti")
        Me.cmdIntroiti.Name = "cmdIntroiti"
        Me.cmdIntroiti.UseVisualStyleBackColor = True
        '
        'cmdObbligazioni
        '
        resources.ApplyResources(Me.cmdObbligazioni, "cmdObbligazioni")
        Me.cmdObbligazioni.Name = "cmdObbligazioni"
        Me.cmdObbligazioni.UseVisualStyleBackColor = True
        '
        'cmdConSottovoci
        '
        resources.ApplyResources(Me.cmdConSottovoci, "cmdConSottovoci")
        Me.cmdConSottovoci.Name = "cmdConSottovoci"
        Me.cmdConSottovoci.UseVisualStyleBackColor = True
        '
        'cmdRiassuntive
        '
        resources.ApplyResources(Me.cmdRiassuntive, "cmdRiassuntive")
        Me.cmdRiassuntive.Name = "cmdRiassuntive"
        Me.cmdRiassuntive.UseVisualStyleBackColor = True
        '
        'cmdSecondoSem
        '
        resources.ApplyResources(Me.cmdSecondoSem, "cmdSecondoSem")
        Me.cmdSecondoSem.Name = "cmdSecondoSem"
        Me.cmdSecondoSem.UseVisualStyleBackColor = True
        '
        'cmdAnnuale
        '
        resources.ApplyResources(Me.cmdAnnuale, "cmdAnnuale")
        Me.cmdAnnuale.Name = "cmdAnnuale"
        Me.cmdAnnuale.UseVisualStyleBackColor = True
        '
        'Button5
        '
        resources.ApplyResources(Me.Button5, "Button5")
        Me.Button5.Name = "Button5"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel3
        '
        resources.ApplyResources(Me.TableLayoutPanel3, "TableLayoutPanel3")
        Me.TableLayoutPanel3.Controls.Add(Me.btnNotes, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.TableLayoutPanel4, 0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        '
        'btnNotes
        '
        resources.ApplyResources(Me.btnNotes, "btnNotes")
        Me.btnNotes.Name = "btnNotes"
        Me.btnNotes.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel4
        '
        resources.ApplyResources(Me.TableLayoutPanel4, "TableLayoutPanel4")
        Me.TableLayoutPanel4.Controls.Add(Me.Label3, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.cmbNotes, 1, 0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'cmbNotes
        '
        resources.ApplyResources(Me.cmbNotes, "cmbNotes")
        Me.cmbNotes.FormattingEnabled = True
        Me.cmbNotes.Name = "cmbNotes"
        '
        'DataGridViewTextBoxColumn1
        '
        resources.ApplyResources(Me.DataGridViewTextBoxColumn1, "DataGridViewTextBoxColumn1")
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        resources.ApplyResources(Me.DataGridViewTextBoxColumn2, "DataGridViewTextBoxColumn2")
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'frmStampa
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ControlBox = False
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.Name = "frmStampa"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Mese As System.Windows.Forms.ComboBox
    Friend WithEvents Anno As System.Windows.Forms.ComboBox
    Friend WithEvents btnBackup As System.Windows.Forms.Button
    Friend WithEvents sceltaBkpAnno As System.Windows.Forms.RadioButton
    Friend WithEvents sceltaBkpMese As System.Windows.Forms.RadioButton
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmdEsitiRaggr As System.Windows.Forms.Button
    Friend WithEvents cmdEsiti As System.Windows.Forms.Button
    Friend WithEvents cmdPrimoSem As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents cmdIntroitiRaggr As System.Windows.Forms.Button
    Friend WithEvents cmdRiepilogoGenerale As System.Windows.Forms.Button
    Friend WithEvents cmdSenzaSottovoci As System.Windows.Forms.Button
    Friend WithEvents cmdStatoDiCassa As System.Windows.Forms.Button
    Friend WithEvents cmdIntroiti As System.Windows.Forms.Button
    Friend WithEvents cmdObbligazioni As System.Windows.Forms.Button
    Friend WithEvents cmdConSottovoci As System.Windows.Forms.Button
    Friend WithEvents cmdRiassuntive As System.Windows.Forms.Button
    Friend WithEvents cmdSecondoSem As System.Windows.Forms.Button
    Friend WithEvents cmdAnnuale As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnNotes As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbNotes As System.Windows.Forms.ComboBox
End Class
