''' <summary>
''' Shows help pages in an embedded browser. On load it looks in the application's help folder for a
''' page in the current language, then a language-neutral page, then falls back to the index.
''' Buttons return to the index, close the form, or open an online suggestion form.
''' </summary>
Public Class frmHelp
    ''' <summary>
    ''' Base page name without extension; only Load reads it, so set it before the form is shown.
    ''' </summary>
    Public helpFile As String = "index"
    Private directory As String

    Private Sub frmHelp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        directory = My.Application.Info.DirectoryPath
        ' For example, helpFile "setup" with lang "de" tries help/setup_de.html first, then
        ' help/setup.html.
        If IO.File.Exists(directory & "/help/" & helpFile & "_" & My.Settings.lang & ".html") Then
            WebBrowser1.Url = New Uri(directory & "/help/" & helpFile & "_" & My.Settings.lang & ".html")
        ElseIf IO.File.Exists(directory & "/help/" & helpFile & ".html") Then
            WebBrowser1.Url = New Uri(directory & "/help/" & helpFile & ".html")
        Else
            ' This fallback is loaded without checking that the file exists.
            WebBrowser1.Url = New Uri(directory & "/help/index.html")
        End If
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles btnSuggestion.Click
        WebBrowser1.Url = New Uri("https://docs.google.com/forms/d/FORM_ID_PLACEHOLDER/viewform?usp=send_form")
    End Sub

    Private Sub btnHome_Click(sender As Object, e As EventArgs) Handles btnHome.Click
        ' Relies on directory having been set in Load.
        WebBrowser1.Url = New Uri(directory & "/help/index.html")
    End Sub
End Class
