Imports System.IO

Public Class CommandLineTests

    ''' <summary>
    ''' Started as a program by the test below: FormMain starts with this process's command line,
    ''' and the tab and rows that it opened are printed.
    ''' </summary>
    Public Shared Sub Main()
        Dim f = StartForm()
        Dim camera As Integer = Find(Of TabControl)(f, "TabControl1").SelectedIndex
        Dim g = Find(Of DataGridView)(f, "DataGridView" & (camera + 1))
        Console.WriteLine(camera & ": " & String.Join(" / ", Enumerable.Range(0, g.RowCount).Select(Function(r) String.Join("|", Row(g, r)))))
        f.Close()
    End Sub

    ''' <summary>A file path with a space, given on the command line, is opened at start.</summary>
    <Fact>
    Public Sub FileGivenOnTheCommandLineIsOpenedAtStart()
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName() & " exposures")
        Directory.CreateDirectory(folder)
        Dim file As String = Path.Combine(folder, "M31 lights.txt")
        IO.File.WriteAllText(file, "Camera Model=SBIG ST2000XCM, Sequence Type=QSI Version 1," & vbCrLf &
                             "Delay=1, Interval=2, Exposure=300, Total=20, Gain=, Prefix=M31, Type=Light, Filter=, Bin= 2 x 2 , Size=Full, Focus=5," & vbCrLf)
        Dim info As New ProcessStartInfo("mono", """" & GetType(CommandLineTests).Assembly.Location & """ """ & file & """")
        info.UseShellExecute = False
        info.RedirectStandardOutput = True
        Using p = Process.Start(info)
            Dim output As String = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Assert.Equal("7: 1|2|300|20||M31|Light|| 2 x 2 |Full|5 / ||||||||||", output.Trim())
        End Using
        Directory.Delete(folder, True)
    End Sub

End Class
