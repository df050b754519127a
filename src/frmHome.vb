Imports System.IO

Public Class frmHome
    ''' <summary>
    ''' Holds the text downloaded by bgwUpgrade_DoWork. It stays empty when the download fails, and
    ''' bgwUpgrade_RunWorkerCompleted reads an empty value as no update information.
    ''' </summary>
    Dim newVersion As String = ""
    ''' <summary>
    ''' Set on the worker thread in bgwUpgrade_DoWork and read only in
    ''' bgwUpgrade_RunWorkerCompleted, after the work has finished.
    ''' </summary>
    Dim curVersion As String
    Private Sub btnMastroEsiti_Click(sender As System.Object, e As System.EventArgs)
        openFormEsiti()
    End Sub

    Private Sub btnMastroIntroiti_Click(sender As System.Object, e As System.EventArgs)
        openFormIntroiti()
    End Sub

    Private Sub frmHome_Enter(sender As Object, e As EventArgs) Handles Me.Enter
        Me.WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' Handles three states of the saved data path. If it is empty, the feature buttons are
    ''' disabled. If it is set but the file is gone, the user is warned, the setting is cleared in
    ''' memory and the buttons are disabled. If the file exists, the labels show the path and the
    ''' names returned by Model. In every case the update check starts afterwards.
    ''' </summary>
    Private Sub frmHome_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim fileDati As String = My.Settings.fileDati
        If (fileDati = "") Then
            disableButtons()
        Else
            If (Not File.Exists(fileDati)) Then
                MsgBox(My.Resources.frmHome001)
                My.Settings.fileDati = ""
                disableButtons()
            Else
                lblFileDatiName.Text = fileDati
                lblFileDatiInfo.Text = My.Resources.frmHome009
                Dim mdl As New Model
                lblCasa.Text = mdl.getNomeProvincia & vbNewLine & mdl.getNomeCasa
            End If
        End If

        Me.WindowState = FormWindowState.Maximized
        ' RunWorkerAsync throws if the worker is already busy. It is started only here, and Load
        ' runs once per form instance.
        bgwUpgrade.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Lets the user pick an .mdb file, points Model at it, runs aggiornaFileDati with this form as
    ''' owner, and saves the path so frmHome_Load finds it on the next start. Cancelling the dialog
    ''' exits inside the Try block, so the Finally block still runs and refreshes both labels.
    ''' </summary>
    Public Sub loadFileDati()

        Dim ofd As New OpenFileDialog
        Dim mdl As New Model
        Try

            With ofd

                .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments


                .Filter = "File dati (dati.mdb)|*.mdb"
                If .ShowDialog(Me) <> DialogResult.OK Then
                    Exit Sub
                End If


            End With
            Dim fd As String = ofd.FileName

            lblFileDatiInfo.Text = My.Resources.frmHome012
            mdl.setFileDati(fd)
            mdl.aggiornaFileDati(Me)
            ' Writes the same setting that frmHome_Load reads as My.Settings.fileDati. Save is
            ' needed so the choice survives a restart.
            My.Settings("fileDati") = fd
            My.Settings.Save()
            lblFileDatiName.Text = fd
            lblFileDatiInfo.Text = "File dati caricato:"
            ' Closes the other MDI children so that no open window keeps working on the previously
            ' loaded file.
            For Each frm In Me.MdiParent.MdiChildren
                If Not frm.Name Is "frmHome" Then
                    frm.Close()
                End If
            Next


            enableButtons()
        Catch ex As Exception
            ' enableButtons is skipped when any step above throws, so the buttons keep whatever
            ' state they had before.
            MsgBox("416. " & ex.Message)
        Finally
            lblFileDatiInfo.Text = My.Resources.frmHome013
            lblCasa.Text = mdl.getNomeProvincia & vbNewLine & mdl.getNomeCasa
        End Try

    End Sub

    ''' <summary>
    ''' Single-instance pattern, used by every openForm* method and by btnHelp_Click. It looks for
    ''' an open form with the given Name and activates it, and it creates a new one only when none
    ''' is found.
    ''' </summary>
    Public Sub openFormStampa()
        For Each frm As Form In Application.OpenForms
            If frm.Name = "frmStampa" Then
                frm.Activate()
                Exit Sub
            End If
        Next
        Dim f As New frmStampa
        With f
            ' The explicit Name is what the lookup loop matches. Without it, each click could open
            ' another copy of the window.
            .Name = "frmStampa"
            .MdiParent = Me.MdiParent
            .Show()
        End With
    End Sub

    Public Sub openFormCassa()
        For Each frm As Form In Application.OpenForms
            If frm.Name = "frmCassa" Then
                frm.Activate()
                Exit Sub
            End If
        Next
        Dim f As New frmCassa
        With f
            .Name = "frmCassa"
            .MdiParent = Me.MdiParent
            .Show()
        End With
    End Sub

    Public Sub openFormObbligazioni()
        For Each frm As Form In Application.OpenForms
            If frm.Name = "frmObbligazioni" Then
                frm.Activate()
                Exit Sub
            End If
        Next
        Dim f As New frmObbligazioni
        With f
            .Name = "frmObbligazioni"
            .MdiParent = Me.MdiParent
            .Show()
        End With
    End Sub

    Public Sub openFormProgrammazione()
        For Each frm As Form In Application.OpenForms
            If frm.Name = "frmProgrammazione" Then
                frm.Activate()
                Exit Sub
            End If
        Next
        Dim f As New frmProgrammazione
        With f
            .Name = "frmProgrammazione"
            .MdiParent = Me.MdiParent
            .Show()
        End With
    End Sub


    Public Sub openFormEsiti()
        For Each frm As Form In Application.OpenForms
            If frm.Name = "frmEsiti" Then
                frm.Activate()
                Exit Sub
            End If
        Next
        ' openFormEsiti and openFormIntroiti both create frmDati. The two windows are told apart
        ' only by the Name given here and by dbTableType, "E" or "I", so one window of each kind
        ' can be open at the same time.
        Dim f As New frmDati
        With f
            .Name = "frmEsiti"
            .dbTableType = "E"
            .MdiParent = Me.MdiParent
            .Show()
            .Text = My.Resources.frmMastroEsiti
        End With
    End Sub

    Public Sub openFormRicerche()
        For Each frm As Form In Application.OpenForms
            If frm.Name = "frmRicerche" Then
                frm.Activate()
                Exit Sub
            End If
        Next
        Dim f As New frmRicerche
        With f
            .Name = "frmRicerche"
            .MdiParent = Me.MdiParent
            .Show()
        End With
    End Sub

    Public Sub openFormIntroiti()
        For Each frm As Form In Application.OpenForms
            If frm.Name = "frmIntroiti" Then
                frm.Activate()
                Exit Sub
            End If
        Next
        Dim f As New frmDati
        With f
            .Name = "frmIntroiti"
            .dbTableType = "I"
            .MdiParent = Me.MdiParent
            .Text = My.Resources.frmMastroIntroiti
            .Show()

        End With
    End Sub

    Private Sub cmdLoadFileDati_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Indices are found in the lowercase copy and then applied to the original string, so the
    ''' returned name keeps its original case. Example: "provider=Microsoft.Jet.OLEDB.4.0;data
    ''' source=C:\x\dati.mdb" contains "jet.oledb". "data source=" starts at index 33, so the name
    ''' starts at 45 and runs to the end, giving "C:\x\dati.mdb". A quoted value keeps its quotes.
    ''' </summary>
    Public Function GetDatabaseName(ByVal connString As String) As String
        Dim connStringLower As String = connString.ToLower
        Dim index As Integer
        'An OleDbConnection doesn't have a DatabaseName property, so we have to parse it
        'The retrieved string may be "Data Source="C:\Program Files\Microsoft Office\Office\Samples\Northwind.mdb";Mode=Share Deny None;Jet OLEDB:System database="" etc.
        'or "provider=SQLNCLI10;server=(local)\SQLEXPRESS;database=AdventureWorks;integrated security=SSPI" etc
        If connStringLower.IndexOf("jet.oledb") > -1 Then
            'For Access, the database name is the part after 'Data source='
            index = connStringLower.IndexOf("data source=")
            If index > -1 Then
                ' 12 is the length of "data source=".
                index = index + 12
            End If
        Else
            'For MS SQL, the database name is the part after 'initial catalog='
            index = connStringLower.IndexOf("initial catalog=")
            If index > -1 Then
                ' 16 is the length of "initial catalog=". When the string has both keys, "initial
                ' catalog=" wins over "database=".
                index = index + 16
            Else
                'For MySQL, the database name is the part after 'database='
                index = connStringLower.IndexOf("database=")
                If index > -1 Then
                    ' 9 is the length of "database=".
                    index = index + 9
                End If
            End If
        End If
        ' Returns an empty string when the expected key is missing. This includes a Jet string
        ' that has no "data source=".
        If index = -1 Then
            Return ""
        End If
        'Now get the part starting at index until end or till ';' is encountered
        Dim index2 As Integer = connStringLower.IndexOf(";", index)
        If index2 = -1 Then
            index2 = connStringLower.Length
        End If

        Return connString.Substring(index, index2 - index)
    End Function

    ''' <summary>
    ''' The Handles clauses connect the designer buttons to the shared openForm* helpers.
    ''' </summary>
    Private Sub Button9_Click(sender As System.Object, e As System.EventArgs) Handles btnMastroIntroiti.Click
        openFormIntroiti()
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles btnMastroEsiti.Click
        openFormEsiti()
    End Sub

    Private Sub Button8_Click(sender As System.Object, e As System.EventArgs) Handles btnGestioneStampa.Click
        openFormStampa()
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles btnRicerca.Click
        openFormRicerche()
    End Sub

    Private Sub Button7_Click(sender As System.Object, e As System.EventArgs) Handles btnStatodiCassa.Click
        openFormCassa()
    End Sub

    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles btnObbligazioni.Click
        openFormObbligazioni()
    End Sub

    Private Sub btnProgrammazione_click(sender As Object, e As EventArgs) Handles btnProgrammazione.Click
        openFormProgrammazione()
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        frmMain.Close()
    End Sub

    Private Sub Button10_Click(sender As System.Object, e As System.EventArgs) Handles Button10.Click
        loadFileDati()
    End Sub

    ''' <summary>
    ''' Tag holds the installer address, which is set only in bgwUpgrade_RunWorkerCompleted. That is
    ''' also where the link is made visible. Navigation errors are only printed to the debug output.
    ''' </summary>
    Private Sub lblUpdateLink_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblUpdateLink.LinkClicked
        Try
            WebBrowser1.Navigate(WebBrowser1.Tag)
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
    End Sub

    Private Sub btnLang_en_Click(sender As Object, e As EventArgs) Handles btnLang_en.Click
        SetLocale(btnLang_en, "en")
    End Sub


    ''' <summary>
    ''' Does nothing when the clicked button already matches the saved language; for example, a
    ''' saved lang of "it" and btnLang_it. Otherwise it saves the new code before closing the MDI
    ''' parent, so the next start uses it. "es" and "pt" have no message of their own and get the
    ''' generic Italian text.
    ''' </summary>
    Private Sub SetLocale(btn As System.Windows.Forms.Button, locale_name As String)
        If btn.Name = "btnLang_" & My.Settings.lang Then
            Exit Sub
        End If
        Try
            btn.Enabled = False
            My.Settings("lang") = locale_name
            My.Settings.Save()
            Select Case locale_name
                Case "it"
                    MsgBox("Adesso devi chiudere il programma per cambiare la lingua in Italiano.", MsgBoxStyle.OkOnly, "Chiudere")
                Case "en"
                    MsgBox("Now quit the application to change the language into English", MsgBoxStyle.OkOnly, "Quit")
                Case "fr"
                    MsgBox("Maintenant vous devez quitter l'application pour changer la langue en Français.", MsgBoxStyle.OkOnly, "Quit")
                Case Else
                    MsgBox("Adesso devi chiudere il programma per cambiare la lingua.", MsgBoxStyle.OkOnly, "Chiudere")
            End Select
            ' The language is not changed in the running session, so the main window is closed.
            ' Any exception here is swallowed, and Finally re-enables the button.
            Me.MdiParent.Close()
        Catch ex As Exception
        Finally
            btn.Enabled = True
        End Try
    End Sub
    Private Sub btnLang_it_Click(sender As Object, e As EventArgs) Handles btnLang_it.Click
        SetLocale(btnLang_it, "it")
    End Sub

    Private Sub btnLang_es_Click(sender As Object, e As EventArgs) Handles btnLang_es.Click
        SetLocale(btnLang_es, "es")
    End Sub

    Private Sub btnLang_pt_Click(sender As Object, e As EventArgs) Handles btnLang_pt.Click
        SetLocale(btnLang_pt, "pt")
    End Sub

    Private Sub btnLang_fr_Click(sender As Object, e As EventArgs) Handles btnLang_fr.Click
        SetLocale(btnLang_fr, "fr")
    End Sub

    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.Click
        For Each frm As Form In Application.OpenForms
            If frm.Name = "frmHelp" Then
                frm.Activate()
                Exit Sub
            End If
        Next
        Dim f As New frmHelp
        With f
            .Name = "frmHelp"
            .helpFile = "index"
            .MdiParent = Me.MdiParent
            .Show()
        End With
    End Sub

    ''' <summary>
    ''' These are the seven buttons that need a loaded data file. Keep this list in step with
    ''' enableButtons.
    ''' </summary>
    Private Sub disableButtons()
        btnGestioneStampa.Enabled = False
        btnMastroEsiti.Enabled = False
        btnMastroIntroiti.Enabled = False
        btnStatodiCassa.Enabled = False
        btnObbligazioni.Enabled = False
        btnRicerca.Enabled = False
        btnProgrammazione.Enabled = False

    End Sub


    ''' <summary>
    ''' Called only after loadFileDati has loaded a file successfully.
    ''' </summary>
    Private Sub enableButtons()
        btnGestioneStampa.Enabled = True
        btnMastroEsiti.Enabled = True
        btnMastroIntroiti.Enabled = True
        btnStatodiCassa.Enabled = True
        btnObbligazioni.Enabled = True
        btnRicerca.Enabled = True
        btnProgrammazione.Enabled = True

    End Sub


    ''' <summary>
    ''' Runs on a background thread, so it writes only fields and touches no controls. Any failure,
    ''' such as no network or a missing file, is swallowed and leaves newVersion empty.
    ''' </summary>
    Private Sub bgwUpgrade_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwUpgrade.DoWork
        curVersion = Application.ProductVersion
        Dim Address As String = "https://updates.example/easycensus2/versione20170111.txt"
        Try
            Dim Req As System.Net.WebRequest
            Req = System.Net.WebRequest.Create(Address)
            Req.Proxy = System.Net.WebProxy.GetDefaultProxy() 'Use the default proxy of the system. Is faster like this...
            Dim resp As System.IO.Stream
            resp = Req.GetResponse.GetResponseStream
            Dim sr As New System.IO.StreamReader(resp)
            Dim uResponse As Integer = 0
            ' The whole response body is kept, including any trailing newline. That is why the
            ' comparison later uses Contains rather than equality.
            newVersion = sr.ReadToEnd
            ' Closing the reader closes the response stream, which releases the connection.
            sr.Close()

        Catch ex As Exception
        End Try

    End Sub


    Private Sub bgwUpgrade_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwUpgrade.RunWorkerCompleted
        lblVersion.Text = "Version: " & curVersion
        If newVersion <> "" AndAlso Not newVersion.Contains(curVersion) Then
            lblUpdateInfo.Text = String.Format(My.Resources.frmHome010, newVersion)
            lblUpdateLink.Text = My.Resources.frmHome011
            lblUpdateInfo.Visible = True
            lblUpdateLink.Visible = True
            WebBrowser1.Tag = "https://updates.example/easycensus2/setup-easycensus2-" & newVersion & ".exe"

        End If
    End Sub


    ''' <summary>
    ''' Copies the current data file into the chosen folder under a name made of "dati_" and a
    ''' 14-digit timestamp, overwriting any file of that name. lastBackup is recorded only after the
    ''' copy succeeds. If no data file is set, File.Copy throws and its message is shown.
    ''' </summary>
    Private Sub btnBackup_Click(sender As Object, e As EventArgs) Handles btnBackup.Click
        Dim FD1 As New FolderBrowserDialog
        FD1.Description = My.Resources.frmMain004
        FD1.ShowNewFolderButton = True
        Dim Result As DialogResult = FD1.ShowDialog
        If Result = Windows.Forms.DialogResult.OK Then
            Dim Path As String = FD1.SelectedPath & "\dati_" & Format(Now, "yyyyMMddHHmmss") & ".mdb"
            Dim FlInfo As New FileInfo(Path)


            Try
                File.Copy(My.Settings.fileDati, Path, True)
                MessageBox.Show(String.Format(My.Resources.frmMain005, Path), My.Resources.frmMain006, MessageBoxButtons.OK, MessageBoxIcon.Information)
                My.Settings.lastBackup = Now
                My.Settings.Save()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try

        End If
    End Sub
End Class
