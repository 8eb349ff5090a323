''' <summary>
''' Stand-in for the installer that the update server hands out: it installs nothing and writes a
''' line to a log to show that it ran.
''' </summary>
Module installer
    Sub Main()
        IO.File.AppendAllText(IO.Path.Combine(IO.Path.GetTempPath(), "alarmclock-installer.log"), "installer ran " & DateTime.Now.ToString("s") & Environment.NewLine)
    End Sub
End Module
