''' <summary>
''' Runs the tests the way the main menu runs the module: the session (user, station, company) is
''' on this process's command line, and xunit's console runner runs inside this same process.
''' </summary>
Module Programa
    Function Main() As Integer
        Dim pasta As String = AppDomain.CurrentDomain.BaseDirectory
        Return AppDomain.CurrentDomain.ExecuteAssembly(IO.Path.Combine(pasta, "xunit.console.exe"), _
            (Reflection.Assembly.GetExecutingAssembly().Location & " -noappdomain -parallel none " & Environ("FILTRO")).Trim().Split(" "c))
    End Function
End Module
