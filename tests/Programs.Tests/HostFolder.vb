''' <summary>
''' A host folder for the HLLAPI session, named by HLLAPI_HOST while it lives: two volumes, the
''' first with a subvolume of nine files, and the SYSINFO file.
''' </summary>
Public Class HostFolder
    Implements IDisposable

    Public ReadOnly Path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString())

    Public Sub New()
        For Each name In {"$DATA01/APPS", "$DATA01/LOGS", "$SYSTEM/SYSTEM"}
            IO.Directory.CreateDirectory(IO.Path.Combine(Path, name))
        Next
        For n = 1 To 9
            IO.File.WriteAllText(IO.Path.Combine(Path, "$DATA01/APPS/PROG" & n), New String("x"c, n))
        Next
        IO.File.WriteAllText(IO.Path.Combine(Path, "$DATA01/LOGS/LOG1"), "")
        IO.File.WriteAllText(IO.Path.Combine(Path, "$SYSTEM/SYSTEM/TACLCSTM"), "")
        IO.File.WriteAllLines(IO.Path.Combine(Path, "SYSINFO"), {"\PROD", "42", "SYS03", "12345", "J06.22"})
        Environment.SetEnvironmentVariable("HLLAPI_HOST", Path)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        IO.Directory.Delete(Path, True)
    End Sub
End Class
