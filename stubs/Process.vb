' Stand-in for the desktop's "open this address" (Process.Start with a URL). Mono here finds xdg-open for an
' address but never runs it, so the address is handed to xdg-open (stubs/bin/xdg-open, the web browser stand-in)
' as a program. Other starts go to the framework's own Process.
Namespace Global.System.Diagnostics
    Public Class Process
        Private Shared ReadOnly Framework As Type = GetType(ProcessStartInfo).Assembly.GetType("System.Diagnostics.Process")

        Public Shared Function Start(fileName As String) As Object
            Return Start(New ProcessStartInfo("xdg-open", fileName))
        End Function

        Public Shared Function Start(startInfo As ProcessStartInfo) As Object
            Return Framework.GetMethod("Start", {GetType(ProcessStartInfo)}).Invoke(Nothing, {startInfo})
        End Function
    End Class
End Namespace
