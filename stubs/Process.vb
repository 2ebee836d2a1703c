' Stand-in for System.Diagnostics.Process where the forms hand a web address or a mailto: address to
' the desktop: Mono 6.8 finds xdg-open for such a shell start and then fails with "Cannot find the
' specified file" (mono/mono#19836). It holds the members the forms call. A web or mailto: address
' goes to the desktop's opener, xdg-open; anything else is started by the framework's Process.
Namespace Global.System.Diagnostics

    Public Class Process
        Private Shared ReadOnly Framework As Type = GetType(ProcessStartInfo).Assembly.GetType("System.Diagnostics.Process")
        Private ReadOnly started As Object

        Private Sub New(started As Object)
            Me.started = started
        End Sub

        Public Shared Function Start(fileName As String) As Process
            If Text.RegularExpressions.Regex.IsMatch(fileName, "^[a-z][a-z0-9+.-]+:", Text.RegularExpressions.RegexOptions.IgnoreCase) Then Return Start("xdg-open", """" & fileName & """")
            Return Start(fileName, "")
        End Function

        Public Shared Function Start(fileName As String, arguments As String) As Process
            Dim framework As Object = Activator.CreateInstance(Process.Framework)
            framework.StartInfo = New ProcessStartInfo(fileName, arguments)
            framework.Start()
            Return New Process(framework)
        End Function

        Public Shared Function GetCurrentProcess() As Process
            Return New Process(Framework.GetMethod("GetCurrentProcess", Type.EmptyTypes).Invoke(Nothing, Nothing))
        End Function

        Public Sub Kill()
            started.Kill()
        End Sub
    End Class

End Namespace
