Imports System.Reflection

''' <summary>
''' Runs every public Sub marked &lt;Test&gt; in this assembly on the main (STA) thread, where the
''' program's forms and their message loops live; a name given on the command line runs only the
''' tests whose "Class.Method" holds it. The last line reads "N passed, N failed".
''' </summary>
Public Module Runner

    <STAThread>
    Public Function Main(args As String()) As Integer
        Dim passed As Integer = 0, failed As Integer = 0
        For Each t In GetType(Runner).Assembly.GetTypes().OrderBy(Function(x) x.FullName)
            For Each m In t.GetMethods().Where(Function(x) x.IsDefined(GetType(TestAttribute), False)).OrderBy(Function(x) x.Name)
                Dim name As String = t.Name & "." & m.Name
                If args.Length > 0 AndAlso Not args.Any(Function(a) name.Contains(a)) Then Continue For
                Dim o As Object = Nothing
                ' A test stuck in a modal loop would stop the whole run: after two minutes it fails it.
                Dim watchdog As New Threading.Timer(Sub(x)
                                                        Console.WriteLine("FAIL " & name & ": timed out")
                                                        Console.WriteLine(passed & " passed, " & failed + 1 & " failed")
                                                        Environment.Exit(1)
                                                    End Sub, Nothing, 120000, Threading.Timeout.Infinite)
                Try
                    o = Activator.CreateInstance(t)
                    m.Invoke(o, Nothing)
                    passed += 1
                    Console.WriteLine("PASS " & name)
                Catch ex As Exception
                    failed += 1
                    Console.WriteLine("FAIL " & name & ": " & If(ex.InnerException, ex).ToString())
                Finally
                    watchdog.Dispose()
                    If TypeOf o Is IDisposable Then CType(o, IDisposable).Dispose()
                End Try
            Next
        Next
        Console.WriteLine(passed & " passed, " & failed & " failed")
        Return If(failed = 0, 0, 1)
    End Function

End Module
