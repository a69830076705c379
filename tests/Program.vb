' Under Mono the settings provider reads the config file of the entry assembly, and the test
' domain has none. Running this empty Main once makes the test assembly the entry assembly, so
' that a client made with New Soc_CommonService() reads tests/App.config as a program would.
Module Program
    Sub Main()
    End Sub

    Sub UseTheTestsConfig()
        If System.Reflection.Assembly.GetEntryAssembly() Is Nothing Then
            AppDomain.CurrentDomain.ExecuteAssembly(GetType(Program).Assembly.Location)
        End If
    End Sub
End Module
