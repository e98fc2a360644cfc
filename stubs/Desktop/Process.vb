' Stand-in for the desktop's "open with" behind Process.Start(file or web address): Mono 6.8's
' shell-execute finds xdg-open on the PATH but never runs it. Compiled into the program off Windows
' in place of System.Diagnostics.Process, with only the member the program calls, it hands the file
' or address to the xdg-open on the PATH (stubs/launcher here).
Namespace Global.System.Diagnostics

    Friend NotInheritable Class Process
        Public Shared Function Start(fileName As String) As Process
            Shell("xdg-open """ & fileName & """", AppWinStyle.NormalFocus)
            Return Nothing
        End Function
    End Class

End Namespace
