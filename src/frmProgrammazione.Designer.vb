<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProgrammazione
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProgrammazione))
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tintroiti = New System.Windows.Forms.TextBox()
        Me.tesiti = New System.Windows.Forms.TextBox()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbAnno = New System.Windows.Forms.ComboBox()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.tabDati = New System.Windows.Forms.TabControl()
        Me.tabIntroiti = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.dgvIntroiti = New DataGridViewEnterToTab()
        Me.tabEsiti = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.dgvEsiti = New DataGridViewEnterToTab()
        Me.btnNewYear = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnProgrammed = New System.Windows.Forms.Button()
        Me.btnRiConProg = New System.Windows.Forms.Button()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.tabDati.SuspendLayout()
        Me.tabIntroiti.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.dgvIntroiti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabEsiti.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        CType(Me.dgvEsiti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tintroiti
        '
        Me.tintroiti.BackColor = System.Drawing.SystemColors.Control
        Me.tintroiti.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.tintroiti, "tintroiti")
        Me.tintroiti.Name = "tintroiti"
        '
        'tesiti
        '
        Me.tesiti.BackColor = System.Drawing.Color.White
        Me.tesiti.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.tesiti, "tesiti")
        Me.tesiti.Name = "tesiti"
        '
        'btnClose
        '
        resources.ApplyResources(Me.btnClose, "btnClose")
        Me.btnClose.Image = My.Resources.door_out
        Me.btnClose.Name = "btnClose"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel1
        '
        resources.ApplyResources(Me.FlowLayoutPanel1, "FlowLayoutPanel1")
        Me.FlowLayoutPanel1.Controls.Add(Me.btnClose)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label1)
        Me.FlowLayoutPanel1.Controls.Add(Me.cmbAnno)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnAdd)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnDelete)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnNewYear)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnPrint)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnProgrammed)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnRiConProg)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'cmbAnno
        '
        Me.cmbAnno.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbAnno, "cmbAnno")
        Me.cmbAnno.FormattingEnabled = True
        Me.cmbAnno.Name = "cmbAnno"
        '
        'btnAdd
        '
        resources.ApplyResources(Me.btnAdd, "btnAdd")
        Me.btnAdd.Image = My.Resources.add
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        resources.ApplyResources(Me.btnPrint, "btnPrint")
        Me.btnPrint.Image = My.Resources.printer
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.FlowLayoutPanel1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.tabDati, 0, 1)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'tabDati
        '
        Me.tabDati.Controls.Add(Me.tabIntroiti)
        Me.tabDati.Controls.Add(Me.tabEsiti)
        resources.ApplyResources(Me.tabDati, "tabDati")
        Me.tabDati.Name = "tabDati"
        Me.tabDati.SelectedIndex = 0
        '
        'tabIntroiti
        '
        Me.tabIntroiti.Controls.Add(Me.TableLayoutPanel3)
        resources.ApplyResources(Me.tabIntroiti, "tabIntroiti")
        Me.tabIntroiti.Name = "tabIntroiti"
        Me.tabIntroiti.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel3
        '
        resources.ApplyResources(Me.TableLayoutPanel3, "TableLayoutPanel3")
        Me.TableLayoutPanel3.Controls.Add(Me.dgvIntroiti, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.tintroiti, 0, 1)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        '
        'dgvIntroiti
        '
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvIntroiti.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle13
        Me.dgvIntroiti.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.Padding = New System.Windows.Forms.Padding(3)
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvIntroiti.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        resources.ApplyResources(Me.dgvIntroiti, "dgvIntroiti")
        Me.dgvIntroiti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvIntroiti.Name = "dgvIntroiti"
        Me.dgvIntroiti.RowTemplate.Height = 38
        '
        'tabEsiti
        '
        Me.tabEsiti.Controls.Add(Me.TableLayoutPanel4)
        resources.ApplyResources(Me.tabEsiti, "tabEsiti")
        Me.tabEsiti.Name = "tabEsiti"
        Me.tabEsiti.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel4
        '
        resources.ApplyResources(Me.TableLayoutPanel4, "TableLayoutPanel4")
        Me.TableLayoutPanel4.Controls.Add(Me.tesiti, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.dgvEsiti, 0, 0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        '
        'dgvEsiti
        '
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvEsiti.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle15
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.Padding = New System.Windows.Forms.Padding(3)
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvEsiti.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        resources.ApplyResources(Me.dgvEsiti, "dgvEsiti")
        Me.dgvEsiti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvEsiti.Name = "dgvEsiti"
        Me.dgvEsiti.RowTemplate.Height = 38
        '
        'btnNewYear
        '
        resources.ApplyResources(Me.btnNewYear, "btnNewYear")
        Me.btnNewYear.Image = My.Resources.pencil_add
        Me.btnNewYear.Name = "btnNewYear"
        Me.btnNewYear.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        resources.ApplyResources(Me.btnDelete, "btnDelete")
        Me.btnDelete.Image = My.Resources.cancel
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnProgrammed
        '
        resources.ApplyResources(Me.btnProgrammed, "btnProgrammed")
        Me.btnProgrammed.Image = My.Resources.application_form_magnify
        Me.btnProgrammed.Name = "btnProgrammed"
        Me.btnProgrammed.UseVisualStyleBackColor = True
        '
        'btnRiConProg
        '
        resources.ApplyResources(Me.btnRiConProg, "btnRiConProg")
        Me.btnRiConProg.Image = My.Resources.application_form_edit
        Me.btnRiConProg.Name = "btnRiConProg"
        Me.btnRiConProg.UseVisualStyleBackColor = True
        '
        'frmProgrammazione
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ControlBox = False
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmProgrammazione"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.tabDati.ResumeLayout(False)
        Me.tabIntroiti.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        CType(Me.dgvIntroiti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabEsiti.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        CType(Me.dgvEsiti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents tintroiti As System.Windows.Forms.TextBox
    Friend WithEvents tesiti As System.Windows.Forms.TextBox
    Friend WithEvents dgvIntroiti As DataGridViewEnterToTab
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents cmbAnno As System.Windows.Forms.ComboBox
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents tabDati As System.Windows.Forms.TabControl
    Friend WithEvents tabIntroiti As System.Windows.Forms.TabPage
    Friend WithEvents tabEsiti As System.Windows.Forms.TabPage
    Friend WithEvents dgvEsiti As DataGridViewEnterToTab
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnNewYear As System.Windows.Forms.Button
    Friend WithEvents btnProgrammed As System.Windows.Forms.Button
    Friend WithEvents btnRiConProg As System.Windows.Forms.Button
End Class
