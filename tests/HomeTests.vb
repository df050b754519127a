Imports System.IO
Imports System.Reflection
Imports System.Runtime.Remoting.Messaging
Imports System.Runtime.Remoting.Proxies
Imports Mono.Data.Sqlite
Imports EasyCensus2

''' <summary>
''' The start and the home screen: frmMain opening frmHome, loading a data file, backup, language
''' and help, each driven through frmHome's buttons as the user drives them.
''' </summary>
Public Class HomeTests
    Implements IDisposable

    Private main As frmMain

    ''' <summary>Starts the program's main form (its Load upgrades the remembered file and shows frmHome).</summary>
    Private Function Avvia() As frmHome
        main = New frmMain()
        main.Show()
        Application.DoEvents()
        Return main.MdiChildren.OfType(Of frmHome)().Single()
    End Function

    Private Shared Function Testo(h As frmHome, nome As String) As String
        Return h.Controls.Find(nome, True)(0).Text
    End Function

    ''' <summary>A house file: the table TAB_nome_casa with one house, as the user receives it.</summary>
    Private Shared Function FileCasa(cartella As String) As String
        Dim casa As String = Path.Combine(cartella, "casa.mdb")
        Using c As New SqliteConnection("Data Source=" & casa)
            c.Open()
            Using cmd As New SqliteCommand("CREATE TABLE TAB_nome_casa (nome_casa TEXT, nome_prov TEXT, Prov INTEGER, Casa INTEGER, tipo TEXT);" &
                                           "INSERT INTO TAB_nome_casa VALUES ('Casa Nuova', 'Provincia Nuova', 3, 4, 'C')", c)
                cmd.ExecuteNonQuery()
            End Using
        End Using
        Return casa
    End Function

    <Test>
    Public Sub CaricaFileDati()
        Dim file As String = TestData.NewDataFile()
        Dim casa As String = FileCasa(Path.GetDirectoryName(file))
        EasyCensus2.My.Settings.fileDati = ""
        Using d As New Dialogs(file, DialogResult.Yes, casa)
            Dim h As frmHome = Avvia()
            Assert.IsFalse(h.btnMastroIntroiti.Enabled OrElse h.btnProgrammazione.Enabled)

            h.Button10.PerformClick()

            ' The only message is the question about importing the missing house.
            CollectionAssert.AreEqual({EasyCensus2.My.Resources.frmHome002 & vbCrLf & EasyCensus2.My.Resources.frmHome003}, d.Messages)
            Assert.AreEqual(file, EasyCensus2.My.Settings.fileDati)
            Assert.AreEqual(file, Testo(h, "lblFileDatiName"))
            Assert.AreEqual("Provincia Nuova" & vbNewLine & "Casa Nuova", h.lblCasa.Text)
            Assert.IsTrue(h.btnMastroIntroiti.Enabled AndAlso h.btnProgrammazione.Enabled)
            Dim m As New Model()
            Assert.IsTrue(m.query("SELECT * FROM tbl_versioni").Rows.Count > 0, "the upgrade ran")

            ' Loading a file again closes the windows still showing the old one.
            h.btnMastroIntroiti.PerformClick()
            d.Answers.Enqueue(file)
            h.Button10.PerformClick()
            Assert.AreEqual({h}, main.MdiChildren)
        End Using
    End Sub

    <Test>
    Public Sub AvvioConFileRicordato()
        Dim file As String = TestData.UpgradedDataFile()
        EasyCensus2.My.Settings.lastBackup = Now
        Using d As New Dialogs()
            Dim h As frmHome = Avvia()
            Assert.AreEqual(file, Testo(h, "lblFileDatiName"))
            Assert.AreEqual("Provincia di prova" & vbNewLine & "Casa di prova", h.lblCasa.Text)
            Assert.IsTrue(h.btnMastroEsiti.Enabled)
            ' Offline the update check shows only the version.
            Dim limite As Date = Now.AddSeconds(60)
            While Testo(h, "lblVersion") = "" AndAlso Now < limite
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            End While
            StringAssert.StartsWith("Version: ", Testo(h, "lblVersion"))
            Assert.IsFalse(h.lblUpdateInfo.Visible OrElse h.lblUpdateLink.Visible)
            CollectionAssert.IsEmpty(d.Messages)
            main.Dispose()

            ' A remembered file that has gone away is reported and forgotten.
            System.IO.File.Delete(file)
            h = Avvia()
            CollectionAssert.AreEqual({EasyCensus2.My.Resources.frmHome001}, d.Messages)
            Assert.AreEqual("", EasyCensus2.My.Settings.fileDati)
            Assert.IsFalse(h.btnMastroIntroiti.Enabled)
        End Using
    End Sub

    <Test>
    Public Sub Backup()
        Dim file As String = TestData.UpgradedDataFile()
        Dim cartella1 As String = Directory.CreateDirectory(file & ".1").FullName
        Dim cartella2 As String = Directory.CreateDirectory(file & ".2").FullName
        EasyCensus2.My.Settings.lastBackup = Now
        Using d As New Dialogs(cartella1)
            Avvia().btnBackup.PerformClick()
            main.Dispose()
        End Using
        Dim copia As String = Directory.GetFiles(cartella1, "dati_*.mdb").Single()
        CollectionAssert.AreEqual(System.IO.File.ReadAllBytes(file), System.IO.File.ReadAllBytes(copia))

        ' Thirty days after the last backup the start offers one.
        EasyCensus2.My.Settings.lastBackup = Now.AddDays(-30)
        Using d As New Dialogs(DialogResult.Yes, cartella2)
            Avvia()
            Assert.AreEqual(String.Format(EasyCensus2.My.Resources.frmMain002, 30), d.Messages(0))
        End Using
        Assert.AreEqual(1, Directory.GetFiles(cartella2, "dati_*.mdb").Length)
        Assert.AreEqual(0, DateDiff(DateInterval.Day, EasyCensus2.My.Settings.lastBackup, Now))
    End Sub

    <Test>
    Public Sub Lingua()
        TestData.UpgradedDataFile()
        EasyCensus2.My.Settings.lastBackup = Now
        Dim cultura As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentUICulture
        Try
            Using d As New Dialogs()
                Avvia().btnLang_en.PerformClick()
                Assert.AreEqual("en", EasyCensus2.My.Settings.lang)
                Assert.AreEqual("Now quit the application to change the language into English", d.Messages(0))
                Assert.IsTrue(main.IsDisposed OrElse Not main.Visible, "the program closes")

                ' At the next start the culture and the item names follow the language.
                Avvia()
                Assert.AreEqual("en", Threading.Thread.CurrentThread.CurrentUICulture.Name)
                Dim voci As DataTable = New Model().getTabVoci("E")
                Assert.IsTrue(voci.Rows.Cast(Of DataRow).Any(Function(r) r("Completo").ToString() = "BPR -> PRINTED MATTER"))
            End Using
        Finally
            Threading.Thread.CurrentThread.CurrentUICulture = cultura
            Threading.Thread.CurrentThread.CurrentCulture = cultura
        End Try
    End Sub

    ''' <summary>
    ''' Under Mono the WebBrowser has no engine and keeps no Url, so the browser of frmHelp is
    ''' replaced by this recorder of the pages it is told to open.
    ''' </summary>
    Private Class Pagine
        Inherits RealProxy
        Implements System.Runtime.Remoting.IRemotingTypeInfo
        Public ReadOnly Aperte As New List(Of String)

        Public Sub New(wb As WebBrowser)
            MyBase.New(Campo.FieldType)
            Campo.SetValue(wb, GetTransparentProxy())
        End Sub

        Private Shared ReadOnly Property Campo As FieldInfo
            Get
                Return GetType(WebBrowserBase).GetField("webHost", BindingFlags.Instance Or BindingFlags.NonPublic)
            End Get
        End Property

        Public Overrides Function Invoke(msg As IMessage) As IMessage
            Dim c As IMethodCallMessage = msg
            Dim t As Type = CType(c.MethodBase, MethodInfo).ReturnType
            Dim r As Object = If(t.IsValueType AndAlso t IsNot GetType(Void), Activator.CreateInstance(t), Nothing)
            If c.MethodName = "get_Navigation" Then r = GetTransparentProxy()
            If c.MethodName = "Go" Then Aperte.Add(c.Args(0))
            Return New ReturnMessage(r, Nothing, 0, c.LogicalCallContext, c)
        End Function

        Public Function CanCastTo(fromType As Type, o As Object) As Boolean Implements System.Runtime.Remoting.IRemotingTypeInfo.CanCastTo
            Return True
        End Function

        Public Property TypeName As String Implements System.Runtime.Remoting.IRemotingTypeInfo.TypeName
    End Class

    <Test>
    Public Sub Guida()
        EasyCensus2.My.Settings.fileDati = ""
        Dim help As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "help")
        Assert.IsTrue(System.IO.File.Exists(Path.Combine(help, "index.html")), "the build copies help/ beside the program")
        Dim pagina As String = Path.Combine(help, "frmProva_" & EasyCensus2.My.Settings.lang & ".html")
        System.IO.File.WriteAllText(pagina, "<p>prova</p>")
        Try
            Using d As New Dialogs()
                Dim h As frmHome = Avvia()
                h.btnHelp.PerformClick()
                Dim f As frmHelp = main.MdiChildren.OfType(Of frmHelp)().Single()
                Assert.AreEqual("index", f.helpFile)
                f.Close()

                ' F1 opens the help of the active form.
                h.Name = "frmProva"
                h.Activate()
                GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(main, {New KeyEventArgs(Keys.F1)})
                Assert.AreEqual("frmProva", main.MdiChildren.OfType(Of frmHelp)().Single().helpFile)
                ' With every window closed, F1 opens the index.
                Array.ForEach(main.MdiChildren, Sub(c) c.Close())
                GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(main, {New KeyEventArgs(Keys.F1)})
                Assert.AreEqual("index", main.MdiChildren.OfType(Of frmHelp)().Single().helpFile)

                ' A form's page in the user's language comes first, else the index.
                For Each caso In {({"frmProva", Path.GetFileName(pagina)}), ({"frmAltro", "index.html"})}
                    f = New frmHelp With {.helpFile = caso(0)}
                    Dim p As New Pagine(f.WebBrowser1)
                    f.Show()
                    Assert.AreEqual(New Uri(Path.Combine(help, caso(1))), New Uri(p.Aperte.Single()))
                    f.Close()
                Next
            End Using
        Finally
            System.IO.File.Delete(pagina)
        End Try
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Using d As New Dialogs()
            If main IsNot Nothing Then main.Dispose()
        End Using
        ' The settings of a first start, written out (a setting left at its default would be
        ' written empty under Mono).
        EasyCensus2.My.Settings.fileDati = ""
        EasyCensus2.My.Settings.lang = "it"
        EasyCensus2.My.Settings.Save()
    End Sub

End Class
