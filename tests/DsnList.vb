Imports System.Diagnostics
Imports System.IO

Public Class DsnList

    <Fact>
    Sub ListsThePervasiveDataSourcesOnly()
        ' A random temporary folder holds the odbc.ini, so the program reads only the three
        ' entries written here and nothing from the machine.
        Dim Folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Folder)
        File.WriteAllText(Path.Combine(Folder, "odbc.ini"),
                          "[VaultA]" & vbLf & "Driver=Pervasive ODBC Engine Interface" & vbLf &
                          "[Other]" & vbLf & "Driver=SQL Server" & vbLf &
                          "[VaultB]" & vbLf & "Driver=Pervasive ODBC Client Interface" & vbLf)
        Dim Program = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../dsnlist/bin/Debug/net48/DsnList.exe")
        ' UseShellExecute must be False both to redirect output and to set environment variables;
        ' ODBCSYSINI and HOME both point at the folder.
        Dim Start As New ProcessStartInfo("mono", """" & Program & """") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Start.EnvironmentVariables("ODBCSYSINI") = Folder
        Start.EnvironmentVariables("HOME") = Folder
        Using Run = Process.Start(Start)
            ' The output is read to its end before WaitForExit, so the child never blocks on a
            ' full pipe. The expected text lists only the VaultA and VaultB entries.
            Dim Output = Run.StandardOutput.ReadToEnd()
            Run.WaitForExit()
            Directory.Delete(Folder, True)
            Assert.Equal("DSN Name: VaultA|Driver Name: Pervasive ODBC Engine Interface||DSN Name: VaultB|Driver Name: Pervasive ODBC Client Interface||",
                         Output.Replace(Environment.NewLine, "|"))
        End Using
    End Sub

End Class
