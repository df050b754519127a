Imports System.ComponentModel
Imports System.Globalization

Public Class frmMain
    ' frmMain is the main parent form used to group together the various other
    ' forms.
    ' 
    ' When the window is resized or its state changes, the dimensions and the
    ' state of the window are written in the application settings for reading
    ' when the application is started again.

    ' This boolean variable is used to see if the Shown event has ever been 
    ' triggered. This is needed when we check the state of the window when this
    ' form is created and shown for the the first time.
    Dim frmshown As Boolean = False



    Private Sub frmMain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Shows a confirmation message when closing the app. The default choice
        ' is "OK". "Cancel" stops the closing of the application.

        If MsgBox(My.Resources.frmMain001, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Cancel Then
            e.Cancel = True
        End If
    End Sub


    ''' <summary>
    ''' KeyPreview in the designer lets this form see F1 before the focused child control does.
    ''' </summary>
    Private Sub frmMain_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' When pressing "F1" the frmHelp form is shown.

        If e.KeyCode = Keys.F1 Then
            ' A control on the "Open Forms" list is made to check if the
            ' frmHelp form is already open. If so the form is only
            ' activated (selected) in case it is hidden by other windows.
            For Each frm As Form In Application.OpenForms
                ' This match works only because every frmHelp is given this exact name below.
                If frm.Name = "frmHelp" Then
                    frm.Activate()
                    Exit Sub
                End If
            Next
            Dim f As New frmHelp
            ' ActiveMdiChild is read before Show, so helpFile gets the name of the child that was
            ' active when F1 was pressed, not frmHelp itself.
            With f
                ' I set the name of the form by hand otherwise a number is
                ' added when the name would otherwise be repeated -
                ' "frmHelp0", "frmHelp1" etc... This happens because we
                ' create new instances of forms which were (or weren't) never
                ' destroyed.
                .Name = "frmHelp"
                ' I set the owner so it is displayed on the main (parent)
                ' form.
                .MdiParent = Me
                ' The name of the open form is sent to frmHelp's variable
                ' and used to view the associated help section.
                ' With no child open, helpFile keeps its "index" default.
                If ActiveMdiChild IsNot Nothing Then .helpFile = ActiveMdiChild.Name
                ' The form is now shown after being fully configured
                ' above.
                .Show()
            End With
        End If
    End Sub

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' This is where the magic happens - checks if a DB file was set in
        ' "My Project/Settings.settings" and initializes the main form.

        ' First we set the language.
        Dim language As String = My.Settings.lang
        ' Set back as read: Mono saves a setting still at its default as an empty value.
        My.Settings.lang = language
        ' The culture is set before any child form is created, so their resource strings load in
        ' the chosen language.
        Dim cultureInfo As New CultureInfo(language)
        ' The UI culture picks resource strings, and the current culture sets date and number
        ' formats.
        System.Threading.Thread.CurrentThread.CurrentUICulture = cultureInfo
        System.Threading.Thread.CurrentThread.CurrentCulture = cultureInfo

        ' Then we try to open the database file.
        Dim filedati As String
        ' We get the DB file path.
        filedati = My.Settings.fileDati
        ' We check that the path is set and that the file exists.
        If filedati <> "" And IO.File.Exists(filedati) Then
            ' we create and object of type "Model" which reads and checks for
            ' errors in the database so we use the aggiornaFileDati function.
            Dim m As New Model
            m.aggiornaFileDati(Me)
        End If
        ' The main Home form is shown.
        Dim currentChildForm As New frmHome
        ' MdiParent is set before Show so the form opens inside the main window, where
        ' MdiChildActivate maximizes it.
        currentChildForm.MdiParent = Me
        currentChildForm.Show()

        ' We get the last backup date always from the app settings.
        Dim lastBackup As Date = My.Settings.lastBackup
        ' We calculate the number of days that have passed since the last backup
        ' and, if the file exists, show a warning (only if at least 30 days
        ' have passed and the number is a multiple of 5 so not for every day).
        Dim nGiorni As Integer = DateDiff(DateInterval.Day, lastBackup, Now)
        ' Example: at 30, 35 and 40 days the reminder appears, but not at 31 to 34. File.Exists is
        ' checked again because the block above may have been skipped, and it returns False for an
        ' empty path.
        If nGiorni >= 30 AndAlso nGiorni Mod 5 = 0 AndAlso IO.File.Exists(filedati) Then
            ' Button1 makes Yes the default answer.
            If MessageBox.Show(String.Format(My.Resources.frmMain002, nGiorni.ToString), My.Resources.frmMain003, MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                ' If the user wants to backup and clicks YES we show the 
                ' FolderBrowserDialog so the backup destination can be selected.
                ' The strings are read from the resources for multi-language
                ' support.
                Dim fbd = New FolderBrowserDialog
                fbd.Description = My.Resources.frmMain004
                fbd.ShowNewFolderButton = True
                ' The dialog lists only folders under My Documents.
                fbd.RootFolder = Environment.SpecialFolder.MyDocuments
                Dim result As DialogResult = fbd.ShowDialog()
                If result = DialogResult.OK Then
                    ' If a valid path was selected in the dialog box then the
                    ' database file is copied, if a file with the same name 
                    ' exists it is overwritten.
                    Dim fileBackup As String = fbd.SelectedPath & "\dati_" & Format(Now, "yyyyMMddHHmmss") & ".mdb"
                    Dim fi = New IO.FileInfo(fileBackup)
                    Try
                        ' The timestamp in the name is precise to the second, so the overwrite
                        ' only replaces a copy made in the same second.
                        System.IO.File.Copy(My.Settings.fileDati, fileBackup, True)
                        MessageBox.Show(String.Format(My.Resources.frmMain005, fileBackup), My.Resources.frmMain006, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ' We update the last backup date in application
                        ' settings to be used the next time the form is
                        ' loaded.
                        My.Settings.lastBackup = Now
                        ' The settings are written now, so the new date is kept for the next
                        ' start.
                        My.Settings.Save()
                    Catch ex As Exception
                        ' On any failure the backup date is left unchanged, so the reminder will
                        ' come back.
                        MessageBox.Show(ex.Message)
                    End Try
                End If
            End If
        End If
    End Sub

    Private Sub frmMain_MdiChildActivate(sender As Object, e As EventArgs) Handles Me.MdiChildActivate
        ' Every child form that is activated is maximized to fill the space
        ' of the main form.
        If Not IsNothing(ActiveMdiChild) Then
            ActiveMdiChild.WindowState = FormWindowState.Maximized
        End If
    End Sub

    Private Sub frmMain_Resize(sender As Object, e As EventArgs) Handles Me.Resize
    End Sub

    Private Sub frmMain_ResizeEnd(sender As Object, e As EventArgs) Handles Me.ResizeEnd
        ' At the end of resizing we save the window width and height in the
        ' application settings for restoring these on the next session.
        My.Settings("windowsHeight") = Me.Height
        My.Settings.windowsWidth = Me.Width
    End Sub

    Private Sub frmMain_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' When the form is shown for the first time the window state, width and
        ' height are read from the application settings file and set accordingly
        ' on form creation. As soon as the form is shown for the first time, the
        ' boolean frmshown is set to true.
        frmshown = True
        WindowState = My.Settings.windowsState
        Me.Width = My.Settings.windowsWidth
        Me.Height = My.Settings.windowsHeight
    End Sub

    Private Sub frmMain_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        ' At every change in size (only if frmshown was set as true) the window
        ' state is saved in the application settings.
        If frmshown Then
            ' The frmshown guard keeps SizeChanged events raised during startup from overwriting
            ' the saved state with the default one before Shown reads it back.
            My.Settings.windowsState = WindowState
        End If
    End Sub

End Class
