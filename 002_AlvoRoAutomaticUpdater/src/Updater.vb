Public Module Updater

    ''' <summary>
    ''' Compares the installed program's file version with the server's version given as the first
    ''' argument, and prints whether the server's is newer.
    ''' </summary>
    Sub Main(ByVal args() As String)
        If args.Length = 0 Then
            Console.WriteLine("Usage: AlvoRoAutomaticUpdater <server version>")
            Return
        End If
        Dim installedVersion As String = FileVersionInfo.GetVersionInfo(PFPath & "AlvoRo.exe").FileVersion
        If IsVersionNewer(installedVersion, args(0)) Then
            Console.WriteLine("Version " & args(0) & " is newer than the installed " & installedVersion & ".")
        Else
            Console.WriteLine("Version " & args(0) & " is not newer than the installed " & installedVersion & ".")
        End If
    End Sub

End Module
