Imports Mono.Data.Sqlite

''' <summary>
''' Data files for the tests, each in a new temp folder and named in My.Settings.fileDati, as the
''' program keeps the file the user chose.
''' </summary>
Public Module TestData

    ''' <summary>
    ''' A fresh data file made from src/dati.sql (copied beside the tests): the file as it stands
    ''' before the program's upgrade. Returns its path.
    ''' </summary>
    Public Function NewDataFile() As String
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(folder)
        Dim file As String = IO.Path.Combine(folder, "dati.mdb")
        Exec(file, IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "dati.sql")))
        EasyCensus2.My.Settings.fileDati = file
        Return file
    End Function

    ''' <summary>
    ''' NewDataFile brought to the last version by the program's own upgrade, run as frmMain runs
    ''' it: the missing house table is imported from a house file (casa.mdb beside the data file,
    ''' table TAB_nome_casa with one house), answering the upgrade's question and file dialog.
    ''' Returns the data file's path.
    ''' </summary>
    Public Function UpgradedDataFile() As String
        Dim file As String = NewDataFile()
        Dim casa As String = IO.Path.Combine(IO.Path.GetDirectoryName(file), "casa.mdb")
        Exec(casa, "CREATE TABLE TAB_nome_casa (nome_casa TEXT, nome_prov TEXT, Prov INTEGER, Casa INTEGER, tipo TEXT);" &
                   "INSERT INTO TAB_nome_casa VALUES ('Casa di prova', 'Provincia di prova', 1, 2, 'C')")
        Using d As New Dialogs(DialogResult.Yes, casa), owner As New Form
            Dim m As New EasyCensus2.Model()
            m.aggiornaFileDati(owner)
            ' Past the house file's question, any message is a failed step.
            If d.Messages.Count > 1 Then Throw New Exception(String.Join(vbLf, d.Messages.Skip(1)))
        End Using
        Return file
    End Function

    Private Sub Exec(file As String, sql As String)
        Using c As New SqliteConnection("Data Source=" & file)
            c.Open()
            Using cmd As New SqliteCommand(sql, c)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

End Module
