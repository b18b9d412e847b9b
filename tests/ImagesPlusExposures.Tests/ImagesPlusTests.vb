Imports System.IO

Public Class ImagesPlusTests

    ''' <summary>Waits for the stand-in's log to hold count lines.</summary>
    Private Function LogLines(ByVal folder As String, ByVal count As Integer) As String()
        Dim log As String = Path.Combine(folder, "ImagesPlus.log")
        For i = 1 To 100
            If File.Exists(log) AndAlso File.ReadAllLines(log).Length >= count Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Return If(File.Exists(log), File.ReadAllLines(log), New String() {})
    End Function

    ''' <summary>
    ''' The first time, the button lets the user pick ImagesPlus.exe and starts it in its own
    ''' folder; after Exit and a new start it starts it from the saved folder without asking.
    ''' </summary>
    <Fact>
    Public Sub ImagesPlusStartsFromThePickedFolderAndThenFromTheSavedOne()
        Dim stub As String = Path.Combine(Path.GetDirectoryName(GetType(ImagesPlusTests).Assembly.Location).Replace(Path.Combine("tests", "ImagesPlusExposures.Tests"), Path.Combine("stubs", "ImagesPlus")), "ImagesPlus.exe")
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        File.Copy(stub, Path.Combine(folder, "ImagesPlus.exe"))
        Settings()("ImagesPlus") = ""
        Settings().Save()

        Dim f = StartForm()
        Assert.Equal("ImagesPlus.exe", ClickAndAnswerFileDialog(f, "ButtonIP", Path.Combine(folder, "ImagesPlus.exe")))
        Dim lines = LogLines(folder, 1)
        Assert.Single(lines)
        Assert.Contains("'" & folder & "'", lines(0))
        Click(f, "ButtonExit")

        Settings().Reload()
        f = StartForm()
        Assert.Null(ClickAndAnswerFileDialog(f, "ButtonIP", ""))
        lines = LogLines(folder, 2)
        Assert.Equal(2, lines.Length)
        Assert.Contains("'" & folder & "'", lines(1))
        f.Close()
        Directory.Delete(folder, True)
    End Sub

End Class
