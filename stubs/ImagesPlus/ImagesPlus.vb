' Stand-in for ImagesPlus camera control, a Windows program that can't be had here. It only shows
' that it was started: it appends one line to ImagesPlus.log in its working folder, naming that
' folder and its arguments, and ends.
Module ImagesPlus

    Sub Main(ByVal Args As String())
        Dim Folder As String = System.IO.Directory.GetCurrentDirectory()
        System.IO.File.AppendAllText(System.IO.Path.Combine(Folder, "ImagesPlus.log"), "ImagesPlus started in '" & Folder & "' with arguments '" & String.Join(" ", Args) & "'" & vbCrLf)
    End Sub

End Module
