' Stand-in for the remote-support program that "Fernwartung" starts from the program folder:
' it only records that it was started, one line each, in fernwartung.log of the temp folder.
Module Fernwartung
    Sub Main()
        System.IO.File.AppendAllText(System.IO.Path.Combine(System.IO.Path.GetTempPath(), "fernwartung.log"), DateTime.Now.ToString("s") & vbLf)
    End Sub
End Module
