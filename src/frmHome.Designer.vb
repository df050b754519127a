<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHome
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHome))
        Me.tblLayout = New System.Windows.Forms.TableLayoutPanel()
        Me.lblFileDatiInfo = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblFileDatiName = New System.Windows.Forms.Label()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnStatodiCassa = New System.Windows.Forms.Button()
        Me.btnGestioneStampa = New System.Windows.Forms.Button()
        Me.btnMastroIntroiti = New System.Windows.Forms.Button()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.btnBackup = New System.Windows.Forms.Button()
        Me.btnRicerca = New System.Windows.Forms.Button()
        Me.btnMastroEsiti = New System.Windows.Forms.Button()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.lblUpdateLink = New System.Windows.Forms.LinkLabel()
        Me.lblUpdateInfo = New System.Windows.Forms.Label()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnLang_it = New System.Windows.Forms.Button()
        Me.btnLang_es = New System.Windows.Forms.Button()
        Me.btnLang_pt = New System.Windows.Forms.Button()
        Me.btnLang_en = New System.Windows.Forms.Button()
        Me.btnLang_fr = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblCasa = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnObbligazioni = New System.Windows.Forms.Button()
        Me.btnProgrammazione = New System.Windows.Forms.Button()
        Me.bgwUpgrade = New System.ComponentModel.BackgroundWorker()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.tblLayout.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'tblLayout
        '
        resources.ApplyResources(Me.tblLayout, "tblLayout")
        Me.tblLayout.Controls.Add(Me.lblFileDatiInfo, 0, 1)
        Me.tblLayout.Controls.Add(Me.Panel1, 0, 2)
        Me.tblLayout.Controls.Add(Me.Button1, 1, 1)
        Me.tblLayout.Controls.Add(Me.btnStatodiCassa, 0, 5)
        Me.tblLayout.Controls.Add(Me.btnGestioneStampa, 0, 4)
        Me.tblLayout.Controls.Add(Me.btnMastroIntroiti, 0, 3)
        Me.tblLayout.Controls.Add(Me.TableLayoutPanel6, 1, 2)
        Me.tblLayout.Controls.Add(Me.btnRicerca, 1, 4)
        Me.tblLayout.Controls.Add(Me.btnMastroEsiti, 1, 3)
        Me.tblLayout.Controls.Add(Me.TableLayoutPanel3, 1, 6)
        Me.tblLayout.Controls.Add(Me.TableLayoutPanel4, 1, 5)
        Me.tblLayout.Controls.Add(Me.TableLayoutPanel1, 0, 0)
        Me.tblLayout.Controls.Add(Me.TableLayoutPanel2, 0, 6)
        Me.tblLayout.Name = "tblLayout"
        Me.ToolTip1.SetToolTip(Me.tblLayout, resources.GetString("tblLayout.ToolTip"))
        '
        'lblFileDatiInfo
        '
        resources.ApplyResources(Me.lblFileDatiInfo, "lblFileDatiInfo")
        Me.lblFileDatiInfo.Name = "lblFileDatiInfo"
        Me.ToolTip1.SetToolTip(Me.lblFileDatiInfo, resources.GetString("lblFileDatiInfo.ToolTip"))
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Controls.Add(Me.lblFileDatiName)
        Me.Panel1.Controls.Add(Me.WebBrowser1)
        Me.Panel1.Name = "Panel1"
        Me.ToolTip1.SetToolTip(Me.Panel1, resources.GetString("Panel1.ToolTip"))
        '
        'lblFileDatiName
        '
        resources.ApplyResources(Me.lblFileDatiName, "lblFileDatiName")
        Me.lblFileDatiName.ForeColor = System.Drawing.Color.Green
        Me.lblFileDatiName.Name = "lblFileDatiName"
        Me.ToolTip1.SetToolTip(Me.lblFileDatiName, resources.GetString("lblFileDatiName.ToolTip"))
        '
        'WebBrowser1
        '
        resources.ApplyResources(Me.WebBrowser1, "WebBrowser1")
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.ToolTip1.SetToolTip(Me.WebBrowser1, resources.GetString("WebBrowser1.ToolTip"))
        '
        'Button1
        '
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.ToolTip1.SetToolTip(Me.Button1, resources.GetString("Button1.ToolTip"))
        Me.Button1.UseVisualStyleBackColor = True
        '
        'btnStatodiCassa
        '
        resources.ApplyResources(Me.btnStatodiCassa, "btnStatodiCassa")
        Me.btnStatodiCassa.Name = "btnStatodiCassa"
        Me.ToolTip1.SetToolTip(Me.btnStatodiCassa, resources.GetString("btnStatodiCassa.ToolTip"))
        Me.btnStatodiCassa.UseVisualStyleBackColor = True
        '
        'btnGestioneStampa
        '
        resources.ApplyResources(Me.btnGestioneStampa, "btnGestioneStampa")
        Me.btnGestioneStampa.Name = "btnGestioneStampa"
        Me.ToolTip1.SetToolTip(Me.btnGestioneStampa, resources.GetString("btnGestioneStampa.ToolTip"))
        Me.btnGestioneStampa.UseVisualStyleBackColor = True
        '
        'btnMastroIntroiti
        '
        resources.ApplyResources(Me.btnMastroIntroiti, "btnMastroIntroiti")
        Me.btnMastroIntroiti.Name = "btnMastroIntroiti"
        Me.ToolTip1.SetToolTip(Me.btnMastroIntroiti, resources.GetString("btnMastroIntroiti.ToolTip"))
        Me.btnMastroIntroiti.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel6
        '
        resources.ApplyResources(Me.TableLayoutPanel6, "TableLayoutPanel6")
        Me.TableLayoutPanel6.Controls.Add(Me.Button10, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.btnHelp, 2, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.btnBackup, 1, 0)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.ToolTip1.SetToolTip(Me.TableLayoutPanel6, resources.GetString("TableLayoutPanel6.ToolTip"))
        '
        'Button10
        '
        resources.ApplyResources(Me.Button10, "Button10")
        Me.Button10.Name = "Button10"
        Me.ToolTip1.SetToolTip(Me.Button10, resources.GetString("Button10.ToolTip"))
        Me.Button10.UseVisualStyleBackColor = True
        '
        'btnHelp
        '
        resources.ApplyResources(Me.btnHelp, "btnHelp")
        Me.btnHelp.BackgroundImage = My.Resources.Resources.help
        Me.btnHelp.Name = "btnHelp"
        Me.ToolTip1.SetToolTip(Me.btnHelp, resources.GetString("btnHelp.ToolTip"))
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'btnBackup
        '
        resources.ApplyResources(Me.btnBackup, "btnBackup")
        Me.btnBackup.BackgroundImage = My.Resources.Resources.save_as
        Me.btnBackup.Name = "btnBackup"
        Me.ToolTip1.SetToolTip(Me.btnBackup, resources.GetString("btnBackup.ToolTip"))
        Me.btnBackup.UseVisualStyleBackColor = True
        '
        'btnRicerca
        '
        resources.ApplyResources(Me.btnRicerca, "btnRicerca")
        Me.btnRicerca.Name = "btnRicerca"
        Me.ToolTip1.SetToolTip(Me.btnRicerca, resources.GetString("btnRicerca.ToolTip"))
        Me.btnRicerca.UseVisualStyleBackColor = True
        '
        'btnMastroEsiti
        '
        resources.ApplyResources(Me.btnMastroEsiti, "btnMastroEsiti")
        Me.btnMastroEsiti.Name = "btnMastroEsiti"
        Me.ToolTip1.SetToolTip(Me.btnMastroEsiti, resources.GetString("btnMastroEsiti.ToolTip"))
        Me.btnMastroEsiti.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel3
        '
        resources.ApplyResources(Me.TableLayoutPanel3, "TableLayoutPanel3")
        Me.TableLayoutPanel3.Controls.Add(Me.lblVersion, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.lblUpdateLink, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.lblUpdateInfo, 0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.ToolTip1.SetToolTip(Me.TableLayoutPanel3, resources.GetString("TableLayoutPanel3.ToolTip"))
        '
        'lblVersion
        '
        resources.ApplyResources(Me.lblVersion, "lblVersion")
        Me.lblVersion.Name = "lblVersion"
        Me.ToolTip1.SetToolTip(Me.lblVersion, resources.GetString("lblVersion.ToolTip"))
        '
        'lblUpdateLink
        '
        resources.ApplyResources(Me.lblUpdateLink, "lblUpdateLink")
        Me.lblUpdateLink.Name = "lblUpdateLink"
        Me.lblUpdateLink.TabStop = True
        Me.ToolTip1.SetToolTip(Me.lblUpdateLink, resources.GetString("lblUpdateLink.ToolTip"))
        '
        'lblUpdateInfo
        '
        resources.ApplyResources(Me.lblUpdateInfo, "lblUpdateInfo")
        Me.lblUpdateInfo.Name = "lblUpdateInfo"
        Me.ToolTip1.SetToolTip(Me.lblUpdateInfo, resources.GetString("lblUpdateInfo.ToolTip"))
        '
        'TableLayoutPanel4
        '
        resources.ApplyResources(Me.TableLayoutPanel4, "TableLayoutPanel4")
        Me.TableLayoutPanel4.Controls.Add(Me.TableLayoutPanel5, 0, 0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.ToolTip1.SetToolTip(Me.TableLayoutPanel4, resources.GetString("TableLayoutPanel4.ToolTip"))
        '
        'TableLayoutPanel5
        '
        resources.ApplyResources(Me.TableLayoutPanel5, "TableLayoutPanel5")
        Me.TableLayoutPanel5.Controls.Add(Me.btnLang_it, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.btnLang_es, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.btnLang_pt, 2, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.btnLang_en, 3, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.btnLang_fr, 4, 0)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.ToolTip1.SetToolTip(Me.TableLayoutPanel5, resources.GetString("TableLayoutPanel5.ToolTip"))
        '
        'btnLang_it
        '
        resources.ApplyResources(Me.btnLang_it, "btnLang_it")
        Me.btnLang_it.BackColor = System.Drawing.Color.Tomato
        Me.btnLang_it.Name = "btnLang_it"
        Me.ToolTip1.SetToolTip(Me.btnLang_it, resources.GetString("btnLang_it.ToolTip"))
        Me.btnLang_it.UseVisualStyleBackColor = False
        '
        'btnLang_es
        '
        resources.ApplyResources(Me.btnLang_es, "btnLang_es")
        Me.btnLang_es.BackColor = System.Drawing.Color.Tomato
        Me.btnLang_es.Name = "btnLang_es"
        Me.ToolTip1.SetToolTip(Me.btnLang_es, resources.GetString("btnLang_es.ToolTip"))
        Me.btnLang_es.UseVisualStyleBackColor = False
        '
        'btnLang_pt
        '
        resources.ApplyResources(Me.btnLang_pt, "btnLang_pt")
        Me.btnLang_pt.BackColor = System.Drawing.Color.White
        Me.btnLang_pt.Name = "btnLang_pt"
        Me.ToolTip1.SetToolTip(Me.btnLang_pt, resources.GetString("btnLang_pt.ToolTip"))
        Me.btnLang_pt.UseVisualStyleBackColor = False
        '
        'btnLang_en
        '
        resources.ApplyResources(Me.btnLang_en, "btnLang_en")
        Me.btnLang_en.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.btnLang_en.Name = "btnLang_en"
        Me.ToolTip1.SetToolTip(Me.btnLang_en, resources.GetString("btnLang_en.ToolTip"))
        Me.btnLang_en.UseVisualStyleBackColor = False
        '
        'btnLang_fr
        '
        resources.ApplyResources(Me.btnLang_fr, "btnLang_fr")
        Me.btnLang_fr.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.btnLang_fr.Name = "btnLang_fr"
        Me.ToolTip1.SetToolTip(Me.btnLang_fr, resources.GetString("btnLang_fr.ToolTip"))
        Me.btnLang_fr.UseVisualStyleBackColor = False
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.BackgroundImage = My.Resources.Resources.header_bg1
        Me.tblLayout.SetColumnSpan(Me.TableLayoutPanel1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblCasa, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox1, 0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.ToolTip1.SetToolTip(Me.TableLayoutPanel1, resources.GetString("TableLayoutPanel1.ToolTip"))
        '
        'lblCasa
        '
        resources.ApplyResources(Me.lblCasa, "lblCasa")
        Me.lblCasa.BackColor = System.Drawing.Color.Transparent
        Me.lblCasa.ForeColor = System.Drawing.Color.White
        Me.lblCasa.Name = "lblCasa"
        Me.ToolTip1.SetToolTip(Me.lblCasa, resources.GetString("lblCasa.ToolTip"))
        '
        'PictureBox1
        '
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.header_bg1
        Me.PictureBox1.Image = My.Resources.Resources.logo
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox1, resources.GetString("PictureBox1.ToolTip"))
        '
        'TableLayoutPanel2
        '
        resources.ApplyResources(Me.TableLayoutPanel2, "TableLayoutPanel2")
        Me.TableLayoutPanel2.Controls.Add(Me.btnObbligazioni, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnProgrammazione, 1, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.ToolTip1.SetToolTip(Me.TableLayoutPanel2, resources.GetString("TableLayoutPanel2.ToolTip"))
        '
        'btnObbligazioni
        '
        resources.ApplyResources(Me.btnObbligazioni, "btnObbligazioni")
        Me.btnObbligazioni.Name = "btnObbligazioni"
        Me.ToolTip1.SetToolTip(Me.btnObbligazioni, resources.GetString("btnObbligazioni.ToolTip"))
        Me.btnObbligazioni.UseVisualStyleBackColor = True
        '
        'btnProgrammazione
        '
        resources.ApplyResources(Me.btnProgrammazione, "btnProgrammazione")
        Me.btnProgrammazione.Name = "btnProgrammazione"
        Me.ToolTip1.SetToolTip(Me.btnProgrammazione, resources.GetString("btnProgrammazione.ToolTip"))
        Me.btnProgrammazione.UseVisualStyleBackColor = True
        '
        'bgwUpgrade
        '
        '
        'frmHome
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ControlBox = False
        Me.Controls.Add(Me.tblLayout)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmHome"
        Me.ShowIcon = False
        Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.tblLayout.ResumeLayout(False)
        Me.tblLayout.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tblLayout As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btnMastroEsiti As System.Windows.Forms.Button
    Friend WithEvents btnRicerca As System.Windows.Forms.Button
    Friend WithEvents btnObbligazioni As System.Windows.Forms.Button
    Friend WithEvents btnStatodiCassa As System.Windows.Forms.Button
    Friend WithEvents btnGestioneStampa As System.Windows.Forms.Button
    Friend WithEvents btnMastroIntroiti As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblFileDatiInfo As System.Windows.Forms.Label
    Private WithEvents lblFileDatiName As System.Windows.Forms.Label
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents lblCasa As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblUpdateLink As System.Windows.Forms.LinkLabel
    Friend WithEvents lblUpdateInfo As System.Windows.Forms.Label
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnLang_it As System.Windows.Forms.Button
    Friend WithEvents btnLang_es As System.Windows.Forms.Button
    Friend WithEvents btnLang_pt As System.Windows.Forms.Button
    Friend WithEvents btnLang_en As System.Windows.Forms.Button
    Friend WithEvents btnLang_fr As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents bgwUpgrade As System.ComponentModel.BackgroundWorker
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnProgrammazione As System.Windows.Forms.Button
    Friend WithEvents btnBackup As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
