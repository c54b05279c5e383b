' The tests' own start: xunit's console runner (copied beside this exe by .ci/test), run from this exe, so the
' entry assembly is this one, with the program's version and configuration, as GalsaNor.exe is in a real start.
Friend Module Esecutore
    Function Main(args As String()) As Integer
        Dim runner = Reflection.Assembly.LoadFrom(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "xunit.console.exe"))
        Return CInt(runner.EntryPoint.Invoke(Nothing, New Object() {args}))
    End Function
End Module
