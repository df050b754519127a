''' <summary>
''' Runs the copy only after the user confirms, and only when the chosen year has no entries yet.
''' </summary>
Public Class frmProgrammazioneNuovoAnno

    'proprieta da leggere nel form parent
    Public defaultInt
    Public defaultEsi

    ''' <summary>
    ''' Anno inserito
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property nuovoAnno() As Integer

        Get
            Return Int(cmbAnno.SelectedItem)
        End Get
        Set(value As Integer)
        End Set
    End Property

    ''' <summary>
    ''' Crea le nuove voci nell'anno inserito.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnOk_Click(sender As System.Object, e As System.EventArgs) Handles btnOk.Click

        '@controlli
        If MsgBox(My.Resources.frmProgrammazioneNuovoAnno005, MsgBoxStyle.Question + MsgBoxStyle.YesNo, My.Resources.frmProgrammazioneNuovoAnno006) = MsgBoxResult.Yes Then

            Dim db As New Model

            'l'anno non esiste già
            Dim anno As String = cmbAnno.Text
            Dim sql As String = "SELECT * FROM tblProgrammazione WHERE anno = @anno"
            Dim param As New OleDb.OleDbParameter
            param.ParameterName = "@anno"
            param.Value = anno
            db.params.Add(param)
            Dim dt As DataTable = db.query(sql)

            'nessuna voce
            If dt.Rows.Count = 0 Then

                'controllo se esiste un alto anno nella tabella della programmazione
                Dim sql1 As String = "SELECT TOP 1 anno FROM tblProgrammazione ORDER BY id DESC"
                ' The source year is taken from the row with the highest id, not the highest year
                ' value; with an empty table nothing is copied, yet the success message is still
                ' shown.
                Dim dt1 As DataTable = db.query(sql1)

                'se c'è
                If dt1.Rows.Count > 0 Then

                    'prendo l'anno
                    Dim vecchioAnno = dt1.Rows(0)(0)

                    '@riempimento
                    '@controlloinserimento
                    'eseguo addizione dell'anno
                    param = New OleDb.OleDbParameter
                    param.ParameterName = "@anno"
                    param.Value = vecchioAnno
                    db.params.Add(param)

                    Dim dt2 As DataTable = db.query("SELECT voce, tipo FROM tblProgrammazione WHERE anno = @anno")

                    For Each row As DataRow In dt2.Rows
                        'esecuzione
                        param = New OleDb.OleDbParameter
                        ' OLE DB binds parameters by position, so they are added in the same order
                        ' as the placeholders in the INSERT.
                        param.ParameterName = "@anno"
                        param.Value = anno
                        db.params.Add(param)

                        param = New OleDb.OleDbParameter
                        param.ParameterName = "@voce"
                        param.Value = row(0)
                        db.params.Add(param)

                        param = New OleDb.OleDbParameter
                        param.ParameterName = "@tipo"
                        param.Value = row(1)
                        db.params.Add(param)

                        param = New OleDb.OleDbParameter
                        param.ParameterName = "@importo"
                        ' Only voce and tipo are carried over; every new entry starts with an
                        ' amount of zero.
                        param.Value = 0
                        db.params.Add(param)

                        db.exec("INSERT INTO tblProgrammazione (anno, voce, tipo, importo) VALUES (@anno, @voce, @tipo, @importo)")
                    Next

                End If

                'success
                MsgBox(My.Resources.frmProgrammazioneNuovoAnno003, MsgBoxStyle.Information, My.Resources.frmProgrammazioneNuovoAnno004)

            'la programmazione è già impostata
            'o, nel caso in cui ci sia qualche voce già inserita, la programmazione è già stata cambiata
            Else
                ' A single existing entry for the chosen year is enough to stop the copy.
                MsgBox(My.Resources.frmProgrammazioneNuovoAnno001, MsgBoxStyle.Information, My.Resources.frmProgrammazioneNuovoAnno002)
            End If

        End If

    End Sub


    ''' <summary>
    ''' Carica gli anni dai 5 precedenti ai 5 successivi all'interno di cmb.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmProgrammazioneNuovoAnno_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        'risolvo
        Dim al As Integer = Now.Year - 5
        ' For current year Y the list holds Y-5 to Y+5, eleven entries.
        Dim ar As Integer = Now.Year + 5

        For i As Integer = al To ar
            cmbAnno.Items.Add(i)
        Next

        ' Items are Integers, so Now.Year matches the current year's entry.
        cmbAnno.SelectedItem = Now.Year


    End Sub

End Class
