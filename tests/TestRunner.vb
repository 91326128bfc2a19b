''' <summary>
''' Runs every public Sub of the *Tests classes on this one UI thread, as the program's forms need,
''' and closes with the "N passed, N failed" line.
''' </summary>
Public Module TestRunner
    <STAThread>
    Public Function Main(args As String()) As Integer
        Dim passed As Integer = 0
        Dim failed As Integer = 0
        For Each testClass In GetType(TestRunner).Assembly.GetTypes().Where(Function(t) t.Name.EndsWith("Tests")).OrderBy(Function(t) t.Name)
            For Each test In testClass.GetMethods(Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.DeclaredOnly)
                If args.Length > 0 AndAlso Not (testClass.Name & "." & test.Name).Contains(args(0)) Then Continue For
                Try
                    test.Invoke(Activator.CreateInstance(testClass), Nothing)
                    passed += 1
                    Console.WriteLine("PASS " & testClass.Name & "." & test.Name)
                    Console.Out.Flush()
                Catch ex As Reflection.TargetInvocationException
                    failed += 1
                    Console.WriteLine("FAIL " & testClass.Name & "." & test.Name & ": " & ex.InnerException.ToString())
                    Console.Out.Flush()
                End Try
            Next
        Next
        Console.WriteLine(passed & " passed, " & failed & " failed")
        Console.Out.Flush()
        ' A test that failed mid-meeting leaves its VNC host running, to answer the next run's viewer.
        TerminateGARVALINProcess(procInfoVncHost)
        ' The meeting's threads and sockets would keep the process alive.
        Environment.Exit(If(failed = 0, 0, 1))
        Return 0
    End Function
End Module
