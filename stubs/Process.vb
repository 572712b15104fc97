' Stand-in for Process.Start(String), the shell's hand-off of a web address or a mailto: to the
' desktop: Mono 6.8 finds xdg-open but never runs it and throws. This hands the target, as one
' quoted argument, to the desktop's opener xdg-open itself, as Mono did before 6.6. It stands in
' the program's root namespace, so the program's own Process.Start calls reach it, and
' System.Diagnostics.Process stays as it is. Where no opener can be started it throws, as on Windows.
Friend NotInheritable Class Process

    Public Shared Function Start(fileName As String) As System.Diagnostics.Process
        Return System.Diagnostics.Process.Start(New ProcessStartInfo("xdg-open", """" & fileName & """") With {.UseShellExecute = False})
    End Function

End Class
