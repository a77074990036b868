''' <summary>
''' The tests' entry point. The suite starts the module as "ElleRia.exe 05496|&lt;user&gt;" and MainStartup reads
''' that from the command line, so the tests are started the same way ("ElleRia.Tests.exe 05496|FullRights") and
''' this host runs xunit's console runner inside the same process.
''' </summary>
Module TestHost
    Function Main() As Integer
        Dim runner As String = Environment.GetEnvironmentVariable("XUNIT_CONSOLE")
        Dim args As New List(Of String) From {Reflection.Assembly.GetExecutingAssembly().Location, "-noappdomain", "-parallel", "none"}
        args.AddRange(Split(Trim(Environment.GetEnvironmentVariable("XUNIT_ARGS") & ""), " ").Where(Function(a) a <> ""))
        Return AppDomain.CurrentDomain.ExecuteAssembly(runner, args.ToArray())
    End Function
End Module
